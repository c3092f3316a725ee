' Extends CLEVEBOLL with document-header rules: it marks the header as changed when an xx_hh
' column is updated, validates the committente account, and fills the EAD destination fields when
' the customer account changes. BeforeColUpdate_TESTA_et_conto runs the base check and then calls
' LeggiDatiEAD. That method loads the customer and destination rows and passes them to
' RiportaDatiEAD, which writes them into xx_hh columns of the header row. DaStatoALingua turns a
' state sigla into a language code. Exceptions are reported through GestErr and are not rethrown.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_DATI
Imports SytaVan.CLE__CLN
Imports DevExpress.XtraEditors

Partial Public Class CLFVEBOLL
  Inherits CLEVEBOLL

  ''' <summary>
  ''' Public backing field of oClhBoll; code that writes it directly skips the lazy cast below.
  ''' </summary>
  Public _oClhBoll As CLHVEBOLL
  Public Property oClhBoll() As CLHVEBOLL
    Get
      ' On first access oCldBoll is cast to CLHVEBOLL and cached, and CType throws if it is
      ' another type. The cached value stays even if oCldBoll is replaced later; only the setter
      ' changes it.
      If _oClhBoll Is Nothing Then
        _oClhBoll = CType(Me.oCldBoll, CLHVEBOLL)
      End If
      Return _oClhBoll
    End Get
    Set(ByVal oNewValue As CLHVEBOLL)
      _oClhBoll = oNewValue
    End Set
  End Property

#Region "CLFVEBOLL - Attributi GENERALE"
  ''' <summary>
  ''' Configuration fields with the PDB_ prefix; none of them is read or written in the methods of
  ''' this class.
  ''' </summary>
  Public PDB_AttivaVuoti As Boolean
  Public PDB_ChiamatoDaRicalcolaDoc As Boolean
  Public PDB_AttivaCMR As Boolean
  Public PDB_PromozionePunti As Boolean
  Public PDB_AttivaCtrlProvv As Boolean
  Public PDB_AttivaCtrlQta As Boolean
  Public PDB_GiorniSelezioneFrequenti As Short
  Public PDB_DocumentiSelezioneFrequenti As Short
  Public PDB_TipoBFImb As String
  Public PDB_ArticoloCauzione As String
  Public PDB_CauzioneSuSpese As Boolean
  Public PDB_ControlloVuotiResi As Boolean
  Public PDB_CalcolaVuotiFigliKit As Boolean
  Public dttETC_PREC As DataTable
  Public PDB_LogControlloVuoti As Boolean
  Public PDB_SerieDraftEAD As String
  Public PDB_TracciatoFase4EAD As String
  Public PDB_MostoConcentratoCC As Short
  Public PDB_MostoConcentratoCS As Short
  Public PDB_MostoConcentratoPercProduzione As Decimal
  Public PDB_ControlloBio As Boolean
#End Region

  Public PDB_RigaImpostazioneTPBF As Integer = 0
  Public dsImpostazioneTPBF As New DataSet
  Public PDB_StatoDocumento As Integer = 0
  Public PDB_FamigliaConfezioni As String
  Public PDB_ArticoloIVA04 As String
  Public PDB_ArticoloIVA10 As String
  Public PDB_ArticoloIVA22 As String
  Public PDB_CampoVascaArticolo As String
  Private PDB_dsEAD As New DataSet
  Public PDB_ElencoUMScatole As String = ""
  ''' <summary>
  ''' Each string is a bracketed set of single-letter document types; the two fields can be
  ''' reassigned, while PDB_TIPIDOCFATTURA below is a constant.
  ''' </summary>
  Public PDB_TIPIDOCUMENTO As String = "[ABCNLMJ]"
  Public PDB_TIPIDOCUMENTOVENDITA As String = "[ABCN]"
  Public Const PDB_TIPIDOCFATTURA As String = "[ADKL]"
  Public Const PDB_ADDEBITOVUOTI As String = "Vuoti addebitati"
  Public Const PDB_VUOTIDEPOSITO As String = "Vuoti in deposito"
  Private Const MAX_VUOTI As Integer = 60
  ''' <summary>
  ''' Counters keyed by string, held in two separate dictionaries; nothing in this class reads or
  ''' fills them.
  ''' </summary>
  Public VuotiResi As New Dictionary(Of String, Integer)
  Public VuotiResiMod As New Dictionary(Of String, Integer)
  Public bTrattaConfezione As Boolean = False
  Public mvv_tiporkfat As String
  Public mvv_annfat As Integer
  Public mvv_alffat As String
  Public mvv_numfat As Integer
  ''' <summary>
  ''' The promo and frequenti fields follow the same pattern: a shared DataSet, the cell's previous
  ''' value, which starts empty, and a flag for pending changes.
  ''' </summary>
  Public dsPromoShared As DataSet
  Public strPromoPrevCelValue As String = ""
  Public bPromoHasChanges As Boolean = False
  Public dsFrequentiShared As DataSet
  Public strFrequentiPrevCelValue As String = ""
  Public bFrequentiHasChanges As Boolean = False

#Region "CLFVEBOLL - FIRE"
  ''' <summary>
  ''' The base handler always runs first. After it, nothing more happens during unload or while
  ''' validation is switched off. Otherwise any column whose name starts with the case-sensitive
  ''' prefix "xx_hh" sets bHasChangesET.
  ''' </summary>
  Public Overrides Sub AfterColUpdate_TESTA(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    MyBase.AfterColUpdate_TESTA(sender, e)
    If bInUnload Then Return
    If bNonValidare Then Return
    If e.Column.ColumnName.StartsWith("xx_hh") Then bHasChangesET = True
  End Sub

  ''' <summary>
  ''' Copies et_hhaggcontrop into lAgControp only when it converts to a positive number. A value of
  ''' 0 or below leaves the previous lAgControp unchanged and still returns True. Returns False only
  ''' when an exception occurs.
  ''' </summary>
  Public Overridable Function AfterColUpdate_TESTA_et_hhaggcontrop(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim ritorno As Boolean = False
    Try
      If NTSCInt(e.Row("et_hhaggcontrop")) > 0 Then
        lAgControp = NTSCInt(e.Row("et_hhaggcontrop"))
      End If
      ritorno = True
    Catch ex As Exception
      GestErr(ex, Me)
    End Try
    Return ritorno
  End Function

  ''' <summary>
  ''' Validates a new committente account against ANAGRA. A zero value is accepted after clearing
  ''' the description. An account that is not found, or one whose an_tipo is "S", is rejected: a
  ''' remote warning event is raised and ProposedValue is reset to the stored value. A valid account
  ''' copies its an_descr1 into xx_hhcontocommit.
  ''' </summary>
  Public Overridable Function BeforeColUpdate_TESTA_et_hhcontocommit(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim dttAnagra As New DataTable
    Try
      'SE CANCELLATO IL CAMPO
      If NTSCInt(e.ProposedValue) = 0 Then
        ' A proposed value that NTSCInt converts to 0 counts as a cleared field, so the
        ' description column is emptied and no lookup is made.
        e.Row("xx_hhcontocommit") = ""
        Return True
      End If

      'Carica la tabella con il codice nel parametro [sRagSoc]
      If Not oCldDocu.ValCodiceDb(NTSCInt(e.ProposedValue).ToString _
                                  , strDittaCorrente _
                                  , "ANAGRA" _
                                  , "N" _
                                  , Nothing _
                                  , dttAnagra _
                                  , "", "", "") Then
        'Descrizione dell'errore 
        'Campi che hanno generato l'errore separati da |
        MyBase.ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 131344900975287892, "Attenzione!" & vbCrLf & _
                                                        "Conto committente '|" & e.ProposedValue.ToString & "|' non corretto.")))

        ''CODICE ERRATO: Rimetto l'id. originale
        e.ProposedValue = e.Row("et_hhcontocommit").ToString

        ' ProposedValue has just been reset to the current et_hhcontocommit as a string, so
        ' returning False leaves the column at its old value instead of keeping the rejected code.
        Return False
      Else
        'Controllo sul tipo conto se Sottoconto
        If NTSCStr(dttAnagra.Rows(0).Item("an_tipo")) = "S" Then
          ' This branch runs only when ValCodiceDb succeeded, so Rows(0) is used as the looked-up
          ' account.
          MyBase.ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 131344900975287929, "Attenzione!" & vbCrLf & _
                                                        "Il conto destinazione '|" & e.ProposedValue.ToString & "|' non può far parte dei Sottoconti.")))

          ''CODICE ERRATO: Rimetto l'id. originale
          e.ProposedValue = e.Row("et_hhcontocommit").ToString

          Return False
        Else
          ' A null an_descr1 leaves xx_hhcontocommit at its previous content rather than clearing
          ' it.
          If Not dttAnagra.Rows(0).Item("an_descr1").Equals(DBNull.Value) Then
            e.Row("xx_hhcontocommit") = NTSCStr(dttAnagra.Rows(0).Item("an_descr1"))
          End If
          Return True
        End If
      End If

    Catch ex As Exception
      ' After an exception the function reaches End Function with no Return, so it returns False
      ' and the change is rejected.
      GestErr(ex, Me)
    Finally
      ' Finally runs on every exit, including the early Returns above, so the lookup table is
      ' always cleared and disposed.
      dttAnagra.Clear()
      dttAnagra.Dispose()
    End Try
  End Function

  ''' <summary>
  ''' The EAD fields are filled only when the base validation accepted the customer and the new
  ''' account is not zero. A failure while filling them rejects the change.
  ''' </summary>
  Public Overrides Function BeforeColUpdate_TESTA_et_conto(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim ritorno As Boolean = MyBase.BeforeColUpdate_TESTA_et_conto(sender, e)
    Try
      If ritorno AndAlso NTSCInt(e.ProposedValue) <> 0 Then
        ' The header's current xx_hhnumeroarc is passed along, and LeggiDatiEAD does nothing when
        ' it is not blank.
        LeggiDatiEAD(NTSCInt(e.ProposedValue), NTSCStr(e.Row("xx_hhnumeroarc")), e.Row)
      End If
    Catch ex As Exception
      ritorno = False
      GestErr(ex, Me)
    End Try
    Return ritorno
  End Function

  ''' <summary>
  ''' AndAlso evaluates left to right, so the ANAGRA lookup runs only when NumeroARC is blank. The
  ''' whole fill is skipped if the customer is not found.
  ''' </summary>
  Public Overridable Sub LeggiDatiEAD(ByVal ContoCliente As Integer, ByVal NumeroARC As String, ByVal rw As DataRow)
    Dim dttAnagra As New DataTable()
    Dim dttDestinazione As New DataTable()
    Dim dttLuogoDestinazione As New DataTable()
    Try
      If String.IsNullOrWhiteSpace(NumeroARC) AndAlso oCldDocu.ValCodiceDb(ContoCliente.ToString _
                                  , strDittaCorrente _
                                  , "ANAGRA" _
                                  , "N" _
                                  , Nothing _
                                  , dttAnagra _
                                  , "", "", "") Then

        ' A positive an_hhdestinead loads that DESTDIV destination for this customer. Otherwise
        ' dttDestinazione stays empty, and RiportaDatiEAD then takes the address from the customer
        ' row.
        If NTSCInt(dttAnagra.Rows(0).Item("an_hhdestinead")) > 0 Then
          oCldDocu.ValCodiceDb(NTSCStr(dttAnagra.Rows(0).Item("an_hhdestinead")) _
                      , strDittaCorrente _
                      , "DESTDIV" _
                      , "N" _
                      , "", dttDestinazione, NTSCStr(ContoCliente), "", "")
        End If

        ' The luogo di destinazione comes from an_hhluogodestead when it is positive, or else from
        ' the header's et_coddest. If both are 0 the table stays empty.
        If NTSCInt(dttAnagra.Rows(0).Item("an_hhluogodestead")) > 0 Then
          oCldDocu.ValCodiceDb(NTSCStr(dttAnagra.Rows(0).Item("an_hhluogodestead")) _
                      , strDittaCorrente _
                      , "DESTDIV" _
                      , "N" _
                      , "", dttLuogoDestinazione, NTSCStr(ContoCliente), "", "")
        Else
          If NTSCInt(rw("et_coddest")) > 0 Then
            oCldDocu.ValCodiceDb(NTSCStr(rw("et_coddest")) _
                        , strDittaCorrente _
                        , "DESTDIV" _
                        , "N" _
                        , "", dttLuogoDestinazione, NTSCStr(ContoCliente), "", "")
          End If


        End If
        ' Called whenever the customer was found, even with both destination tables empty.
        Me.RiportaDatiEAD(rw, dttAnagra, dttDestinazione, dttLuogoDestinazione)
      End If
    Catch ex As Exception
      GestErr(ex, Me)
    End Try
  End Sub

  ''' <summary>
  ''' Expects at least one row in dttAna and does nothing unless xx_hhtipodestinazione, read from
  ''' the customer, is above 0. Type 6 forces the state to "EX" and skips the luogo block. A DESTDIV
  ''' table counts only when it has exactly one row. For a type other than 1 or 6 with no single
  ''' luogo row, the luogo fields keep their previous values.
  ''' </summary>
  Public Overridable Sub RiportaDatiEAD(ByVal rw As DataRow, ByVal dttAna As DataTable, ByVal dttDest As DataTable, ByVal dttLuogoDest As DataTable)
    Dim sSiglaCEE As String = ""
    Dim sSiglaCEEexport As String = ""
    Try
      rw("xx_hhtipodestinazione") = NTSCInt(dttAna.Rows(0).Item("an_hhtipodestinazione"))
      If NTSCInt(rw("xx_hhtipodestinazione")) > 0 Then
        rw("xx_hhtipomessaggio") = NTSCStr(dttAna.Rows(0).Item("an_hhtipomessaggio"))
        rw("xx_hhcertificatoesenzione") = NTSCStr(dttAna.Rows(0).Item("an_hhcertificatoesenzione"))
        rw("xx_hhufficiodestinazione") = NTSCStr(dttAna.Rows(0).Item("an_hhufficiodestinazione"))
        rw("xx_hhstatoaccisa") = NTSCStr(dttAna.Rows(0).Item("an_hhstatoaccisa"))
        If Not String.IsNullOrWhiteSpace(NTSCStr(rw("xx_hhstatoaccisa"))) Then
          ' sSiglaCEEexport is filled only when a stato accisa is set, and it is passed to every
          ' DaStatoALingua call below. If it is found, it overrides each address's own sigla, so
          ' all languages come out the same.
          PDB_vCampo(strDittaCorrente, "TABSTAT", "tb_siglacee", String.Format("tb_codstat={0}", CStrSQL(NTSCStr(rw("xx_hhstatoaccisa")))), sSiglaCEEexport)
        End If

        If dttDest.Rows.Count = 1 Then
          rw("xx_hhaccisa") = NTSCStr(dttDest.Rows(0).Item("dd_hhaccisa"))
          rw("xx_hhdestdenominazione") = NTSCStr(dttDest.Rows(0).Item("dd_nomdest"))
          rw("xx_hhdestindirizzo") = NTSCStr(dttDest.Rows(0).Item("dd_inddest"))
          rw("xx_hhdestnumcivico") = ""
          rw("xx_hhdestcap") = NTSCStr(dttDest.Rows(0).Item("dd_capdest"))
          rw("xx_hhdestcitta") = NTSCStr(dttDest.Rows(0).Item("dd_locdest"))
          ' With type 6 the state column is "EX", but the language is still looked up from
          ' dd_stato.
          If NTSCInt(rw("xx_hhtipodestinazione")) = 6 Then
            rw("xx_hhdeststato") = "EX"
          Else
            rw("xx_hhdeststato") = NTSCStr(dttDest.Rows(0).Item("dd_stato"))
          End If
          ' tb_siglacee of the destination's state is looked up in TABSTAT into sSiglaCEE, which
          ' is then used for the language.
          PDB_vCampo(strDittaCorrente, "TABSTAT", "tb_siglacee", String.Format("tb_codstat={0}", CStrSQL(dttDest.Rows(0).Item("dd_stato"))), sSiglaCEE)
          rw("xx_hhdestlingua") = Me.DaStatoALingua(sSiglaCEE, sSiglaCEEexport)
        Else
          rw("xx_hhaccisa") = NTSCStr(dttAna.Rows(0).Item("an_hhaccisa"))
          rw("xx_hhdestdenominazione") = NTSCStr(dttAna.Rows(0).Item("an_descr1"))
          rw("xx_hhdestindirizzo") = NTSCStr(dttAna.Rows(0).Item("an_indir"))
          rw("xx_hhdestnumcivico") = ""
          rw("xx_hhdestcap") = NTSCStr(dttAna.Rows(0).Item("an_cap"))
          rw("xx_hhdestcitta") = NTSCStr(dttAna.Rows(0).Item("an_citta"))
          If NTSCInt(rw("xx_hhtipodestinazione")) = 6 Then
            rw("xx_hhdeststato") = "EX"
          Else
            rw("xx_hhdeststato") = NTSCStr(dttAna.Rows(0).Item("an_stato"))
          End If
          PDB_vCampo(strDittaCorrente, "TABSTAT", "tb_siglacee", String.Format("tb_codstat={0}", CStrSQL(dttAna.Rows(0).Item("an_stato"))), sSiglaCEE)
          rw("xx_hhdestlingua") = Me.DaStatoALingua(sSiglaCEE, sSiglaCEEexport)
        End If
        ' A single luogo row applies only when the type is not 6. Its state sigla reuses
        ' sSiglaCEE, replacing the destination's value.
        If dttLuogoDest.Rows.Count = 1 AndAlso NTSCInt(rw("xx_hhtipodestinazione")) <> 6 Then
          rw("xx_hhaccisa2") = NTSCStr(dttLuogoDest.Rows(0).Item("dd_hhaccisa"))
          rw("xx_hhluogodestdenominazione") = NTSCStr(dttLuogoDest.Rows(0).Item("dd_nomdest"))
          rw("xx_hhluogodestindirizzo") = NTSCStr(dttLuogoDest.Rows(0).Item("dd_inddest"))
          rw("xx_hhluogodestnumcivico") = ""
          rw("xx_hhluogodestcap") = NTSCStr(dttLuogoDest.Rows(0).Item("dd_capdest"))
          rw("xx_hhluogodestcitta") = NTSCStr(dttLuogoDest.Rows(0).Item("dd_locdest"))
          rw("xx_hhluogodeststato") = NTSCStr(dttLuogoDest.Rows(0).Item("dd_stato"))
          PDB_vCampo(strDittaCorrente, "TABSTAT", "tb_siglacee", String.Format("tb_codstat={0}", CStrSQL(dttLuogoDest.Rows(0).Item("dd_stato"))), sSiglaCEE)
          rw("xx_hhluogodestlingua") = Me.DaStatoALingua(sSiglaCEE, sSiglaCEEexport)
        ElseIf NTSCInt(rw("xx_hhtipodestinazione")) = 1 Then
          ' an_hhaccisa2 is used when not empty; otherwise the customer's main accisa code is
          ' used.
          If NTSCStr(dttAna.Rows(0).Item("an_hhaccisa2")) <> "" Then
            rw("xx_hhaccisa2") = NTSCStr(dttAna.Rows(0).Item("an_hhaccisa2"))
          Else
            rw("xx_hhaccisa2") = NTSCStr(dttAna.Rows(0).Item("an_hhaccisa"))
          End If
          rw("xx_hhluogodestdenominazione") = NTSCStr(dttAna.Rows(0).Item("an_descr1"))
          rw("xx_hhluogodestindirizzo") = NTSCStr(dttAna.Rows(0).Item("an_indir"))
          rw("xx_hhluogodestnumcivico") = ""
          rw("xx_hhluogodestcap") = NTSCStr(dttAna.Rows(0).Item("an_cap"))
          rw("xx_hhluogodestcitta") = NTSCStr(dttAna.Rows(0).Item("an_citta"))
          rw("xx_hhluogodeststato") = NTSCStr(dttAna.Rows(0).Item("an_stato"))
          PDB_vCampo(strDittaCorrente, "TABSTAT", "tb_siglacee", String.Format("tb_codstat={0}", CStrSQL(dttAna.Rows(0).Item("an_stato"))), sSiglaCEE)
          rw("xx_hhluogodestlingua") = Me.DaStatoALingua(sSiglaCEE, sSiglaCEEexport)
        End If
      End If
    Catch ex As Exception
      GestErr(ex, Me)
    End Try
  End Sub

  ''' <summary>
  ''' A non-blank export sigla takes priority over SiglaCEE. The match ignores case. For example
  ''' ("fr","") returns "fr", ("FR","AT") returns "de", and ("US","") returns "it".
  ''' </summary>
  Public Overridable Function DaStatoALingua(ByVal SiglaCEE As String, ByVal SiglaCEEexport As String) As String
    Dim lingua As String
    Try
      If Not String.IsNullOrWhiteSpace(SiglaCEEexport) Then
        SiglaCEE = SiglaCEEexport
      End If
      Select Case SiglaCEE.ToUpper()
        Case "AT"
          lingua = "de"
        Case "BE"
          lingua = "fr"
        Case "BG"
          lingua = "bt"
        Case "CY"
          lingua = "gr"
        Case "CZ"
          lingua = "cs"
        Case "DE"
          lingua = "de"
        Case "DK"
          lingua = "da"
        Case "EE"
          lingua = "et"
        Case "EL"
          lingua = "gr"
        Case "ES"
          lingua = "es"
        Case "FI"
          lingua = "fi"
        Case "FR"
          lingua = "fr"
        Case "GB"
          lingua = "en"
        Case "HR"
          lingua = "hr"
        Case "HU"
          lingua = "hu"
        Case "IE"
          lingua = "en"
        Case "IT"
          lingua = "it"
        Case "LT"
          lingua = "lt"
        Case "LU"
          lingua = "fr"
        Case "LV"
          lingua = "lv"
        Case "MT"
          lingua = "mt"
        Case "NL"
          lingua = "nl"
        Case "PL"
          lingua = "pl"
        Case "PT"
          lingua = "pt"
        Case "RO"
          lingua = "ro"
        Case "SE"
          lingua = "sv"
        Case "SI"
          lingua = "sl"
        Case "SK"
          lingua = "sk"
        Case Else
          lingua = ""
      End Select
      ' Case Else yields "", which becomes "it", so the result is never blank. A Nothing SiglaCEE
      ' fails on ToUpper and the catch also returns "it".
      If String.IsNullOrWhiteSpace(lingua) Then
        lingua = "it"
      End If
    Catch ex As Exception
      lingua = "it"
      GestErr(ex, Me)
    End Try
    Return lingua
  End Function

#End Region

End Class
