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

  ''' <summary>A command of strSQL on conn, with vPar as its parameters @p0, @p1 ...</summary>
  Private Shared Function Comando(ByVal strSQL As String, ByVal conn As NpgsqlConnection, ByVal vPar() As Object) As NpgsqlCommand
    Dim cmd As New NpgsqlCommand(AdattaSQL(strSQL), conn)
    For i As Integer = 0 To If(vPar Is Nothing, -1, vPar.Length - 1)
      cmd.Parameters.AddWithValue("p" & i, If(vPar(i), ""))
    Next
    Return cmd
  End Function

  Friend Function LeggiTabella(ByVal strSQL As String, ByVal nDbTipo As CLE__APP.DBTIPO, ByVal dbConn As DbConnection, ByVal ParamArray vPar() As Object) As DataTable
    Return Esegui(dbConn, nDbTipo, Function(conn)
                                     Dim dtt As New DataTable
                                     Using da As New NpgsqlDataAdapter(Comando(strSQL, conn, vPar))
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
    Return EseguiSQL(strSQL, nDbTipo, dbConn)
  End Function

  ''' <summary>Execute, with vPar as the parameters @p0, @p1 ... of strSQL.</summary>
  Private Function EseguiSQL(ByVal strSQL As String, ByVal nDbTipo As CLE__APP.DBTIPO, ByVal dbConn As DbConnection, ByVal ParamArray vPar() As Object) As Integer
    Try
      Return Esegui(dbConn, nDbTipo, Function(conn)
                                       Using cmd As NpgsqlCommand = Comando(strSQL, conn, vPar)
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
        For Each dr As DataRow In LeggiTabella("SELECT column_name FROM information_schema.columns WHERE table_schema = current_schema() AND table_name = @p0 ORDER BY ordinal_position", CLE__APP.DBTIPO.DBAZIENDA, Nothing, strTabella.ToLower).Rows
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

  ''' <summary>The company's filter when the table has codditt (strDitta goes into lPar as its parameter), else "".</summary>
  Private Function FiltroDitta(ByVal strTabella As String, ByVal strDitta As String, ByVal lPar As List(Of Object)) As String
    If Not ColonneTabella(strTabella).Contains("codditt") Then Return ""
    lPar.Add(strDitta)
    Return "codditt = @p" & (lPar.Count - 1)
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
    Dim lPar As New List(Of Object) From {If(strTipo = "N", CObj(CLN__STD.NTSCDec(strCodice)), CLN__STD.NTSCStr(strCodice))}
    Dim lWhere As New List(Of String) From {strChiave & " = @p0"}
    Dim strDitta1 As String = FiltroDitta(strTabella, strDitta, lPar)
    If strDitta1 <> "" Then lWhere.Add(strDitta1)
    If strTabella.ToUpper = "DESTDIV" Then lWhere.Add("dd_conto = @p" & lPar.Count) : lPar.Add(CLN__STD.NTSCInt(strPar1))
    dtt = LeggiTabella("SELECT * FROM " & strTabella.ToLower & " WHERE " & String.Join(" AND ", lWhere), CLE__APP.DBTIPO.DBAZIENDA, Nothing, lPar.ToArray)
    dtt.TableName = strTabella.ToUpper
    If dtt.Rows.Count = 0 Then Return False
    If dtt.Columns.Contains(strColDescr) Then strDescr = CLN__STD.NTSCStr(dtt.Rows(0)(strColDescr))
    Return True
  End Function

  ''' <summary>
  ''' Reads strTabella's rows of the company that meet strWhere, in strOrder, into a new table of
  ''' ds named after it (ds is created when Nothing). False when the read failed. vPar: the
  ''' parameters @p0, @p1 ... of strWhere.
  ''' </summary>
  Public Function LeggiTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef ds As DataSet, ByVal bFlag As Boolean,
                                       Optional ByVal strWhere As String = "", Optional ByVal strOrder As String = "",
                                       Optional ByVal dbConn As DbConnection = Nothing, Optional ByVal vPar() As Object = Nothing) As Boolean
    Try
      If ds Is Nothing Then ds = New DataSet
      Dim lWhere As New List(Of String)
      Dim lPar As New List(Of Object)(If(vPar, New Object() {}))
      Dim strDitta1 As String = FiltroDitta(strTabella, strDitta, lPar)
      If strDitta1 <> "" Then lWhere.Add(strDitta1)
      If strWhere.Trim <> "" Then lWhere.Add("(" & strWhere & ")")
      Dim strSQL As String = "SELECT * FROM " & strTabella.ToLower
      If lWhere.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", lWhere)
      If strOrder.Trim <> "" Then strSQL &= " ORDER BY " & strOrder
      Dim dtt As DataTable = LeggiTabella(strSQL, CLE__APP.DBTIPO.DBAZIENDA, dbConn, lPar.ToArray)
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
    Dim dttDef As DataTable = LeggiTabella("SELECT column_name, column_default FROM information_schema.columns WHERE table_schema = current_schema() AND table_name = @p0 AND column_default IS NOT NULL", CLE__APP.DBTIPO.DBAZIENDA, Nothing, strTabella.ToLower)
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
  Private Const WHERE_NUMA As String = "codditt = @p0 AND tb_numtipo = CAST(@p1 AS char(1)) AND tb_numserie = CAST(@p2 AS char(1)) AND tb_numanno = @p3"

  ''' <summary>The next number of a numbering (type, series, year), without taking it.</summary>
  Public Function LegNuma(ByVal strDitta As String, ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal bFlag As Boolean) As Integer
    Dim dtt As DataTable = LeggiTabella("SELECT tb_numprog FROM tabnuma WHERE " & WHERE_NUMA, CLE__APP.DBTIPO.DBAZIENDA, Nothing, strDitta, strTipo, strSerie, nAnno)
    If dtt.Rows.Count = 0 Then Return 1
    Return CLN__STD.NTSCInt(dtt.Rows(0)(0)) + 1
  End Function

  ''' <summary>Takes number nNumero (the next one when 0) of a numbering and returns it; 0 on failure.</summary>
  Public Function AggNuma(ByVal strDitta As String, ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal nNumero As Integer,
                          ByVal bFlag1 As Boolean, ByVal bFlag2 As Boolean, ByRef strMaxNum As String, ByVal dbConn As DbConnection) As Integer
    If nNumero <= 0 Then nNumero = LegNuma(strDitta, strTipo, strSerie, nAnno, True)
    Dim vNuma() As Object = {strDitta, strTipo, strSerie, nAnno, nNumero}
    Dim n As Integer = EseguiSQL("UPDATE tabnuma SET tb_numprog = @p4 WHERE " & WHERE_NUMA & " AND tb_numprog < @p4", CLE__APP.DBTIPO.DBAZIENDA, dbConn, vNuma)
    If n = 0 AndAlso LeggiTabella("SELECT 1 FROM tabnuma WHERE " & WHERE_NUMA, CLE__APP.DBTIPO.DBAZIENDA, Nothing, vNuma).Rows.Count = 0 Then
      n = EseguiSQL("INSERT INTO tabnuma (codditt, tb_numtipo, tb_numserie, tb_numanno, tb_numprog) VALUES (@p0, @p1, @p2, @p3, @p4)", CLE__APP.DBTIPO.DBAZIENDA, dbConn, vNuma)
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
    Dim dtt As DataTable = cld.LeggiTabella("SELECT se_valore FROM settings WHERE codditt = @p0 AND se_programma = @p1 AND se_sezione = @p2 AND se_sottosez = @p3 AND se_nome = @p4 AND se_tipodoc IN (CAST(@p5 AS char(1)), ' ') ORDER BY se_tipodoc DESC",
                                            CLE__APP.DBTIPO.DBAZIENDA, Nothing, strDitta, strProgramma, strSezione, strSottosezione, strNome, If(strTipoDoc, " "))
    If dtt.Rows.Count = 0 Then Return strValoreMancante
    Return CLN__STD.NTSCStr(dtt.Rows(0)(0))
  End Function

  Public Shared Sub ScriviSetting(ByVal oApp As CLE__APP, ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String,
                                  ByVal strNome As String, ByVal strTipoDoc As String, ByVal strValore As String)
    Dim cld As New CLDVEBOLL
    cld.Init(oApp)
    Dim vSetting() As Object = {strDitta, strProgramma, strSezione, strSottosezione, strNome, If(strTipoDoc, " "), strValore}
    cld.EseguiSQL("DELETE FROM settings WHERE codditt = @p0 AND se_programma = @p1 AND se_sezione = @p2 AND se_sottosez = @p3 AND se_nome = @p4 AND se_tipodoc = CAST(@p5 AS char(1))", CLE__APP.DBTIPO.DBAZIENDA, Nothing, vSetting)
    cld.EseguiSQL("INSERT INTO settings (codditt, se_programma, se_sezione, se_sottosez, se_nome, se_tipodoc, se_valore) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", CLE__APP.DBTIPO.DBAZIENDA, Nothing, vSetting)
  End Sub

  Public Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String,
                                    ByVal strNome As String, ByVal strDefault As String, ByVal strTipoDoc As String, ByVal strValoreMancante As String) As String
    Return LeggiSetting(oApp, strDitta, strProgramma, strSezione, strSottosezione, strNome, strTipoDoc, strValoreMancante)
  End Function
