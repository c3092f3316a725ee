' Stand-in for the host ERP's sales-document data class (CLDVEBOLL) on PostgreSQL through Npgsql:
' recordsets, statements, code lookups, simple tables, transactions, numbering and settings, and
' the reading and writing of a document (testmag, movmag, keymag). The module's SQL is SQL
' Server's: the executor turns [name] into name and a LIKE '[set]' pattern into SIMILAR TO.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Npgsql

Public Class CLDVEBOLL
  Public oApp As CLE__APP
  Private oConnTrans As NpgsqlConnection
  Private oTrans As NpgsqlTransaction

  Public Sub New()
  End Sub

  Public Sub Init(ByVal app As CLE__APP)
    oApp = app
  End Sub

#Region "SQL"
  ''' <summary>SQL Server's [name] and LIKE '[set]' written for PostgreSQL.</summary>
  Public Shared Function AdattaSQL(ByVal strSQL As String) As String
    strSQL = Regex.Replace(strSQL, "(?i)\bLIKE(\s+)'((?:[^']|'')*\[(?:[^']|'')*)'", "SIMILAR TO$1'$2'")
    Dim sb As New System.Text.StringBuilder(strSQL.Length)
    Dim bInStringa As Boolean = False
    For i As Integer = 0 To strSQL.Length - 1
      Dim c As Char = strSQL(i)
      If c = "'"c Then bInStringa = Not bInStringa
      If Not bInStringa AndAlso (c = "["c OrElse c = "]"c) Then Continue For
      sb.Append(c)
    Next
    Return sb.ToString
  End Function

  Private Function StringaConnessione(ByVal nDbTipo As CLE__APP.DBTIPO) As String
    If nDbTipo = CLE__APP.DBTIPO.DBAZ AndAlso oApp.DbAp.Connect <> "" Then Return oApp.DbAp.Connect
    Return oApp.Db.Connect
  End Function

  Public Function ApriDB(Optional ByVal nDbTipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZIENDA) As DbConnection
    Dim conn As New NpgsqlConnection(StringaConnessione(nDbTipo))
    conn.Open()
    Return conn
  End Function

  Public Sub ApriTrans(ByVal dbConn As DbConnection)
    oConnTrans = CType(dbConn, NpgsqlConnection)
    oTrans = oConnTrans.BeginTransaction()
  End Sub

  Public Sub ChiudiTrans()
    If oTrans IsNot Nothing Then oTrans.Commit()
    oTrans = Nothing
    oConnTrans = Nothing
  End Sub

  Public Sub AnnullaTrans()
    If oTrans IsNot Nothing Then oTrans.Rollback()
    oTrans = Nothing
    oConnTrans = Nothing
  End Sub

  Public ReadOnly Property IsInTrans As Boolean
    Get
      Return oTrans IsNot Nothing
    End Get
  End Property

  ''' <summary>Runs a statement on dbConn, the open transaction or a new connection.</summary>
  Private Function Esegui(Of T)(ByVal dbConn As DbConnection, ByVal nDbTipo As CLE__APP.DBTIPO, ByVal azione As Func(Of NpgsqlConnection, T)) As T
    Dim conn As NpgsqlConnection = TryCast(dbConn, NpgsqlConnection)
    If conn Is Nothing AndAlso IsInTrans Then conn = oConnTrans
    If conn IsNot Nothing Then Return azione(conn)
    Using connNuova As NpgsqlConnection = CType(ApriDB(nDbTipo), NpgsqlConnection)
      Return azione(connNuova)
    End Using
  End Function

  Private Function LeggiTabella(ByVal strSQL As String, ByVal nDbTipo As CLE__APP.DBTIPO, ByVal dbConn As DbConnection) As DataTable
    Return Esegui(dbConn, nDbTipo, Function(conn)
                                     Dim dtt As New DataTable
                                     Using da As New NpgsqlDataAdapter(AdattaSQL(strSQL), conn)
                                       da.Fill(dtt)
                                     End Using
                                     Return dtt
                                   End Function)
  End Function

  Public Function OpenRecordset(ByVal strSQL As String) As DataTable
    Return LeggiTabella(strSQL, CLE__APP.DBTIPO.DBAZIENDA, Nothing)
  End Function

  ''' <summary>The rows of strSQL as table strTabella of ds (a new DataSet when ds is Nothing).</summary>
  Public Function OpenRecordset(ByVal strSQL As String, Optional ByVal nDbTipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZIENDA,
                                Optional ByVal strTabella As String = "", Optional ByVal ds As DataSet = Nothing) As DataSet
    If ds Is Nothing Then ds = New DataSet
    Dim dtt As DataTable = LeggiTabella(strSQL, nDbTipo, Nothing)
    dtt.TableName = If(strTabella = "", "Table", strTabella)
    If ds.Tables.Contains(dtt.TableName) Then ds.Tables.Remove(dtt.TableName)
    ds.Tables.Add(dtt)
    Return ds
  End Function

  ''' <summary>Rows affected, -1 when the statement failed.</summary>
  Public Function Execute(ByVal strSQL As String, Optional ByVal nDbTipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZIENDA, Optional ByVal dbConn As DbConnection = Nothing) As Integer
    Try
      Return Esegui(dbConn, nDbTipo, Function(conn)
                                       Using cmd As New NpgsqlCommand(AdattaSQL(strSQL), conn)
                                         Return cmd.ExecuteNonQuery()
                                       End Using
                                     End Function)
    Catch ex As Exception
      Trace.WriteLine("Execute: " & ex.Message & " -- " & strSQL)
      Return -1
    End Try
  End Function

  Private Shared ReadOnly dicColonne As New Dictionary(Of String, List(Of String))

  ''' <summary>The columns of a table of the database, lower case.</summary>
  Public Function ColonneTabella(ByVal strTabella As String) As List(Of String)
    Dim strChiave As String = oApp.Db.Connect & "|" & strTabella.ToLower
    SyncLock dicColonne
      If Not dicColonne.ContainsKey(strChiave) Then
        Dim l As New List(Of String)
        For Each dr As DataRow In OpenRecordset("SELECT column_name FROM information_schema.columns WHERE table_schema = current_schema() AND table_name = " & CLN__STD.CStrSQL(strTabella.ToLower) & " ORDER BY ordinal_position").Rows
          l.Add(CStr(dr(0)))
        Next
        dicColonne(strChiave) = l
      End If
      Return dicColonne(strChiave)
    End SyncLock
  End Function
#End Region

#Region "Tabelle e codici"
  ''' <summary>The key and description columns of a code table.</summary>
  Public Shared Sub ColonneCodice(ByVal strTabella As String, ByRef strChiave As String, ByRef strDescr As String)
    Select Case strTabella.ToUpper
      Case "ANAGRA" : strChiave = "an_conto" : strDescr = "an_descr1"
      Case "DESTDIV" : strChiave = "dd_coddest" : strDescr = "dd_nomdest"
      Case "ARTICO" : strChiave = "ar_codart" : strDescr = "ar_descr"
      Case Else
        Dim strSuffisso As String = strTabella.ToLower.Substring(3)
        strChiave = "tb_cod" & strSuffisso
        strDescr = "tb_des" & strSuffisso
    End Select
  End Sub

  Private Function FiltroDitta(ByVal strTabella As String, ByVal strDitta As String) As String
    If ColonneTabella(strTabella).Contains("codditt") Then Return "codditt = " & CLN__STD.CStrSQL(strDitta)
    Return ""
  End Function

  ''' <summary>
  ''' Looks strCodice up in its table by the table's key (a DESTDIV code within the customer
  ''' strPar1): True when found, with its description in strDescr and its row in dtt.
  ''' </summary>
  Public Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, ByVal strTipo As String,
                              ByRef strDescr As String, Optional ByRef dtt As DataTable = Nothing,
                              Optional ByVal strPar1 As String = "", Optional ByVal strPar2 As String = "", Optional ByVal strPar3 As String = "") As Boolean
    Dim strChiave As String = "", strColDescr As String = ""
    ColonneCodice(strTabella, strChiave, strColDescr)
    Dim strValore As String = If(strTipo = "N", CLN__STD.NTSCDec(strCodice).ToString(Globalization.CultureInfo.InvariantCulture), CLN__STD.CStrSQL(strCodice))
    Dim lWhere As New List(Of String) From {strChiave & " = " & strValore}
    Dim strDitta1 As String = FiltroDitta(strTabella, strDitta)
    If strDitta1 <> "" Then lWhere.Add(strDitta1)
    If strTabella.ToUpper = "DESTDIV" Then lWhere.Add("dd_conto = " & CLN__STD.NTSCInt(strPar1))
    dtt = OpenRecordset("SELECT * FROM " & strTabella.ToLower & " WHERE " & String.Join(" AND ", lWhere))
    dtt.TableName = strTabella.ToUpper
    If dtt.Rows.Count = 0 Then Return False
    If dtt.Columns.Contains(strColDescr) Then strDescr = CLN__STD.NTSCStr(dtt.Rows(0)(strColDescr))
    Return True
  End Function

  ''' <summary>
  ''' Reads strTabella's rows of the company that meet strWhere, in strOrder, into a new table of
  ''' ds named after it (ds is created when Nothing). False when the read failed.
  ''' </summary>
  Public Function LeggiTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef ds As DataSet, ByVal bFlag As Boolean,
                                       Optional ByVal strWhere As String = "", Optional ByVal strOrder As String = "",
                                       Optional ByVal dbConn As DbConnection = Nothing) As Boolean
    Try
      If ds Is Nothing Then ds = New DataSet
      Dim lWhere As New List(Of String)
      Dim strDitta1 As String = FiltroDitta(strTabella, strDitta)
      If strDitta1 <> "" Then lWhere.Add(strDitta1)
      If strWhere.Trim <> "" Then lWhere.Add("(" & strWhere & ")")
      Dim strSQL As String = "SELECT * FROM " & strTabella.ToLower
      If lWhere.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", lWhere)
      If strOrder.Trim <> "" Then strSQL &= " ORDER BY " & strOrder
      Dim dtt As DataTable = LeggiTabella(strSQL, CLE__APP.DBTIPO.DBAZIENDA, dbConn)
      dtt.TableName = strTabella.ToUpper
      If ds.Tables.Contains(dtt.TableName) Then ds.Tables.Remove(dtt.TableName)
      ds.Tables.Add(dtt)
      Return True
    Catch ex As Exception
      CLN__STD.GestErr(ex, Me, strTabella)
      If Not ds.Tables.Contains(strTabella.ToUpper) Then ds.Tables.Add(strTabella.ToUpper)
      Return False
    End Try
  End Function

  ''' <summary>Gives the columns of ds's table strTabella the default values of the database table.</summary>
  Public Sub SetTableDefaultValueFromDB(ByVal strTabella As String, ByVal ds As DataSet)
    Dim dtt As DataTable = ds.Tables(strTabella)
    Dim dttDef As DataTable = OpenRecordset("SELECT column_name, column_default FROM information_schema.columns WHERE table_schema = current_schema() AND table_name = " & CLN__STD.CStrSQL(strTabella.ToLower) & " AND column_default IS NOT NULL")
    For Each dr As DataRow In dttDef.Rows
      If Not dtt.Columns.Contains(CStr(dr(0))) Then Continue For
      Dim col As DataColumn = dtt.Columns(CStr(dr(0)))
      Dim strDef As String = CStr(dr(1))
      Dim m As Match = Regex.Match(strDef, "^'(.*)'(::.*)?$")
      Dim oVal As Object
      If m.Success Then
        oVal = m.Groups(1).Value.Replace("''", "'")
      ElseIf Regex.IsMatch(strDef, "^\(?-?[0-9.]+\)?(::.*)?$") Then
        oVal = Regex.Match(strDef, "-?[0-9.]+").Value
      Else
        Continue For
      End If
      Try
        col.DefaultValue = Convert.ChangeType(oVal, col.DataType, Globalization.CultureInfo.InvariantCulture)
      Catch ex As Exception
      End Try
    Next
  End Sub

  ''' <summary>Decimals of unit prices.</summary>
  Public Function TrovaNdecSuPrzUn(ByVal nValuta As Integer) As Integer
    Return 2
  End Function
