' Stand-in for the host ERP's import into a sales document (CLEMGDOCU): the rows of an order
' (testord, movord) or of another document (testmag, movmag) become rows of the open document. Each
' row is made in the import table CORPOIMP, whose column hooks are CORPO's, then goes into CORPO and
' is confirmed (RecordSalva); the customisation's overrides run on the way. Written from the calls
' in src/.

Partial Public Class CLEMGDOCU
  ''' <summary>The host's columns an imported row takes from its source row (mo_ or mm_ of the same name).</summary>
  Private Shared ReadOnly vColonneImport() As String = {"descr", "unmis", "colli", "quant", "prezzo", "scont1", "scont2", "scont3", "misura1", "prriga"}

  ''' <summary>The import table's rows run CORPO's column hooks.</summary>
  Private Shared Function TabellaHook(ByVal dtt As DataTable) As String
    Return If(dtt.TableName = "CORPOIMP", "CORPO", dtt.TableName)
  End Function

  Private Function NuovaTabellaImport() As DataTable
    Dim dttImp As DataTable = dttEC.Clone
    dttImp.TableName = "CORPOIMP"
    CollegaEventi(dttImp)
    Return dttImp
  End Function

  ''' <summary>
  ''' One imported row: article first (its hooks fill the article's data), then the source row's
  ''' values, the order link and the customisation's fields (ScriviRigaOrd_Pers for an order row,
  ''' ScriviRigaNota_Pers for a document row), CorpoImpBeforeInsert; then into CORPO, confirmed.
  ''' </summary>
  Private Function ImportaRiga(ByVal dttImp As DataTable, ByVal dtrOld As DataRow, ByVal strPref As String) As Boolean
    Dim dtrNew As DataRow = dttImp.NewRow
    dttImp.Rows.Add(dtrNew)
    dtrNew("codditt") = strDittaCorrente
    dtrNew("ec_codart") = dtrOld(strPref & "codart")
    For Each strCol As String In vColonneImport
      dtrNew("ec_" & strCol) = dtrOld(strPref & strCol)
    Next
    If strPref = "mo_" Then
      dtrNew("ec_ortipo") = dtrOld("mo_tipork")
      dtrNew("ec_oranno") = dtrOld("mo_anno")
      dtrNew("ec_orserie") = dtrOld("mo_serie")
      dtrNew("ec_ornum") = dtrOld("mo_numord")
      dtrNew("ec_orriga") = dtrOld("mo_riga")
      If Not ScriviRigaOrd_Pers(dtrNew, dtrOld) Then Return False
    ElseIf Not ScriviRigaNota_Pers(dtrNew, dtrOld) Then
      Return False
    End If
    If Not CorpoImpBeforeInsert(dttImp, dttImp.Rows.IndexOf(dtrNew)) Then Return False
    dttEC.ImportRow(dtrNew)
    Return RecordSalva(dttEC.Rows.Count - 1, False, Nothing)
  End Function

  ''' <summary>
  ''' Imports order strTipork/nAnno/strSerie/lNumord into the open document: the first order
  ''' imported gives its header data (ImportaOrdini_ImportaPrimaTestata_Pers), every order row
  ''' becomes a row linked to it (ec_or*), then ImportaOrdini works on the document's rows.
  ''' False when the order does not exist or a step refused.
  ''' </summary>
  Public Function ImportaOrdine(ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumord As Integer) As Boolean
    Try
      Dim strWhere As String = "codditt = @p0 AND td_tipork = CAST(@p1 AS char(1)) AND td_anno = @p2 AND td_serie = CAST(@p3 AS char(1)) AND td_numord = @p4"
      Dim vOrd() As Object = {strDittaCorrente, strTipork, nAnno, strSerie, lNumord}
      Dim dttTd As DataTable = oCldDocu.LeggiTabella("SELECT * FROM testord WHERE " & strWhere, CLE__APP.DBTIPO.DBAZIENDA, Nothing, vOrd)
      If dttTd.Rows.Count = 0 Then Return False
      Dim dttMo As DataTable = oCldDocu.LeggiTabella("SELECT * FROM movord WHERE " & strWhere.Replace("td_", "mo_") & " ORDER BY mo_riga", CLE__APP.DBTIPO.DBAZIENDA, Nothing, vOrd)
      bInImportRigheOrd = True
      If dttEC.Select("ec_ornum > 0").Length = 0 AndAlso Not ImportaOrdini_ImportaPrimaTestata_Pers(dttTd.Rows(0)) Then Return False
      Dim dttImp As DataTable = NuovaTabellaImport()
      For Each dtrMo As DataRow In dttMo.Rows
        If Not ImportaRiga(dttImp, dtrMo, "mo_") Then Return False
      Next
      Return ImportaOrdini(strTipork, dttMo)
    Catch ex As Exception
      CLN__STD.GestErr(ex, Me)
      Return False
    Finally
      bInImportRigheOrd = False
    End Try
  End Function

  ''' <summary>
  ''' Imports the rows of document strTipork/nAnno/strSerie/lNumdoc into the open document; while
  ''' they are imported dsImpe holds them. False when the document does not exist or a step refused.
  ''' </summary>
  Public Function ImportaDocumento(ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer) As Boolean
    Try
      Dim strWhere As String = "codditt = @p0 AND tm_tipork = CAST(@p1 AS char(1)) AND tm_anno = @p2 AND tm_serie = CAST(@p3 AS char(1)) AND tm_numdoc = @p4"
      Dim vDoc() As Object = {strDittaCorrente, strTipork, nAnno, strSerie, lNumdoc}
      If oCldDocu.LeggiTabella("SELECT 1 FROM testmag WHERE " & strWhere, CLE__APP.DBTIPO.DBAZIENDA, Nothing, vDoc).Rows.Count = 0 Then Return False
      Dim dttMm As DataTable = oCldDocu.LeggiTabella("SELECT * FROM movmag WHERE " & strWhere.Replace("tm_", "mm_") & " ORDER BY mm_riga", CLE__APP.DBTIPO.DBAZIENDA, Nothing, vDoc)
      dttMm.TableName = "MOVMAG"
      dsImpe.Tables.Add(dttMm)
      Dim dttImp As DataTable = NuovaTabellaImport()
      For Each dtrMm As DataRow In dttMm.Rows
        If Not ImportaRiga(dttImp, dtrMm, "mm_") Then Return False
      Next
      Return True
    Catch ex As Exception
      CLN__STD.GestErr(ex, Me)
      Return False
    Finally
      dsImpe.Tables.Clear()
    End Try
  End Function
End Class