#End Region

#Region "Documento"
  ''' <summary>The filter of a document: company, type, year, series and number are the parameters @p0 to @p4.</summary>
  Private Shared Function WhereDoc(ByVal strPrefisso As String) As String
    Return String.Format("codditt = @p0 AND {0}tipork = CAST(@p1 AS char(1)) AND {0}anno = @p2 AND {0}serie = CAST(@p3 AS char(1)) AND {0}numdoc = @p4", strPrefisso)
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
    Dim vDoc() As Object = {strDitta, strTipoDoc, nAnno, strSerie, lNumdoc}
    Dim dttTestmag As DataTable = LeggiTabella("SELECT testmag.*, an_descr1 AS xx_conto, dd_nomdest AS xx_coddest FROM testmag LEFT JOIN anagra ON anagra.codditt = testmag.codditt AND an_conto = tm_conto" &
                  " LEFT JOIN destdiv ON destdiv.codditt = testmag.codditt AND dd_conto = tm_conto AND dd_coddest = tm_coddest WHERE " & If(bNew, "1 = 0", "testmag." & WhereDoc("tm_")), CLE__APP.DBTIPO.DBAZIENDA, Nothing, vDoc)
    Dim dttMovmag As DataTable = LeggiTabella("SELECT * FROM movmag WHERE " & If(bNew, "1 = 0", WhereDoc("mm_") & " ORDER BY mm_riga"), CLE__APP.DBTIPO.DBAZIENDA, Nothing, vDoc)
    dttTestmag.TableName = "TESTMAG"
    dttMovmag.TableName = "MOVMAG"
    ds.Tables.AddRange({dttTestmag, dttMovmag})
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
      Dim vDoc() As Object = {CLN__STD.NTSCStr(.Item("codditt")), CLN__STD.NTSCStr(.Item("et_tipork")), CLN__STD.NTSCInt(.Item("et_anno")), CLN__STD.NTSCStr(.Item("et_serie")), CLN__STD.NTSCInt(.Item("et_numdoc"))}
      If EseguiSQL("DELETE FROM keymag WHERE " & WhereDoc("km_"), CLE__APP.DBTIPO.DBAZIENDA, dbConn, vDoc) = -1 Then Return False
      If EseguiSQL("DELETE FROM movmag WHERE " & WhereDoc("mm_"), CLE__APP.DBTIPO.DBAZIENDA, dbConn, vDoc) = -1 Then Return False
      If EseguiSQL("DELETE FROM testmag WHERE " & WhereDoc("tm_"), CLE__APP.DBTIPO.DBAZIENDA, dbConn, vDoc) = -1 Then Return False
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
      Dim strSQL As String = "INSERT INTO keymag (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga, km_magaz, km_codart, km_conto, km_causale, km_aammgg) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)"
      If EseguiSQL(strSQL, CLE__APP.DBTIPO.DBAZIENDA, dbConn, strDitta, strTipork, nAnno, strSerie, lNumdoc, CLN__STD.NTSCInt(dr("ec_riga")), CLN__STD.NTSCInt(dr("ec_magaz")),
                   CLN__STD.NTSCStr(dr("ec_codart")), CLN__STD.NTSCInt(dr.Table.DataSet.Tables("TESTA").Rows(0)("et_conto")), CLN__STD.NTSCInt(dr("ec_causale")), CLN__STD.NTSCDate(strDatdoc)) = -1 Then Return False
    Next
    Return True
  End Function

  ''' <summary>Inserts the rows of a TESTA/CORPO table into testmag/movmag, et_/ec_ named tm_/mm_.</summary>
  Private Function ScriviTabella(ByVal dtt As DataTable, ByVal strTabellaDb As String, ByVal strPrefEnt As String, ByVal strPrefDb As String, ByVal dbConn As DbConnection) As Boolean
    Dim lColDb As List(Of String) = ColonneTabella(strTabellaDb)
    For Each dr As DataRow In dtt.Rows
      If dr.RowState = DataRowState.Deleted Then Continue For
      Dim lCol As New List(Of String), lVal As New List(Of String), lPar As New List(Of Object)
      For Each col As DataColumn In dtt.Columns
        Dim strColDb As String = col.ColumnName.ToLower
        If strColDb.StartsWith(strPrefEnt) Then strColDb = strPrefDb & strColDb.Substring(strPrefEnt.Length)
        If Not lColDb.Contains(strColDb) OrElse IsDBNull(dr(col)) Then Continue For
        lCol.Add(strColDb)
        lVal.Add("@p" & lPar.Count)
        Select Case Type.GetTypeCode(col.DataType)
          Case TypeCode.String, TypeCode.DateTime, TypeCode.Boolean : lPar.Add(dr(col))
          Case Else : lPar.Add(CLN__STD.NTSCDec(dr(col)))
        End Select
      Next
      If EseguiSQL("INSERT INTO " & strTabellaDb & " (" & String.Join(", ", lCol) & ") VALUES (" & String.Join(", ", lVal) & ")", CLE__APP.DBTIPO.DBAZIENDA, dbConn, lPar.ToArray) = -1 Then Return False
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