#End Region

#Region "Numerazioni e impostazioni"
  ''' <summary>The next number of a numbering (type, series, year), without taking it.</summary>
  Public Function LegNuma(ByVal strDitta As String, ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal bFlag As Boolean) As Integer
    Dim dtt As DataTable = OpenRecordset(String.Format("SELECT tb_numprog FROM tabnuma WHERE codditt = {0} AND tb_numtipo = {1} AND tb_numserie = {2} AND tb_numanno = {3}",
                                                       CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strTipo), CLN__STD.CStrSQL(strSerie), nAnno))
    If dtt.Rows.Count = 0 Then Return 1
    Return CLN__STD.NTSCInt(dtt.Rows(0)(0)) + 1
  End Function

  ''' <summary>Takes number nNumero (the next one when 0) of a numbering and returns it; 0 on failure.</summary>
  Public Function AggNuma(ByVal strDitta As String, ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal nNumero As Integer,
                          ByVal bFlag1 As Boolean, ByVal bFlag2 As Boolean, ByRef strMaxNum As String, ByVal dbConn As DbConnection) As Integer
    If nNumero <= 0 Then nNumero = LegNuma(strDitta, strTipo, strSerie, nAnno, True)
    Dim strWhere As String = String.Format("codditt = {0} AND tb_numtipo = {1} AND tb_numserie = {2} AND tb_numanno = {3}",
                                           CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strTipo), CLN__STD.CStrSQL(strSerie), nAnno)
    Dim n As Integer = Execute(String.Format("UPDATE tabnuma SET tb_numprog = {0} WHERE {1} AND tb_numprog < {0}", nNumero, strWhere), , dbConn)
    If n = 0 AndAlso OpenRecordset("SELECT 1 FROM tabnuma WHERE " & strWhere).Rows.Count = 0 Then
      n = Execute(String.Format("INSERT INTO tabnuma (codditt, tb_numtipo, tb_numserie, tb_numanno, tb_numprog) VALUES ({0}, {1}, {2}, {3}, {4})",
                                CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strTipo), CLN__STD.CStrSQL(strSerie), nAnno, nNumero), , dbConn)
    End If
    If n = -1 Then Return 0
    strMaxNum = nNumero.ToString
    Return nNumero
  End Function

  ''' <summary>A setting of the company: the one of the document type, else the general one, else strValoreMancante.</summary>
  Public Shared Function LeggiSetting(ByVal oApp As CLE__APP, ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String,
                                      ByVal strNome As String, ByVal strTipoDoc As String, ByVal strValoreMancante As String) As String
    Dim cld As New CLDVEBOLL
    cld.Init(oApp)
    Dim dtt As DataTable = cld.OpenRecordset(String.Format("SELECT se_valore FROM settings WHERE codditt = {0} AND se_programma = {1} AND se_sezione = {2} AND se_sottosez = {3} AND se_nome = {4} AND se_tipodoc IN ({5}, ' ') ORDER BY se_tipodoc DESC",
                                                           CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strProgramma), CLN__STD.CStrSQL(strSezione), CLN__STD.CStrSQL(strSottosezione), CLN__STD.CStrSQL(strNome), CLN__STD.CStrSQL(If(strTipoDoc, " "))))
    If dtt.Rows.Count = 0 Then Return strValoreMancante
    Return CLN__STD.NTSCStr(dtt.Rows(0)(0))
  End Function

  Public Shared Sub ScriviSetting(ByVal oApp As CLE__APP, ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String,
                                  ByVal strNome As String, ByVal strTipoDoc As String, ByVal strValore As String)
    Dim cld As New CLDVEBOLL
    cld.Init(oApp)
    Dim strWhere As String = String.Format("codditt = {0} AND se_programma = {1} AND se_sezione = {2} AND se_sottosez = {3} AND se_nome = {4} AND se_tipodoc = {5}",
                                           CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strProgramma), CLN__STD.CStrSQL(strSezione), CLN__STD.CStrSQL(strSottosezione), CLN__STD.CStrSQL(strNome), CLN__STD.CStrSQL(If(strTipoDoc, " ")))
    cld.Execute("DELETE FROM settings WHERE " & strWhere)
    cld.Execute(String.Format("INSERT INTO settings (codditt, se_programma, se_sezione, se_sottosez, se_nome, se_tipodoc, se_valore) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6})",
                              CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strProgramma), CLN__STD.CStrSQL(strSezione), CLN__STD.CStrSQL(strSottosezione), CLN__STD.CStrSQL(strNome), CLN__STD.CStrSQL(If(strTipoDoc, " ")), CLN__STD.CStrSQL(strValore)))
  End Sub

  Public Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String,
                                    ByVal strNome As String, ByVal strDefault As String, ByVal strTipoDoc As String, ByVal strValoreMancante As String) As String
    Return LeggiSetting(oApp, strDitta, strProgramma, strSezione, strSottosezione, strNome, strTipoDoc, strValoreMancante)
  End Function
#End Region

#Region "Documento"
  Private Shared Function WhereDoc(ByVal strPrefisso As String, ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer) As String
    Return String.Format("codditt = {0} AND {1}tipork = {2} AND {1}anno = {3} AND {1}serie = {4} AND {1}numdoc = {5}",
                         CLN__STD.CStrSQL(strDitta), strPrefisso, CLN__STD.CStrSQL(strTipoDoc), nAnno, CLN__STD.CStrSQL(strSerie), lNumdoc)
  End Function

  ''' <summary>
  ''' The document as TESTMAG (its header, or for a new one a row with the table's defaults) and
  ''' MOVMAG (its rows, in order), with the host's own columns: the account's and destination's
  ''' names (xx_conto, xx_coddest). False when an existing document is not found.
  ''' </summary>
  Public Overridable Function ApriDocumento(ByVal strDitta As String, ByVal bNew As Boolean, ByVal strTipoDoc As String, ByVal nAnno As Integer,
                                            ByVal strSerie As String, ByVal lNumdoc As Integer, ByRef ds As DataSet,
                                            ByVal bModTCO As Boolean, ByVal bModPM As Boolean, ByVal nOrdrig As Integer) As Boolean
    ds = New DataSet
    OpenRecordset("SELECT testmag.*, an_descr1 AS xx_conto, dd_nomdest AS xx_coddest FROM testmag LEFT JOIN anagra ON anagra.codditt = testmag.codditt AND an_conto = tm_conto" &
                  " LEFT JOIN destdiv ON destdiv.codditt = testmag.codditt AND dd_conto = tm_conto AND dd_coddest = tm_coddest WHERE " & If(bNew, "1 = 0", "testmag." & WhereDoc("tm_", strDitta, strTipoDoc, nAnno, strSerie, lNumdoc)), , "TESTMAG", ds)
    OpenRecordset("SELECT * FROM movmag WHERE " & If(bNew, "1 = 0", WhereDoc("mm_", strDitta, strTipoDoc, nAnno, strSerie, lNumdoc) & " ORDER BY mm_riga"), , "MOVMAG", ds)
    SetTableDefaultValueFromDB("TESTMAG", ds)
    SetTableDefaultValueFromDB("MOVMAG", ds)
    If bNew Then
      Dim dr As DataRow = ds.Tables("TESTMAG").NewRow
      dr("codditt") = strDitta
      dr("tm_tipork") = strTipoDoc
      dr("tm_anno") = nAnno
      dr("tm_serie") = strSerie
      dr("tm_numdoc") = lNumdoc
      dr("tm_datdoc") = DateTime.Today
      ds.Tables("TESTMAG").Rows.Add(dr)
    End If
    Return ds.Tables("TESTMAG").Rows.Count = 1
  End Function

  Public Overridable Function SalvaDocumentoBeforeDelete(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As DbConnection) As Boolean
    Return True
  End Function

  Public Overridable Function SalvaDocumentoBeforeChiudiTrans(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As DbConnection) As Boolean
    Return True
  End Function

  ''' <summary>Removes the document's header, rows and their keys.</summary>
  Public Overridable Function DeleteDoc(ByVal strState As String, ByRef ds As DataSet, ByRef dbConn As DbConnection, ByVal bModPM As Boolean, ByVal bModTCO As Boolean, ByVal dtInizEser As DateTime, ByVal bCarichiProdDaAvmg As Boolean, ByVal bNuovoDaImportExport As Boolean, ByVal bCa2 As Boolean, ByVal bModSQ As Boolean, ByVal bTerzista As Boolean, ByVal strNetProDB As String, ByVal bFlagRielabFattDiffSuVariazioneDDT As Boolean, ByVal bModDII As Boolean,
                                        ByVal bCollegaMG_DI As Boolean, ByVal bModCS As Boolean, ByVal bClavMan As Boolean, ByVal bNes As Boolean, ByVal nMagNesting As Integer, ByRef bDatiFiscaliCambiati As Boolean) As Boolean
    With ds.Tables("TESTA").Rows(0)
      Dim strDitta As String = CLN__STD.NTSCStr(.Item("codditt")), strTipo As String = CLN__STD.NTSCStr(.Item("et_tipork")), strSerie As String = CLN__STD.NTSCStr(.Item("et_serie"))
      Dim nAnno As Integer = CLN__STD.NTSCInt(.Item("et_anno")), lNumdoc As Integer = CLN__STD.NTSCInt(.Item("et_numdoc"))
      If Execute("DELETE FROM keymag WHERE " & WhereDoc("km_", strDitta, strTipo, nAnno, strSerie, lNumdoc), , dbConn) = -1 Then Return False
      If Execute("DELETE FROM movmag WHERE " & WhereDoc("mm_", strDitta, strTipo, nAnno, strSerie, lNumdoc), , dbConn) = -1 Then Return False
      If Execute("DELETE FROM testmag WHERE " & WhereDoc("tm_", strDitta, strTipo, nAnno, strSerie, lNumdoc), , dbConn) = -1 Then Return False
    End With
    Return True
  End Function

  ''' <summary>Writes the warehouse keys (keymag) of the document's rows.</summary>
  Public Overridable Function AggProesebMovmag(ByRef dbConn As DbConnection, ByVal strDitta As String,
                                               ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String,
                                               ByVal lNumdoc As Integer, ByVal strDatdoc As String, ByRef dttCorpo As DataTable, ByVal strState As String) As Boolean
    If strState = "D" Then Return True
    Dim nConto As Integer = 0
    For Each dr As DataRow In dttCorpo.Rows
      If dr.RowState = DataRowState.Deleted Then Continue For
      Dim strSQL As String = String.Format("INSERT INTO keymag (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga, km_magaz, km_codart, km_conto, km_causale, km_aammgg) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10})",
                                           CLN__STD.CStrSQL(strDitta), CLN__STD.CStrSQL(strTipork), nAnno, CLN__STD.CStrSQL(strSerie), lNumdoc, CLN__STD.NTSCInt(dr("ec_riga")), CLN__STD.NTSCInt(dr("ec_magaz")),
                                           CLN__STD.CStrSQL(dr("ec_codart")), CLN__STD.NTSCInt(dr.Table.DataSet.Tables("TESTA").Rows(0)("et_conto")), CLN__STD.NTSCInt(dr("ec_causale")), CLN__STD.CDataSQL(strDatdoc))
      If Execute(strSQL, , dbConn) = -1 Then Return False
    Next
    Return True
  End Function

  ''' <summary>Inserts the rows of a TESTA/CORPO table into testmag/movmag, et_/ec_ named tm_/mm_.</summary>
  Private Function ScriviTabella(ByVal dtt As DataTable, ByVal strTabellaDb As String, ByVal strPrefEnt As String, ByVal strPrefDb As String, ByVal dbConn As DbConnection) As Boolean
    Dim lColDb As List(Of String) = ColonneTabella(strTabellaDb)
    For Each dr As DataRow In dtt.Rows
      If dr.RowState = DataRowState.Deleted Then Continue For
      Dim lCol As New List(Of String), lVal As New List(Of String)
      For Each col As DataColumn In dtt.Columns
        Dim strColDb As String = col.ColumnName.ToLower
        If strColDb.StartsWith(strPrefEnt) Then strColDb = strPrefDb & strColDb.Substring(strPrefEnt.Length)
        If Not lColDb.Contains(strColDb) OrElse IsDBNull(dr(col)) Then Continue For
        lCol.Add(strColDb)
        Select Case Type.GetTypeCode(col.DataType)
          Case TypeCode.String : lVal.Add(CLN__STD.CStrSQL(dr(col)))
          Case TypeCode.DateTime : lVal.Add(CLN__STD.CDataSQL(dr(col)))
          Case TypeCode.Boolean : lVal.Add(If(CBool(dr(col)), "TRUE", "FALSE"))
          Case Else : lVal.Add(CLN__STD.CDblSQL(dr(col)))
        End Select
      Next
      If Execute("INSERT INTO " & strTabellaDb & " (" & String.Join(", ", lCol) & ") VALUES (" & String.Join(", ", lVal) & ")", , dbConn) = -1 Then Return False
    Next
    Return True
  End Function

  ''' <summary>
  ''' Saves the document in one transaction: for a changed or deleted one its old rows go
  ''' (DeleteDoc), then header and rows are written and the hooks run around them.
  ''' </summary>
  Public Overridable Function SalvaDocumento(ByVal strDitta As String, ByRef ds As DataSet, ByVal strState As String, ByRef strError As String) As Boolean
    Dim dbConn As DbConnection = ApriDB()
    Dim trans As DbTransaction = dbConn.BeginTransaction()
    Dim bOk As Boolean = False
    Try
      bOk = SalvaDocumentoBeforeDelete(ds, strState, strError, dbConn)
      If bOk AndAlso strState <> "N" Then bOk = DeleteDoc(strState, ds, dbConn, False, False, DateTime.Today, False, False, False, False, False, "", False, False, False, False, False, False, 0, False)
      If bOk AndAlso strState <> "D" Then
        bOk = ScriviTabella(ds.Tables("TESTA"), "testmag", "et_", "tm_", dbConn) AndAlso ScriviTabella(ds.Tables("CORPO"), "movmag", "ec_", "mm_", dbConn)
      End If
      With ds.Tables("TESTA").Rows(0)
        If bOk Then bOk = AggProesebMovmag(dbConn, strDitta, CLN__STD.NTSCStr(.Item("et_tipork")), CLN__STD.NTSCInt(.Item("et_anno")), CLN__STD.NTSCStr(.Item("et_serie")),
                                           CLN__STD.NTSCInt(.Item("et_numdoc")), CLN__STD.NTSCDate(.Item("et_datdoc")).ToString("yyyy-MM-dd"), ds.Tables("CORPO"), strState)
      End With
      If bOk Then bOk = SalvaDocumentoBeforeChiudiTrans(ds, strState, strError, dbConn)
      If bOk Then trans.Commit() Else trans.Rollback()
    Catch ex As Exception
      trans.Rollback()
      strError = ex.Message
      Throw
    Finally
      dbConn.Close()
    End Try
    Return bOk
  End Function
#End Region
End Class
