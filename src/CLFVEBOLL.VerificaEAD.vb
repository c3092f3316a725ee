' Works out a container count from document body rows using a table of calculation rules, builds
' the list of allowed categories from the same rules, and checks the header, articles, carrier and
' environment before an EAD document can be generated. PDB_CalcolaQuantitaTPBF and
' PDB_CategorieAmmesse both read a 1-based row of TABHHTPBF in dsImpostazioneTPBF, chosen by
' PDB_RigaImpostazioneTPBF. Both set PDB_RigaImpostazioneTPBF to 1 when it is 0, so it changes as
' a side effect. PDB_CategorieAmmesse passes the tbf_elehhct text through PDB_EspandiCategorie,
' which turns numeric ranges into padded lists. VerificaDatiEAD reads row 0 of dttET and every row
' of dttEC, and may finally write a draft number into et_hhdaa.
Imports SytaVan.CLN__STD
Imports SytaVan.CLDF__VEBO
Imports SytaVan.CLS_ASYCTRANS
Imports System.Data.Common
Imports SytaVan.CLS_JSONNET
Imports DevExpress.Data.ODataLinq.Helpers
Imports System.Timers
Imports DevExpress.Data.ODataLinq
Imports System.IO


Partial Public Class CLFVEBOLL
  Inherits CLEVEBOLL

  ''' <summary>
  ''' qta is ByRef and is added to, not reset, so the caller's starting value counts in the total.
  ''' The result is True only when the chosen rule's tbf_calcolo is "=" and no exception occurs,
  ''' even if qta ends at 0.
  ''' </summary>
  Public Overridable Function PDB_CalcolaQuantitaTPBF(nRiga As Integer, ByRef qta As Decimal) As Boolean
    Dim bRet As Boolean = False
    Try
      If dsImpostazioneTPBF IsNot Nothing AndAlso dsImpostazioneTPBF.Tables.Contains("TABHHTPBF") Then

        ' A row setting of 0 means unset; it is turned into the first rule row here, and the
        ' stored property keeps that value afterwards.
        If PDB_RigaImpostazioneTPBF = 0 Then
          PDB_RigaImpostazioneTPBF = 1
        End If
        Dim nRigaRef As Integer = PDB_RigaImpostazioneTPBF
        ' Passing -1 skips the per-row override. A body row's own ec_hhrifrigatpbf takes
        ' precedence when it is above 0.
        If nRiga > -1 AndAlso dsShared.Tables("CORPO").Rows(nRiga).RowState <> DataRowState.Detached Then
          If NTSCInt(dsShared.Tables("CORPO").Rows(nRiga)("ec_hhrifrigatpbf")) > 0 Then
            nRigaRef = NTSCInt(dsShared.Tables("CORPO").Rows(nRiga)("ec_hhrifrigatpbf"))
          End If
        End If

        ' This guards the 1-based index: with 3 rule rows, nRigaRef 4 fails the test and the
        ' method returns False with qta untouched.
        If dsImpostazioneTPBF.Tables("TABHHTPBF").Rows.Count >= nRigaRef Then
          If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaRef - 1)("tbf_calcolo")) = "=" Then
            ' verifica tipologia fustella
            Dim dttECcp As DataTable = dsShared.Tables("CORPO").Copy

            ' The loop walks a snapshot of CORPO taken by DataTable.Copy, not the live table.
            Dim rEC As DataRow
            Dim TipoCalcolo As String = "N"
            Dim CapacitàFustella As Decimal = 0
            Dim TagML As Decimal = 0
            For Each rEC In dttECcp.Rows
              ' The reference is read again for every body row. A row with 0 keeps the previous
              ' row's TipoCalcolo, and rows before any reference keep "N", which matches no Case
              ' and adds nothing.
              nRigaRef = NTSCInt(rEC("ec_hhrifrigatpbf"))
              If nRigaRef > 0 Then
                TipoCalcolo = NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRigaRef - 1)("tbf_calcolo"))
              End If
              Select Case TipoCalcolo
                Case "+" ' aggiunta fustelle
                  If NTSCDec(rEC("ec_hhmassavol")) <> 0 Then
                    ' Each row is converted by its own ec_hhmassavol and rounded half away from
                    ' zero, e.g. 10 / 4 = 2.5 adds 3. Rows with ec_hhmassavol 0 add their raw
                    ' quantity.
                    qta += Math.Round(NTSCDec(rEC("ec_quant")) / NTSCDec(rEC("ec_hhmassavol")), 0, MidpointRounding.AwayFromZero)
                  Else
                    qta += NTSCDec(rEC("ec_quant"))
                  End If
                Case "-" ' sottrazione fustelle
                  If NTSCDec(rEC("ec_hhmassavol")) <> 0 Then
                    qta -= Math.Round(NTSCDec(rEC("ec_quant")) / NTSCDec(rEC("ec_hhmassavol")), 0, MidpointRounding.AwayFromZero)
                  Else
                    qta -= NTSCDec(rEC("ec_quant"))
                  End If
                ' Only the last "=" row's capacity and volume survive the loop. They are applied
                ' to the summed total after the loop.
                Case "=" ' capienza fustella
                  CapacitàFustella = NTSCDec(rEC("ec_hhcapacita"))
                  TagML = NTSCDec(rEC("ec_hhmassavol"))
              End Select
            Next
            ' Example: one "+" row with ec_quant 135 and no volume gives 135. An "=" row with
            ' volume 0.75 and capacity 6 then gives 135 / 0.75 = 180, and 180 Mod 6 = 0, so qta
            ' becomes 30.
            If qta > 0 AndAlso TagML <> 0 Then
              qta = Math.Round(qta / TagML, 0, MidpointRounding.AwayFromZero)
            End If

            If qta > 0 AndAlso CapacitàFustella > 0 Then
              ' A remainder means the total does not split into whole containers. For example, 200
              ' Mod 6 = 2 triggers the warning instead.
              Dim dResto As Decimal = qta Mod CapacitàFustella
              If dResto = 0 Then
                qta /= CapacitàFustella
              Else
                ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679562036871750, $"Attenzione! La quantità di vino sfuso non è corretta: il numero di bottiglie ottenuto non è intero ({qta} / {CapacitàFustella} = {qta / CapacitàFustella}) ")))
                ' The warning zeroes qta but does not change the True result set below.
                qta = 0
              End If
            End If

            bRet = True
          End If
        End If
      End If

    Catch ex As Exception
      ' Exceptions are reported through GestErr. Because bRet is set last, a failure returns
      ' False, though qta may already be partly changed.
      GestErr(ex, Me, "")
    End Try
    Return bRet
  End Function

  ''' <summary>
  ''' The result is the expanded list and tbf_codhhct (joined by a comma), then "|" and tbf_codhhsf,
  ''' with all spaces removed. It is empty when the settings table is absent or the row is out of
  ''' range. rifRiga &gt; 0 overrides the default row.
  ''' </summary>
  Public Overridable Function PDB_CategorieAmmesse(rifRiga As Integer) As String
    Dim ElencoCategorie As String = ""

    If dsImpostazioneTPBF IsNot Nothing AndAlso dsImpostazioneTPBF.Tables.Contains("TABHHTPBF") Then

      ' This uses the same default-row rule as PDB_CalcolaQuantitaTPBF, and it also updates the
      ' shared property.
      If PDB_RigaImpostazioneTPBF = 0 Then
        PDB_RigaImpostazioneTPBF = 1
      End If
      Dim nRiga As Integer = PDB_RigaImpostazioneTPBF
      If rifRiga > 0 Then
        nRiga = rifRiga
      End If

      If dsImpostazioneTPBF.Tables("TABHHTPBF").Rows.Count >= nRiga Then
        ElencoCategorie = PDB_EspandiCategorie(NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRiga - 1)("tbf_elehhct")))
        ' The comma is added only when both the expanded list and tbf_codhhct are non-empty, so
        ' there is no leading or doubled separator.
        If ElencoCategorie <> "" AndAlso NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRiga - 1)("tbf_codhhct")) <> "" Then ElencoCategorie &= ","
        ElencoCategorie &= NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRiga - 1)("tbf_codhhct"))
        ' The "|" is appended even when tbf_codhhsf is empty, giving results such as "01,02,05|".
        ElencoCategorie &= "|" & NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRiga - 1)("tbf_codhhsf"))

      End If
    End If
    ElencoCategorie = ElencoCategorie.Replace(" ", "")
    Return ElencoCategorie

  End Function
  ''' <summary>
  ''' Splits the input on commas. Each "a-b" entry becomes every integer from a to b, with values
  ''' below 10 padded to two digits, and any other entry is copied as written. For example, "1-3,A"
  ''' gives "01,02,03,A".
  ''' </summary>
  Public Overridable Function PDB_EspandiCategorie(ElencoCategorie As String) As String
    Dim ElencoEspanso As String = ""
    Dim nDiCat As Integer
    Dim nACat As Integer

    ' A Nothing input compares like an empty string here, so both return an empty result.
    If ElencoCategorie > "" Then
      Dim appCat As String()
      appCat = ElencoCategorie.Split(","c)

      For Each singCat As String In appCat
        If singCat.Contains("-") Then
          Dim appCat2 As String()
          appCat2 = singCat.Split("-"c)
          ' A range is dropped silently when either end is not numeric. With "1-2-3" only the
          ' first two parts are used.
          If IsNumeric(appCat2(0)) AndAlso IsNumeric(appCat2(1)) Then
            nDiCat = NTSCInt(appCat2(0))
            nACat = NTSCInt(appCat2(1))
            ' A reversed range such as "5-2" runs no iterations and adds nothing. "8-11" adds
            ' 08,09,10,11.
            For i As Integer = nDiCat To nACat
              If i < 10 Then
                ElencoEspanso &= i.ToString("00") & ","
              Else
                ElencoEspanso &= i.ToString() & ","
              End If
            Next
          End If
        Else
          ' Non-range entries keep any spaces. PDB_CategorieAmmesse removes them afterwards.
          ElencoEspanso &= singCat & ","
        End If
      Next
      ' Every entry was written with a trailing comma, so the last character is cut off.
      If ElencoEspanso.Length > 1 Then
        ElencoEspanso = ElencoEspanso.Substring(0, ElencoEspanso.Length - 1)
      End If
    End If

    Return ElencoEspanso

  End Function


  ''' <summary>
  ''' Runs every check without stopping at the first failure, so the user receives one event per
  ''' problem found. Each failed check sets the result to False, and it stays False for the rest of
  ''' the run. A draft number is assigned only when all checks pass.
  ''' </summary>
  Public Overridable Function VerificaDatiEAD() As Boolean
    Dim bRitorno As Boolean = True
    If bRitorno Then
      'se bRitorno = False -> NON CONTINUARE
      Try
        ' The general excise parameters must exist as exactly one TABHHDIBE row with tb_coddibe =
        ' 1, loaded into PDB_dsEAD.
        If Not oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABHHDIBE", PDB_dsEAD, False, "tb_coddibe = 1", "tb_coddibe") OrElse PDB_dsEAD.Tables("TABHHDIBE").Rows.Count <> 1 Then
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475699, "Parametri accise non presenti in tabella dati generali. Non è possibile generare il documento EAD.")))
          bRitorno = False
        End If

        ' Destination type 0 means unset. Type 6 requires an office and a state. Types below 5
        ' require the recipient excise code. Type 5 and types above 6 have no extra field checks
        ' here.
        If NTSCInt(dttET.Rows(0)("xx_hhtipodestinazione")) = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475701, "Non è stato indicato il tipo di destinazione. Non è possibile generare il documento EAD.")))
        ElseIf NTSCInt(dttET.Rows(0)("xx_hhtipodestinazione")) = 6 Then

          If NTSCStr(dttET.Rows(0)("xx_hhufficiodestinazione")) = "" Then
            bRitorno = False
            ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475701, "Non è stato indicato l'ufficio di destinazione. Non è possibile generare il documento EAD.")))
          End If
          If NTSCStr(dttET.Rows(0)("xx_hhstatoaccisa")) = "" Then
            bRitorno = False
            ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475701, "Non è stato indicato lo stato per il calcolo accisa. Non è possibile generare il documento EAD.")))
          End If
        ElseIf NTSCInt(dttET.Rows(0)("xx_hhtipodestinazione")) < 5 Then
          If NTSCStr(dttET.Rows(0)("xx_hhaccisa")) = "" Then
            bRitorno = False
            ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475701, "Non è stato indicato il codice accisa del destinatario. Non è possibile generare il documento EAD.")))
          End If
        End If


        Dim nValidi As Integer = 0

        'verifica articoli: se ci sono vino/spumante capacità litri e gradalc <> 0
        Dim dsA As New DataSet
        ' Each body row's article is read again from ARTICO, reusing the same dsA.
        For Each rEC As DataRow In dttEC.Rows
          If Not oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", dsA, False, "ar_codart=" & CStrSQL(rEC("ec_codart"))) OrElse dsA.Tables(0).Rows.Count = 0 Then
            bRitorno = False
            ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475704, "Errore in lettura articolo. Non è possibile generare il documento EAD.")))
          Else
            ' Only articles with a category that is non-empty and not "42" count as valid. Each of
            ' them must have CPA and combined nomenclature, gross weight, litre capacity and
            ' alcohol grade. Other articles are skipped.
            If NTSCStr(dsA.Tables(0).Rows(0)("ar_hhcodcategoria")).Trim > "" AndAlso NTSCStr(dsA.Tables(0).Rows(0)("ar_hhcodcategoria")).Trim <> "42" Then
              nValidi += 1
              If NTSCStr(dsA.Tables(0).Rows(0)("ar_hhcpa")) = "" OrElse NTSCStr(dsA.Tables(0).Rows(0)("ar_codnomc")) = "" Then
                bRitorno = False
                ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475720, "Articolo |" & NTSCStr(rEC("ec_codart")) & "| senza nomenclatura combinata. Non è possibile generare il documento EAD.")))
              End If

              If NTSCDec(dsA.Tables(0).Rows(0)("ar_pesolor")) = 0 Then
                bRitorno = False
                ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475721, "Articolo |" & NTSCStr(rEC("ec_codart")) & "| senza peso lordo. Non è possibile generare il documento EAD.")))
              End If

              ' Capacity comes from PDB_CalcolaCapacitaLitri applied to the article row. A result
              ' of 0 counts as missing.
              If PDB_CalcolaCapacitaLitri(dsA.Tables(0).Rows(0)) = 0 Then
                bRitorno = False
                ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475722, "Articolo |" & NTSCStr(rEC("ec_codart")) & "| senza capacità in litri. Non è possibile generare il documento EAD.")))
              End If

              If NTSCDec(dsA.Tables(0).Rows(0)("ar_hhgradalc")) = 0 Then
                bRitorno = False
                ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475723, "Articolo |" & NTSCStr(rEC("ec_codart")) & "| senza grado alcolico. Non è possibile generare il documento EAD.")))
              End If

            End If
          End If
        Next

        ' At least one qualifying article is required, even if all other rows read correctly.
        If nValidi = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475705, "Non ci sono articoli validi. Non è possibile generare il documento EAD.")))
        End If

        If NTSCStr(dttET.Rows(0)("xx_hhumtrasporto")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475706, "Unità di misura durata trasporto non specificata. Non è possibile generare il documento EAD.")))
        End If

        Dim dt As Date
        ' et_oriniz stores hours and minutes as a decimal. For example, 14.30 adds 14 hours and
        ' 0.30 × 100 = 30 minutes, giving 14:30 on et_dtiniz. The result must not be earlier than
        ' the current time.
        dt = NTSCDate(dttET.Rows(0)("et_dtiniz"))
        dt = dt.AddHours(Math.Floor(NTSCDec(dttET.Rows(0)("et_oriniz"))))
        dt = dt.AddMinutes((NTSCDec(dttET.Rows(0)("et_oriniz")) - Math.Floor(NTSCDec(dttET.Rows(0)("et_oriniz")))) * 100)
        If dt < Date.Now() Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475717, "Data/ora di inizio spedizione non corretta. Non è possibile generare il documento EAD.")))
        End If

        If NTSCStr(dttET.Rows(0)("xx_hhtrasportodenominazione")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475708, "Denominazione trasportatore non specificata. Non è possibile generare il documento EAD.")))
        End If
        If NTSCStr(dttET.Rows(0)("xx_hhtrasportoindirizzo")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475709, "Indirizzo trasportatore non specificato. Non è possibile generare il documento EAD.")))
        End If
        If NTSCStr(dttET.Rows(0)("xx_hhtrasportocitta")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475710, "Città trasportatore non specificata. Non è possibile generare il documento EAD.")))
        End If
        If NTSCStr(dttET.Rows(0)("xx_hhtrasportocap")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475711, "CAP trasportatore non specificato. Non è possibile generare il documento EAD.")))
        End If
        If NTSCStr(dttET.Rows(0)("xx_hhtrasportotarga")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475712, "Numero di targa del veicolo non specificata. Non è possibile generare il documento EAD.")))
        End If
        If NTSCStr(dttET.Rows(0)("xx_hhtrasportolingua")).Trim = "" Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475713, "Lingua descrizioni trasportatore non specificata. Non è possibile generare il documento EAD.")))
        End If
        ' These numeric header fields use 0 to mean not specified.
        If NTSCShort(dttET.Rows(0)("xx_hhduratatrasporto")) = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475714, "Durata del trasporto non specificata. Non è possibile generare il documento EAD.")))
        End If
        If NTSCShort(dttET.Rows(0)("xx_hhresponsabile")) = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475715, "Responsabile del trasporto non specificato. Non è possibile generare il documento EAD.")))
        End If
        If NTSCShort(dttET.Rows(0)("xx_hhtrasportomod")) = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475716, "Modalità di trasporto non specificata. Non è possibile generare il documento EAD.")))
        End If
        If NTSCShort(dttET.Rows(0)("xx_hhtipologiaspeditore")) = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475717, "Tipologia speditore non specificata. Non è possibile generare il documento EAD.")))
        End If

        If NTSCShort(dttET.Rows(0)("xx_hhtrasportounita")) = 0 Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475718, "Unità di trasporto non specificata. Non è possibile generare il documento EAD.")))
        End If

        'verifica directory e file AcciseAuto.DLL 
        Dim DirAPP As String = Me.oApp.CmbDir
        ' AcciseAuto.dll is looked for in the oApp.CmbDir directory. A missing directory and a
        ' missing file produce different messages.
        If Not Directory.Exists(DirAPP) Then
          bRitorno = False
          ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475724, "Non è stata specificata la posizione del programma AcciseAuto.DLL. Non è possibile generare il documento EAD.")))
        Else
          Dim DirAcciseEX As String = Path.Combine(DirAPP, "AcciseAuto.dll")
          If Not File.Exists(DirAcciseEX) Then
            bRitorno = False
            ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475725, "Programma AcciseAuto.DLL non trovato. Non è possibile generare il documento EAD.")))
          End If
        End If

        'VERIFICA GESTIONE NUMERAZIONE DRAFT
        If bRitorno Then
          Dim nNumeroDraft As Integer = 0
          Dim maxNum As String = ""
          'Verifica DRAFT e assegnazione numero di Draft
          If NTSCStr(dttET.Rows(0)("et_hhdaa")).Trim = "" Then
            ' A draft number is assigned only when et_hhdaa is empty. If PDB_SerieDraftEAD matches
            ' the document series, the document number is reused. A different series is numbered
            ' through AggNuma on that series. With no series set, the numbering for type "Z",
            ' series "!" is read by LegNuma and then advanced by AggNuma.
            If PDB_SerieDraftEAD <> "" Then
              If PDB_SerieDraftEAD = NTSCStr(dttET.Rows(0)("et_serie")) Then
                nNumeroDraft = NTSCInt(dttET.Rows(0)("et_numdoc"))
              Else
                nNumeroDraft = oCldBoll.AggNuma(strDittaCorrente, NTSCStr(dttET.Rows(0)("et_tipork")), PDB_SerieDraftEAD, NTSCInt(dttET.Rows(0)("et_anno")), nNumeroDraft, True, True, maxNum, Nothing)
              End If
            Else
              nNumeroDraft = oCldBoll.LegNuma(strDittaCorrente, "Z", "!", NTSCInt(dttET.Rows(0)("et_anno")), True)
              nNumeroDraft = oCldBoll.AggNuma(strDittaCorrente, "Z", "!", NTSCInt(dttET.Rows(0)("et_anno")), nNumeroDraft, True, True, maxNum, Nothing)
            End If

            ' Zero from the numbering calls is treated as a failure to assign.
            If nNumeroDraft = 0 Then
              bRitorno = False
              ThrowRemoteEvent(New NTSEventArgs("", Me.oApp.Tr(Me, 128679568125475719, "Non è possibile assegnare il numero draft, generazione documento EAD interrotta.")))
            Else
              ' The stored form is the number, "/" and the year's text from its third character
              ' on. For a four-digit year, 57 becomes "57/" followed by the last two digits.
              dttET.Rows(0)("et_hhdaa") = nNumeroDraft.ToString & "/" & NTSCInt(dttET.Rows(0)("et_anno")).ToString.Substring(2)
            End If
          End If
        End If
      Catch ex As Exception
        ' Any exception during the checks or the numbering makes the verification fail, and it is
        ' reported through GestErr.
        bRitorno = False
        GestErr(ex, Me, "")
      End Try
    End If
    Return bRitorno
  End Function
End Class
