' Stand-in for the host ERP's sales-document entity (CLEMGDOCU, CLEVEBOLL) and its commercial
' library (CLELBMENU): the document in dsShared (TESTA, CORPO, TESTAC), the column hooks called by
' name, the document life (new, open, row save, totals, save, delete, duplicate), the entity
' events and the log. Written from the calls in src/.
Imports System.IO
Imports System.Reflection

Public Class CLEMGDOCU
  Public Enum StatoDocumento
    Nessuno = 0
    Aperto = 1
    Temporaneo = 9
  End Enum

  Public Class GestStab
    Public nCodStab As Integer
  End Class

  Public Const MAX_SLOT_VUOTI As Integer = 60

  Public oApp As CLE__APP
  Public oMenu As CLE__MENU
  Public strDittaCorrente As String = ""
  Public strProgChiamante As String = ""
  Public dsShared As DataSet
  Public dttET As DataTable
  Public dttEC As DataTable
  Public dttETC As DataTable
  Public dttEt_conto As New DataTable
  Public dsImpe As New DataSet
  Public oCldDocu As CLDVEBOLL
  Public oCleComm As CLELBMENU
  Public oCondCommerciali As NTSCondCommerciali
  Public dtoGestStab As New GestStab
  Public oFirma As Object
  Public bNew As Boolean
  Public bInUnload As Boolean
  Public bNonValidare As Boolean
  Public bHasChangesET As Boolean
  Public bRiapriDocSuSalva As Boolean
  Public bDisabilitaCheckLotti As Boolean
  Public bDisabilitaDecodificaBarcode As Boolean
  Public bUsaKeyMag As Boolean
  Public bInInsertArticoDaZoom As Boolean
  Public bInImportRigheOrd As Boolean
  Public RecordIsChanged As Boolean
  Public lContoCF As Integer
  Public lAgControp As Integer
  Public gstrTipoArtConf As String = ""
  Public gbUsaFiltroCommessa As Boolean
  Public gbRiportaFasiFantasmi As Boolean
  Public gbUsaFiltroPadre As Boolean
  Public LogFileName As String = ""
  Public LogError As Boolean
  Private swLog As StreamWriter
  Private bInCaricamento As Boolean
  Private ReadOnly lSaltaAfter As New HashSet(Of String)
  Public Event RemoteEvent As NTSEventHandler

  ''' <summary>Prepares the entity of a program for a company; the data class is the customised one when loaded.</summary>
  Public Overridable Sub Init(ByVal menu As CLE__MENU, ByVal strDitta As String, ByVal cld As CLDVEBOLL)
    oMenu = menu
    oApp = menu.App
    strDittaCorrente = strDitta
    oCldDocu = cld
    oCldDocu.Init(oApp)
    oCleComm = New CLELBMENU(oCldDocu)
  End Sub

  Public Sub ThrowRemoteEvent(ByVal e As NTSEventArgs)
    RaiseEvent RemoteEvent(Me, e)
  End Sub

#Region "Eventi di colonna"
  Private Sub CollegaEventi(ByVal dtt As DataTable)
    AddHandler dtt.ColumnChanging, AddressOf Tabella_ColumnChanging
    AddHandler dtt.ColumnChanged, AddressOf Tabella_ColumnChanged
  End Sub

  Private Function Metodo(ByVal strNome As String) As MethodInfo
    Return Me.GetType.GetMethod(strNome, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase, Nothing,
                                New Type() {GetType(Object), GetType(DataColumnChangeEventArgs)}, Nothing)
  End Function

  Private Shared Function ChiaveCella(ByVal e As DataColumnChangeEventArgs) As String
    Return e.Row.GetHashCode.ToString & "|" & e.Column.ColumnName
  End Function

  ''' <summary>
  ''' Before a value goes in: BeforeColUpdate_TABLE_column, when the class has it, may change
  ''' e.ProposedValue; a False result refuses the value. An unchanged value runs no hook.
  ''' </summary>
  Private Sub Tabella_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
    If bInCaricamento OrElse e.Row.RowState = DataRowState.Detached Then Return
    Dim oPrima As Object = e.Row(e.Column)
    If ValoriUguali(CLN__STD.NTSCStr(e.ProposedValue), CLN__STD.NTSCStr(oPrima)) AndAlso IsDBNull(e.ProposedValue) = IsDBNull(oPrima) Then
      lSaltaAfter.Add(ChiaveCella(e))
      Return
    End If
    If bNonValidare Then Return
    Dim mi As MethodInfo = Metodo("BeforeColUpdate_" & TabellaHook(e.Column.Table) & "_" & e.Column.ColumnName)
    If mi Is Nothing Then Return
    Try
      Dim oRis As Object = mi.Invoke(Me, New Object() {sender, e})
      If mi.ReturnType Is GetType(Boolean) AndAlso Not CBool(oRis) Then e.ProposedValue = e.Row(e.Column)
    Catch ex As TargetInvocationException
      CLN__STD.GestErr(ex.InnerException, Me, mi.Name)
      e.ProposedValue = e.Row(e.Column)
    End Try
    If ValoriUguali(CLN__STD.NTSCStr(e.ProposedValue), CLN__STD.NTSCStr(oPrima)) Then lSaltaAfter.Add(ChiaveCella(e))
  End Sub

  ''' <summary>After a value went in: AfterColUpdate_TABLE_column when the class has it, then AfterColUpdate_TABLE.</summary>
  Private Sub Tabella_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
    If bInCaricamento OrElse e.Row.RowState = DataRowState.Detached Then Return
    If lSaltaAfter.Remove(ChiaveCella(e)) Then Return
    ' The row is still in its edit here, so its state tells nothing: every value that goes in is a change.
    RecordIsChanged = True
    ' A row's value follows its quantity, price and discounts.
    If TabellaHook(e.Column.Table) = "CORPO" AndAlso (e.Column.ColumnName = "ec_quant" OrElse e.Column.ColumnName = "ec_prezzo" OrElse e.Column.ColumnName.StartsWith("ec_scont")) Then e.Row("ec_valore") = ValoreRiga(e.Row)
    If bNonValidare Then Return
    For Each strNome As String In New String() {"AfterColUpdate_" & TabellaHook(e.Column.Table) & "_" & e.Column.ColumnName, "AfterColUpdate_" & TabellaHook(e.Column.Table)}
      Dim mi As MethodInfo = Metodo(strNome)
      If mi Is Nothing Then Continue For
      Try
        mi.Invoke(Me, New Object() {sender, e})
      Catch ex As TargetInvocationException
        CLN__STD.GestErr(ex.InnerException, Me, mi.Name)
      End Try
    Next
  End Sub

  ''' <summary>A new account or destination: its row and name (xx_conto, xx_coddest).</summary>
  Public Overridable Sub AfterColUpdate_TESTA(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
    If e.Column.ColumnName = "et_conto" Then
      CaricaCliente()
      e.Row("xx_conto") = If(dttEt_conto.Rows.Count = 1, dttEt_conto.Rows(0)("an_descr1"), "")
    ElseIf e.Column.ColumnName = "et_coddest" Then
      Dim strNome As String = ""
      oCldDocu.ValCodiceDb(CLN__STD.NTSCStr(e.Row("et_coddest")), strDittaCorrente, "DESTDIV", "N", strNome, Nothing, CLN__STD.NTSCStr(e.Row("et_conto")))
      e.Row("xx_coddest") = strNome
    End If
  End Sub

  ''' <summary>The document's account (ANAGRA row) in dttEt_conto.</summary>
  Protected Sub CaricaCliente()
    Dim ds As DataSet = Nothing
    oCldDocu.LeggiTabellaSemplice(strDittaCorrente, "ANAGRA", ds, False, "an_conto = @p0", , , {CLN__STD.NTSCInt(dttET.Rows(0)("et_conto"))})
    dttEt_conto = ds.Tables(0)
    lContoCF = CLN__STD.NTSCInt(dttET.Rows(0)("et_conto"))
  End Sub

  ''' <summary>The account must exist and not be a sub-account; the standard checks follow.</summary>
  Public Overridable Function BeforeColUpdate_TESTA_et_conto(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    If CLN__STD.NTSCInt(e.ProposedValue) = 0 Then Return True
    Dim dtt As DataTable = Nothing
    If Not oCldDocu.ValCodiceDb(CLN__STD.NTSCInt(e.ProposedValue).ToString, strDittaCorrente, "ANAGRA", "N", "", dtt) Then
      ThrowRemoteEvent(New NTSEventArgs("", "Conto '" & e.ProposedValue.ToString & "' inesistente."))
      Return False
    End If
    Return BeforeColUpdate_TESTA_et_contoSTD(sender, e)
  End Function
  Public Overridable Function BeforeColUpdate_TESTA_et_contoSTD(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    Return True
  End Function
  Public Overridable Function BeforeColUpdate_TESTA_et_coddest(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    If CLN__STD.NTSCInt(e.ProposedValue) = 0 Then Return True
    If Not oCldDocu.ValCodiceDb(CLN__STD.NTSCInt(e.ProposedValue).ToString, strDittaCorrente, "DESTDIV", "N", "", Nothing, CLN__STD.NTSCStr(e.Row("et_conto"))) Then
      ThrowRemoteEvent(New NTSEventArgs("", "Destinazione '" & e.ProposedValue.ToString & "' inesistente."))
      Return False
    End If
    Return True
  End Function
  Public Overridable Function BeforeColUpdate_TESTA_et_tipobf(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    Return True
  End Function
  Public Overridable Function BeforeColUpdate_TESTA_et_vettor(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    Return True
  End Function

  ''' <summary>A new article fills the row's description, unit and price from ARTICO and the price list.</summary>
  Public Overridable Function AfterColUpdate_CORPO_ec_codart(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    Dim ds As DataSet = Nothing
    oCldDocu.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", ds, False, "ar_codart = @p0", , , {CLN__STD.NTSCStr(e.ProposedValue)})
    If ds.Tables(0).Rows.Count <> 1 Then Return True
    Dim drArt As DataRow = ds.Tables(0).Rows(0)
    e.Row("ec_descr") = drArt("ar_descr")
    e.Row("ec_unmis") = drArt("ar_unmis")
    If dttET IsNot Nothing AndAlso dttET.Rows.Count > 0 Then
      If SettaCondCommerciali_IstanziaNTSCondCommerciali() Then
        oCondCommerciali.Input.strDitta = strDittaCorrente
        oCondCommerciali.Input.strCodart = CLN__STD.NTSCStr(e.ProposedValue)
        oCondCommerciali.Input.lConto = CLN__STD.NTSCInt(dttET.Rows(0)("et_conto"))
        oCondCommerciali.Input.nListino = CLN__STD.NTSCInt(dttET.Rows(0)("et_listino"))
        If oCleComm.CercaCondCommerciali(oCondCommerciali) Then
          e.Row("ec_prezzo") = oCondCommerciali.OutputPrezzo.dPrezzo
          e.Row("ec_scont1") = oCondCommerciali.OutputSconti.dSconto1
          e.Row("ec_scont2") = oCondCommerciali.OutputSconti.dSconto2
          e.Row("ec_scont3") = oCondCommerciali.OutputSconti.dSconto3
        End If
      End If
      If CLN__STD.NTSCInt(e.Row("ec_causale")) = 0 Then e.Row("ec_causale") = dttET.Rows(0)("et_causale")
      If CLN__STD.NTSCInt(e.Row("ec_magaz")) = 0 Then e.Row("ec_magaz") = dttET.Rows(0)("et_magaz")
    End If
    Return True
  End Function
  Public Overridable Function AfterColUpdate_CORPO_ec_colli(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    Return True
  End Function
  ''' <summary>The article must exist.</summary>
  Public Overridable Function BeforeColUpdate_CORPO_ec_codart(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    If CLN__STD.NTSCStr(e.ProposedValue).Trim = "" Then Return True
    If Not oCldDocu.ValCodiceDb(CLN__STD.NTSCStr(e.ProposedValue), strDittaCorrente, "ARTICO", "S", "") Then
      ThrowRemoteEvent(New NTSEventArgs("", "Articolo '" & e.ProposedValue.ToString & "' inesistente."))
      Return False
    End If
    Return True
  End Function
#End Region

#Region "Documento"
  ''' <summary>TESTMAG/MOVMAG of the data class as TESTA/CORPO (tm_, mm_ named et_, ec_), with TESTAC.</summary>
  Private Sub PreparaDataset(ByVal ds As DataSet)
    bInCaricamento = True
    Try
      RinominaTabella(ds.Tables("TESTMAG"), "TESTA", "tm_", "et_")
      RinominaTabella(ds.Tables("MOVMAG"), "CORPO", "mm_", "ec_")
      ' The host's own row columns: lot code and size code.
      ds.Tables("CORPO").Columns.Add("xxo_lottox", GetType(String)).DefaultValue = ""
      ds.Tables("CORPO").Columns.Add("xxo_codtagl", GetType(Integer)).DefaultValue = 0
      Dim dttC As New DataTable("TESTAC")
      dttC.Columns.Add("codditt", GetType(String))
      For Each strCol As String In New String() {"tm_tipork", "tm_serie"}
        dttC.Columns.Add(strCol, GetType(String))
      Next
      For Each strCol As String In New String() {"tm_anno", "tm_numdoc"}
        dttC.Columns.Add(strCol, GetType(Integer))
      Next
      For i As Integer = 1 To MAX_SLOT_VUOTI
        dttC.Columns.Add("tm_hhvuoto" & i, GetType(String)).DefaultValue = ""
        dttC.Columns.Add("tm_hhdesvuoto" & i, GetType(String)).DefaultValue = ""
        For Each strCol As String In New String() {"tm_hhprzvuoto", "tm_hhprecvuoto", "tm_hhconsvuoto", "tm_hhresovuoto"}
          dttC.Columns.Add(strCol & i, GetType(Decimal)).DefaultValue = 0D
        Next
      Next
      With ds.Tables("TESTA").Rows(0)
        dttC.Rows.Add(.Item("codditt"), .Item("et_tipork"), .Item("et_serie"), .Item("et_anno"), .Item("et_numdoc"))
      End With
      ds.Tables.Add(dttC)
      dsShared = ds
      dttET = ds.Tables("TESTA")
      dttEC = ds.Tables("CORPO")
      dttETC = ds.Tables("TESTAC")
      For Each dtt As DataTable In ds.Tables
        CollegaEventi(dtt)
      Next
    Finally
      bInCaricamento = False
    End Try
  End Sub

  Private Shared Sub RinominaTabella(ByVal dtt As DataTable, ByVal strNome As String, ByVal strDa As String, ByVal strA As String)
    dtt.TableName = strNome
    For Each col As DataColumn In dtt.Columns
      If col.ColumnName.StartsWith(strDa) Then col.ColumnName = strA & col.ColumnName.Substring(strDa.Length)
    Next
  End Sub

  ''' <summary>A new document of the type, year and series (number 0: the next one), with the table's defaults.</summary>
  Public Overridable Function NuovoDocumento(ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer, ByVal strModello As String) As Boolean
    strDittaCorrente = strDitta
    If Not LeggiRegistroDoc(strTipoDoc) Then Return False
    If lNumdoc <= 0 Then lNumdoc = oCldDocu.LegNuma(strDitta, strTipoDoc, strSerie, nAnno, False)
    Dim ds As DataSet = Nothing
    If Not oCldDocu.ApriDocumento(strDitta, True, strTipoDoc, nAnno, strSerie, lNumdoc, ds, False, False, 0) Then Return False
    PreparaDataset(ds)
    bNew = True
    RecordIsChanged = False
    dttEt_conto = New DataTable
    Return True
  End Function

  ''' <summary>Opens a saved document; False when it does not exist.</summary>
  Public Overridable Function ApriDocumento(ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer) As Boolean
    strDittaCorrente = strDitta
    If Not LeggiRegistroDoc(strTipoDoc) Then Return False
    Dim ds As DataSet = Nothing
    If Not oCldDocu.ApriDocumento(strDitta, False, strTipoDoc, nAnno, strSerie, lNumdoc, ds, False, False, 0) Then Return False
    PreparaDataset(ds)
    dsShared.AcceptChanges()
    bNew = False
    RecordIsChanged = False
    bHasChangesET = False
    CaricaCliente()
    Return True
  End Function

  Public Overridable Function LeggiRegistroDoc(ByVal strTipodoc As String) As Boolean
    Return True
  End Function

  Public Overridable Function OkTestata() As Boolean
    Return dttET IsNot Nothing AndAlso dttET.Rows.Count = 1
  End Function

  Public Overridable Function TestPreSalvaTestmag() As Boolean
    Return True
  End Function

  Public Overridable Function CorpoTestPreSalva(ByRef dttCorpo As DataTable, ByVal nRow As Integer) As Boolean
    Return True
  End Function

  Public Overridable Function CorpoTestPreCancella(ByVal nRow As Integer) As Boolean
    Return True
  End Function

  Public Overridable Function CorpoAfterInsert(ByVal nRow As Integer) As Boolean
    Return True
  End Function

  Public Overridable Function ColoraCelle(ByVal dtrRow As DataRow) As Boolean
    Return True
  End Function

  ''' <summary>
  ''' Confirms row nRow of CORPO: checked (CorpoTestPreSalva), numbered when new (then
  ''' CorpoAfterInsert) and coloured. For a deleted row dtrDeleted holds it as it was.
  ''' </summary>
  Public Overridable Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As DataRow) As Boolean
    If bDelete Then
      RecordIsChanged = True
      Return True
    End If
    If nRow < 0 OrElse nRow >= dttEC.Rows.Count Then Return False
    If Not CorpoTestPreSalva(dttEC, nRow) Then Return False
    Dim dr As DataRow = dttEC.Rows(nRow)
    Dim bNuova As Boolean = CLN__STD.NTSCInt(dr("ec_riga")) = 0
    If bNuova Then
      Dim nMax As Integer = 0
      For Each r As DataRow In dttEC.Rows
        If r.RowState <> DataRowState.Deleted Then nMax = Math.Max(nMax, CLN__STD.NTSCInt(r("ec_riga")))
      Next
      bInCaricamento = True
      dr("ec_riga") = nMax + 1
      If CLN__STD.NTSCStr(dr("codditt")).Trim = "" Then dr("codditt") = strDittaCorrente
      For Each strCol As String In New String() {"tipork", "anno", "serie", "numdoc"}
        dr("ec_" & strCol) = dttET.Rows(0)("et_" & strCol)
      Next
      bInCaricamento = False
    End If
    RecordIsChanged = True
    If bNuova AndAlso Not CorpoAfterInsert(nRow) Then Return False
    ColoraCelle(dr)
    Return True
  End Function

  Public Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean) As Boolean
    Return RecordSalva(nRow, bDelete, Nothing)
  End Function

  Public Overridable Function CorpoImpBeforeUpdate(ByRef dttCorpo As DataTable, ByVal nRow As Integer) As Boolean
    Return True
  End Function
  Public Overridable Function CorpoImpBeforeInsert(ByRef dttCorpo As DataTable, ByVal nRow As Integer) As Boolean
    Return True
  End Function
  Public Overridable Function ImportaOrdini_ImportaPrimaTestata_Pers(ByVal dtrTd As DataRow) As Boolean
    Return True
  End Function
  Public Overridable Function ScriviRigaOrd_Pers(ByRef dtrNew As DataRow, ByRef dtrOld As DataRow) As Boolean
    Return True
  End Function
  Public Overridable Function ImportaOrdini(ByVal strTipo As String, ByRef dttOrd As DataTable) As Boolean
    Return True
  End Function
  Public Overridable Function ScriviRigaNota_Pers(ByRef dtrNew As DataRow, ByRef dtrOld As DataRow) As Boolean
    Return True
  End Function

  ''' <summary>A row's value: quantity x price less its discounts, to the cent.</summary>
  Private Shared Function ValoreRiga(ByVal dr As DataRow) As Decimal
    Dim dValore As Decimal = CLN__STD.NTSCDec(dr("ec_quant")) * CLN__STD.NTSCDec(dr("ec_prezzo"))
    For i As Integer = 1 To 6
      dValore *= 1 - CLN__STD.NTSCDec(dr("ec_scont" & i)) / 100
    Next
    Return ArrDbl(dValore, 2)
  End Function

  ''' <summary>Row values (quantity x price less discounts), goods total and weight of the document.</summary>
  Public Overridable Function CalcolaTotali(ByRef oTestata As CLELBMENU.OutTestata) As Boolean
    Dim dTotMerce As Decimal = 0, dPeso As Decimal = 0
    For Each dr As DataRow In dttEC.Rows
      If dr.RowState = DataRowState.Deleted Then Continue For
      Dim dValore As Decimal = ValoreRiga(dr)
      If CLN__STD.NTSCDec(dr("ec_valore")) <> dValore Then dr("ec_valore") = dValore
      dTotMerce += dValore
      Dim dPesoArt As Decimal = 0
      Dim ds As DataSet = Nothing
      oCldDocu.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", ds, False, "ar_codart = @p0", , , {CLN__STD.NTSCStr(dr("ec_codart"))})
      If ds.Tables(0).Rows.Count = 1 Then dPesoArt = CLN__STD.NTSCDec(ds.Tables(0).Rows(0)("ar_pesolor"))
      dPeso += dPesoArt * CLN__STD.NTSCDec(dr("ec_quant"))
    Next
    dttET.Rows(0)("et_totmerce") = dTotMerce
    dttET.Rows(0)("et_peso") = dPeso
    If oTestata IsNot Nothing Then oTestata.dTotMerce = dTotMerce
    Return True
  End Function

  Public Function CalcolaTotali() As Boolean
    Return CalcolaTotali(New CLELBMENU.OutTestata)
  End Function

  ''' <summary>
  ''' Saves the document: "N" new, "U" changed, "D" deleted. A new one takes its number first.
  ''' With bRiapriDocSuSalva the document is read again after the save.
  ''' </summary>
  Public Overridable Function SalvaDocumento(ByVal strState As String) As Boolean
    If strState <> "D" Then
      If Not OkTestata() OrElse Not TestPreSalvaTestmag() Then Return False
      If strState = "N" Then
        Dim strMax As String = ""
        With dttET.Rows(0)
          Dim nNum As Integer = oCldDocu.AggNuma(strDittaCorrente, CLN__STD.NTSCStr(.Item("et_tipork")), CLN__STD.NTSCStr(.Item("et_serie")), CLN__STD.NTSCInt(.Item("et_anno")), CLN__STD.NTSCInt(.Item("et_numdoc")), True, True, strMax, Nothing)
          If nNum = 0 Then Return False
          bInCaricamento = True
          .Item("et_numdoc") = nNum
          For Each dr As DataRow In dttEC.Rows
            If dr.RowState <> DataRowState.Deleted Then dr("ec_numdoc") = nNum
          Next
          dttETC.Rows(0)("tm_numdoc") = nNum
          bInCaricamento = False
        End With
      End If
    End If
    Dim strErr As String = ""
    If Not oCldDocu.SalvaDocumento(strDittaCorrente, dsShared, strState, strErr) Then
      If strErr <> "" Then ThrowRemoteEvent(New NTSEventArgs("", strErr))
      Return False
    End If
    dsShared.AcceptChanges()
    bNew = False
    RecordIsChanged = False
    bHasChangesET = False
    If strState <> "D" AndAlso bRiapriDocSuSalva Then
      With dttET.Rows(0)
        Return ApriDocumento(strDittaCorrente, CLN__STD.NTSCStr(.Item("et_tipork")), CLN__STD.NTSCInt(.Item("et_anno")), CLN__STD.NTSCStr(.Item("et_serie")), CLN__STD.NTSCInt(.Item("et_numdoc")))
      End With
    End If
    Return True
  End Function

  ''' <summary>The open document as a new one of the given type, year, series and number (0: the next), account when not 0.</summary>
  Public Overridable Function DuplicaDoc(ByVal strNewTipork As String, ByVal nNewAnno As Integer, ByVal strNewSerie As String, ByVal lNewNumord As Integer, ByVal lNewConto As Integer, ByVal nNewTipobf As Integer, ByVal strNewModello As String) As Boolean
    If lNewNumord <= 0 Then lNewNumord = oCldDocu.LegNuma(strDittaCorrente, strNewTipork, strNewSerie, nNewAnno, False)
    If Not LeggiRegistroDoc(strNewTipork) Then Return False
    Dim ds As DataSet = dsShared.Copy
    bInCaricamento = True
    For Each dtt As DataTable In ds.Tables
      Dim strPref As String = If(dtt.TableName = "TESTA", "et_", If(dtt.TableName = "CORPO", "ec_", "tm_"))
      For Each dr As DataRow In dtt.Rows
        dr(strPref & "tipork") = strNewTipork
        dr(strPref & "anno") = nNewAnno
        dr(strPref & "serie") = strNewSerie
        dr(strPref & "numdoc") = lNewNumord
      Next
    Next
    With ds.Tables("TESTA").Rows(0)
      If lNewConto <> 0 Then .Item("et_conto") = lNewConto
      If nNewTipobf <> 0 Then .Item("et_tipobf") = nNewTipobf
      .Item("et_datdoc") = DateTime.Today
    End With
    ds.AcceptChanges()
    For Each dtt As DataTable In ds.Tables
      For Each dr As DataRow In dtt.Rows
        dr.SetAdded()
      Next
    Next
    dsShared = ds
    dttET = ds.Tables("TESTA")
    dttEC = ds.Tables("CORPO")
    dttETC = ds.Tables("TESTAC")
    For Each dtt As DataTable In ds.Tables
      CollegaEventi(dtt)
    Next
    bInCaricamento = False
    bNew = True
    RecordIsChanged = True
    CaricaCliente()
    Return True
  End Function
#End Region

#Region "Utilita'"
  Public Shared Function ArrDbl(ByVal dValore As Decimal, ByVal nDecimali As Integer) As Decimal
    Return Math.Round(dValore, nDecimali, MidpointRounding.AwayFromZero)
  End Function

  ''' <summary>Two cell values are equal as numbers when both are numbers, else as trimmed text.</summary>
  Public Shared Function ValoriUguali(ByVal strA As String, ByVal strB As String) As Boolean
    If IsNumeric(strA) AndAlso IsNumeric(strB) Then Return CLN__STD.NTSCDec(strA) = CLN__STD.NTSCDec(strB)
    Return If(strA, "").Trim = If(strB, "").Trim
  End Function

  ''' <summary>The proposed value fits the column: a number for numeric columns, in range for Int16.</summary>
  Public Shared Function CheckCellaShort(ByVal e As DataColumnChangeEventArgs, ByRef strErr As String) As Boolean
    Dim strVal As String = CLN__STD.NTSCStr(e.ProposedValue)
    Select Case Type.GetTypeCode(e.Column.DataType)
      Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Decimal, TypeCode.Double
        If strVal.Trim <> "" AndAlso Not IsNumeric(strVal) Then
          strErr = "Valore '" & strVal & "' non numerico per " & e.Column.ColumnName
          Return False
        End If
        If e.Column.DataType Is GetType(Short) AndAlso Math.Abs(CLN__STD.NTSCDec(strVal)) > Short.MaxValue Then
          strErr = "Valore '" & strVal & "' fuori dai limiti per " & e.Column.ColumnName
          Return False
        End If
    End Select
    Return True
  End Function

  Public Function SettaCondCommerciali_IstanziaNTSCondCommerciali() As Boolean
    oCondCommerciali = New NTSCondCommerciali
    Return True
  End Function

  ''' <summary>Opens the log of a run in the report folder.</summary>
  Public Function LogStart(ByVal strProgramma As String, ByVal strIntestazione As String) As Boolean
    Try
      Directory.CreateDirectory(oApp.RptDir)
      LogFileName = Path.Combine(oApp.RptDir, String.Format("{0}_{1:yyyyMMdd_HHmmssfff}.log", strProgramma, DateTime.Now))
      swLog = New StreamWriter(LogFileName, False)
      swLog.WriteLine(strIntestazione)
      LogError = False
      Return True
    Catch ex As Exception
      CLN__STD.GestErr(ex, Me)
      Return False
    End Try
  End Function

  ''' <summary>Writes a line to the log; an error line marks the log as holding errors.</summary>
  Public Sub LogWrite(ByVal strRiga As String, ByVal bErrore As Boolean)
    If swLog Is Nothing Then Return
    swLog.WriteLine(strRiga)
    If bErrore Then LogError = True
  End Sub

  Public Sub LogStop()
    If swLog Is Nothing Then Return
    swLog.Close()
    swLog = Nothing
  End Sub
#End Region
End Class

''' <summary>The sales-document entity: CLEMGDOCU with its data class as oCldBoll.</summary>
Public Class CLEVEBOLL
  Inherits CLEMGDOCU
  Public oCldBoll As CLDVEBOLL

  Public Overrides Sub Init(ByVal menu As CLE__MENU, ByVal strDitta As String, ByVal cld As CLDVEBOLL)
    MyBase.Init(menu, strDitta, cld)
    oCldBoll = cld
  End Sub
End Class

''' <summary>Input and output of a price search.</summary>
Public Class NTSCondCommerciali
  Public Class CondInput
    Public strDitta As String = ""
    Public strCodart As String = ""
    Public nCodlavo As Integer
    Public lConto As Integer
    Public nListino As Integer
    Public strUnmis As String = ""
    Public bPrezziPerUnmis As Boolean
    Public bConsideraPrezziUnmis As Boolean
    Public nFase As Integer
    Public strTipoval As String = ""
    Public bConspromo As Boolean
    Public nCodpromo As Integer
    Public lLotto As Integer
    Public dtDatdoc As DateTime
    Public nCodvalu As Integer
    Public dQuant As Decimal
    Public dDivisorePrezzo As Decimal = 1
  End Class
  Public Class CondPrezzo
    Public dPrezzo As Decimal
  End Class
  Public Class CondSconti
    Public dSconto1 As Decimal
    Public dSconto2 As Decimal
    Public dSconto3 As Decimal
  End Class
  Public bCalcolaPrezzo As Boolean
  Public Input As New CondInput
  Public OutputPrezzo As New CondPrezzo
  Public OutputSconti As New CondSconti
End Class

''' <summary>The commercial library: prices and discounts, bills of materials.</summary>
Public Class CLELBMENU
  Public Class OutTestata
    Public dTotMerce As Decimal
  End Class

  Public Class CLDLBMENU
    ''' <summary>When set, the bill of materials read in place of the article's own one.</summary>
    Public strPDBDibaVuotiForn As String = ""
  End Class

  Public strPDBTipoDoc As String = ""
  Public oCldComm As New CLDLBMENU
  Private ReadOnly oCld As CLDVEBOLL

  Public Sub New(ByVal cld As CLDVEBOLL)
    oCld = cld
  End Sub

  ''' <summary>
  ''' The article's price in the price list of the input and the account's discounts on it
  ''' (table listini, sconti); False when the article has no price there.
  ''' </summary>
  Public Function CercaCondCommerciali(ByVal oCond As NTSCondCommerciali) As Boolean
    With oCond.Input
      Dim dtt As DataTable = oCld.LeggiTabella("SELECT lc_prezzo FROM listini WHERE codditt = @p0 AND lc_codart = @p1 AND lc_listino = @p2", CLE__APP.DBTIPO.DBAZIENDA, Nothing, .strDitta, .strCodart, .nListino)
      oCond.OutputPrezzo.dPrezzo = 0
      oCond.OutputSconti = New NTSCondCommerciali.CondSconti
      If dtt.Rows.Count = 0 Then Return False
      oCond.OutputPrezzo.dPrezzo = CLN__STD.NTSCDec(dtt.Rows(0)(0)) / If(.dDivisorePrezzo = 0, 1, .dDivisorePrezzo)
      Dim dttSc As DataTable = oCld.LeggiTabella("SELECT so_scont1, so_scont2, so_scont3 FROM sconti WHERE codditt = @p0 AND so_conto = @p1 AND so_codart IN (@p2, ' ') ORDER BY so_codart DESC", CLE__APP.DBTIPO.DBAZIENDA, Nothing, .strDitta, .lConto, .strCodart)
      If dttSc.Rows.Count > 0 Then
        oCond.OutputSconti.dSconto1 = CLN__STD.NTSCDec(dttSc.Rows(0)(0))
        oCond.OutputSconti.dSconto2 = CLN__STD.NTSCDec(dttSc.Rows(0)(1))
        oCond.OutputSconti.dSconto3 = CLN__STD.NTSCDec(dttSc.Rows(0)(2))
      End If
    End With
    Return True
  End Function

  ''' <summary>
  ''' The components (md_codfigli, md_quant for dQta of the parent) of strCodart's bill of
  ''' materials, or of the bill oCldComm.strPDBDibaVuotiForn when set. False when there are none.
  ''' </summary>
  Public Function TrattaDbDoc_TrovaFiglieLav(ByRef dtbFigli As DataTable, ByRef dtbFiglieCollegate As DataTable, ByVal strTipoArtConf As String, ByVal bUsaFiltroCommessa As Boolean,
                                             ByVal bRiportaFasiFantasmi As Boolean, ByVal bUsaFiltroPadre As Boolean, ByVal strDitta As String, ByRef strErrore As String,
                                             ByVal strCodart As String, ByVal nFase As Object, ByVal nLivello As Object, ByVal dtDataRif As Object, ByVal p13 As Object,
                                             ByVal p14 As Object, ByVal p15 As Object, ByVal dtData2 As Object,
                                             ByVal dQta As Decimal, ByVal dQta2 As Object, ByVal p19 As Object, ByVal p20 As Object, ByVal p21 As Object, ByRef nLivelli As Integer, ByVal p23 As Object, ByVal p24 As Object, ByVal p25 As Object, ByVal p26 As Object,
                                             ByVal p27 As Object, ByVal p28 As Object, ByVal p29 As Object, ByVal p30 As Object, ByVal p31 As Object,
                                             ByVal p32 As Object, ByVal p33 As Object, ByVal p34 As Object, ByVal p35 As Object, ByVal p36 As Object, ByVal p37 As Object, ByVal p38 As Object, ByVal p39 As Object, ByVal p40 As Object, ByVal p41 As Object, ByVal p42 As Object, ByVal p43 As Object, ByVal nCodStab As Integer) As Boolean
    Dim strDistinta As String = If(oCldComm.strPDBDibaVuotiForn <> "", oCldComm.strPDBDibaVuotiForn, strCodart)
    dtbFigli = oCld.LeggiTabella("SELECT md_codfigli, md_quant * @p2 AS md_quant FROM distbase WHERE codditt = @p0 AND md_coddb = @p1 ORDER BY md_riga", CLE__APP.DBTIPO.DBAZIENDA, Nothing, strDitta, strDistinta, dQta)
    dtbFiglieCollegate = New DataTable
    nLivelli = If(dtbFigli.Rows.Count > 0, 1, 0)
    Return dtbFigli.Rows.Count > 0
  End Function
End Class
