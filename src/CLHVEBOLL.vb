' Extends the base document class with extra data kept in the side tables testhhdaa, movhhvuo and
' MOVHHPROMO, plus several lookup helpers. ApriDocumento opens a document through the base class,
' then adds xx_ columns to MOVMAG and TESTMAG and fills them from code lookups and from the
' matching testhhdaa row. SalvaDocumentoBeforeChiudiTrans later writes those xx_ values back as a
' new testhhdaa row and inserts movhhvuo movements from the TESTAC row. SalvaDocumentoBeforeDelete
' and DeleteDoc remove the side rows on the dbConn the caller passes in. The public PDB_ flags and
' the mvv_* fields are set by the caller before these hooks run: one flag suppresses the
' side-table writes, the other turns on a text log, and the mvv_* fields supply an invoicing
' reference for movhhvuo rows.
Imports System.Data.Common

Public Class CLHVEBOLL
    Inherits CLDVEBOLL
    ''' <summary>
    ''' Number of numbered slots read from the TESTAC row: tm_hhvuoto1 to tm_hhvuoto60, each with
    ''' its tm_hhconsvuotoN, tm_hhresovuotoN and tm_hhprzvuotoN columns. Raising it needs those
    ''' columns to exist, because a missing column name makes the row indexer throw.
    ''' </summary>
    Const MAX_VUOTI As Integer = 60

    ''' <summary>
    ''' When True, statements run by this class are appended with their result to LogVuoti.txt
    ''' through ScriviLogVuoti. This covers the movhhvuo deletes, inserts and reference updates and
    ''' the query in PDB_LetturaVuotiDocumentoPrecedente, but not the salhhvuo or plain document
    ''' reads.
    ''' </summary>
    Public PDB_LogControlloVuoti As Boolean = False
    ''' <summary>
    ''' When True, SalvaDocumentoBeforeDelete, SalvaDocumentoBeforeChiudiTrans and DeleteDoc skip
    ''' their own movhhvuo, testhhdaa and MOVHHPROMO work, so only the base-class behaviour runs.
    ''' Nothing in this class resets the flag, so the caller has to clear it again.
    ''' </summary>
    Public PDB_ChiamatoDaRicalcolaDoc As Boolean = False

    ''' <summary>
    ''' Invoicing reference that SalvaDocumentoBeforeChiudiTrans copies onto new movhhvuo rows when
    ''' the document type or the tabtpbf setting rules out pointing at the document itself. A blank
    ''' mvv_tiporkfat means the other three fields are ignored and an empty reference is written.
    ''' </summary>
    Public mvv_tiporkfat As String
    Public mvv_annfat As Integer
    Public mvv_alffat As String
    Public mvv_numfat As Integer

    ''' <summary>
    ''' Stores strNumeroARC and today's date on the testhhdaa row keyed by company, type, year,
    ''' series and number. Only a -1 from Execute turns the result to False; any other count,
    ''' including 0 when no row matched, leaves it True.
    ''' </summary>
    Public Overridable Function SalvaRifARC(ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, _
                                  ByVal strSerie As String, ByVal lNumdoc As Integer, ByVal strNumeroARC As String) As Boolean
        ' The result starts as True, so a normal run of the UPDATE returns True without another
        ' assignment.
        SalvaRifARC = True

        Try
            Dim sSQL As String

            'salva il rif. al documento ARC collegato
            sSQL = String.Format("UPDATE testhhdaa SET tm_hhnumeroarc = {5}, tm_hhdataemissione = {6} WHERE codditt = {0} AND tm_hhtipork = {1} AND tm_hhanno = {2} AND tm_hhserie = {3} AND tm_hhnumdoc =  {4}", _
                                 CStrSQL(strDitta), _
                                 CStrSQL(strTipoDoc), _
                                 nAnno, _
                                 CStrSQL(strSerie), _
                                 lNumdoc, _
                                 CStrSQL(strNumeroARC), _
                                 CDataSQL(DateTime.Today))
            Dim i As Integer = Execute(sSQL)
            If i = -1 Then SalvaRifARC = False

        Catch exc As Exception
            ' Exceptions go through GestErr and are rethrown wrapped in NTSException rather than
            ' returned as False, so callers must catch.
            Throw (New NTSException(GestErr(exc, Me)))
        End Try

    End Function

    ''' <summary>
    ''' Decorates the DataSet only when the base open returned True; on False the DataSet is
    ''' returned as the base left it. The xx_ columns added here are read back by name in
    ''' SalvaDocumentoBeforeChiudiTrans, so renaming one here means renaming it there too.
    ''' </summary>
    Public Overrides Function ApriDocumento(ByVal strDitta As String, ByVal bNew As Boolean, ByVal strTipoDoc As String, ByVal nAnno As Integer, _
                                  ByVal strSerie As String, ByVal lNumdoc As Integer, ByRef ds As DataSet, _
                                       ByVal bModTCO As Boolean, ByVal bModPM As Boolean, ByVal nOrdrig As Integer) As Boolean
        'Returned value:
        'True: Opening OK
        'False: Error: Opening aborted

        Dim bRes As Boolean
        bRes = MyBase.ApriDocumento(strDitta, bNew, strTipoDoc, nAnno, strSerie, lNumdoc, ds, bModTCO, bModPM, nOrdrig)

        If bRes = True Then
            ' Every step below assumes the base open has created the MOVMAG and TESTMAG tables; if
            ' either is missing, the lookup by name fails and ends in the catch.
            Try
                'Aggiunta della colonna calcolo tpbf in Movmag.
                'In quella colonna verrà messo un check che verrà utilizzato in Classi separate per il calcolo tpbf
                'e per avviare il programma in un modo o in un altro.
                Dim colMovmag As DataColumnCollection = ds.Tables("MOVMAG").Columns
                ' Columns.Add throws on a duplicate name. A DataSet that has already been through
                ' this method therefore fails here on a second call and ends in the catch.
                colMovmag.Add(New DataColumn("xx_hhcalcolotpbf", GetType(String)))
                'li mancava mezzo campo ...
                colMovmag.Add(New DataColumn("backcolor_ec_riga", GetType(Int32)))
                'Per aggiornare tabella fiduciari
                colMovmag.Add(New DataColumn("xx_hhrigaconfezionenuova", GetType(Int32)))
                colMovmag.Add(New DataColumn("xx_hhrigaconfezioneoriginale", GetType(Int32)))
                ' Only the local reference is cleared; the columns stay on the table.
                colMovmag = Nothing

                'RIEMPIMENTO DEL CAMPO AGGIUNTO
                For Each dr As DataRow In ds.Tables("MOVMAG").Rows
                    ' Only the two confezione columns get a starting 0. xx_hhcalcolotpbf and
                    ' backcolor_ec_riga stay DBNull until other code sets them.
                    With dr
                        'Per aggiornare tabella fiduciari
                        .Item("xx_hhrigaconfezionenuova") = 0
                        .Item("xx_hhrigaconfezioneoriginale") = 0

                    End With
                Next
                '*******************************************************

                Dim colTestmag As DataColumnCollection = ds.Tables("TESTMAG").Columns
                ' Description columns, filled further down from code lookups on tm_codhhtd,
                ' tm_codhhod and tm_hhcontocommit.
                colTestmag.Add(New DataColumn("xx_codhhtd", GetType(String)))
                colTestmag.Add(New DataColumn("xx_codhhod", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhcontocommit", GetType(String)))
                colTestmag = Nothing

                colTestmag = ds.Tables("TESTMAG").Columns
                ' Each of these columns pairs with the tm_hh column of the same suffix in
                ' testhhdaa. It is copied from that column below and written back to it by the
                ' INSERT in SalvaDocumentoBeforeChiudiTrans.
                colTestmag.Add(New DataColumn("xx_hhalffat", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhnumfat", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdatacalce", GetType(DateTime)))
                colTestmag.Add(New DataColumn("xx_hhdatfat", GetType(DateTime)))
                colTestmag.Add(New DataColumn("xx_hhcons1", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhcons2", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhcons3", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdurata", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhfirma", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhcittasped", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhaltridati", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhnumeroarc", GetType(String)))

                colTestmag.Add(New DataColumn("xx_hhumtrasporto", GetType(String)))
                ' Int16 columns convert the stored value on assignment, so a testhhdaa value
                ' outside the Int16 range throws during the copy and ends in the catch.
                colTestmag.Add(New DataColumn("xx_hhduratatrasporto", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhresponsabile", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhtrasportomod", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhtrasportopiva", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportodenominazione", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportoindirizzo", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportoncivico", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportocap", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportocitta", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportolingua", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtipologiaspeditore", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhtrasportounita", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhtrasportotarga", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdatachiusura", GetType(DateTime)))
                colTestmag.Add(New DataColumn("xx_hhesitospedizione", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhtrasportoinfo", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtrasportoinfolingua", GetType(String)))

                colTestmag.Add(New DataColumn("xx_hhdataemissione", GetType(DateTime)))
                colTestmag.Add(New DataColumn("xx_hhaccisa", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhaccisa2", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdestdenominazione", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdestindirizzo", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdestnumcivico", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdestcap", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdestcitta", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdestlingua", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodestdenominazione", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodestindirizzo", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodestnumcivico", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodestcap", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodestcitta", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodestlingua", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhstatoaccisa", GetType(String)))


                ' xx_hhdesstatoaccisa, xx_hhdesdeststato and xx_hhdesluogodeststato have no
                ' testhhdaa counterpart. They hold descriptions resolved from TABSTAT after the
                ' copy and are not written back by the save.
                colTestmag.Add(New DataColumn("xx_hhdesstatoaccisa", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhtipodestinazione", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhtipomessaggio", GetType(Int16)))
                colTestmag.Add(New DataColumn("xx_hhcertificatoesenzione", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhufficiodestinazione", GetType(String)))

                colTestmag.Add(New DataColumn("xx_hhdeststato", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdesdeststato", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhluogodeststato", GetType(String)))
                colTestmag.Add(New DataColumn("xx_hhdesluogodeststato", GetType(String)))

                colTestmag = Nothing

                ' Reused as the out parameter of every ValCodiceDb call. It is reset to an empty
                ' string before each call, so a lookup that fills nothing cannot leave the
                ' previous row's description behind.
                Dim strCampo As String = ""

                ' Each TESTMAG row is handled on its own: its codes are turned into descriptions,
                ' then its testhhdaa row is looked up and either copied or replaced by defaults,
                ' and finally the three TABSTAT descriptions are set.
                For Each dr As DataRow In ds.Tables("TESTMAG").Rows
                    Dim strSQL As String
                    Dim dttTemp As DataTable

                    With dr
                        ' The column gets an empty string first, so it holds "" rather than DBNull
                        ' whenever the code is absent or not found.
                        dr.Item("xx_codhhtd") = ""

                        'Con tipo dx nullabile non serve questa condizione
                        If NTSCInt(dr.Item("tm_codhhtd")) > 0 Then
                            strCampo = ""
                            ' strCampo is copied into the column only when ValCodiceDb returns
                            ' True; on False the column keeps the empty string set above.
                            If Me.ValCodiceDb(dr.Item("tm_codhhtd").ToString, strDitta, "TABHHTD", "N", strCampo, Nothing) Then
                                dr.Item("xx_codhhtd") = strCampo
                            End If
                        End If

                        dr.Item("xx_codhhod") = ""
                        If NTSCStr(dr.Item("tm_codhhod")) <> "" Then
                            strCampo = ""
                            If Me.ValCodiceDb(dr.Item("tm_codhhod").ToString, strDitta, "TABHHOD", "N", strCampo, Nothing) Then
                                dr.Item("xx_codhhod") = strCampo
                            End If
                        End If

                        dr.Item("xx_hhcontocommit") = ""
                        If NTSCInt(dr.Item("tm_hhcontocommit")) > 0 Then
                            strCampo = ""
                            ' The account code is checked against ANAGRA with the same pattern as
                            ' the two tables above.
                            If Me.ValCodiceDb(dr.Item("tm_hhcontocommit").ToString, strDitta, "ANAGRA", "N", strCampo, Nothing) Then
                                dr.Item("xx_hhcontocommit") = strCampo
                            End If
                        End If

                    End With

                    'Campi relativi alla fatturazione
                    strSQL = "SELECT TESTHHDAA.* FROM TESTHHDAA  WHERE codditt = " + CStrSQL(dr("codditt")) + _
                                                              " AND tm_hhtipork = " + CStrSQL(dr.Item("tm_tipork")) + _
                                                              " AND tm_hhanno = " + NTSCInt(dr.Item("tm_anno")).ToString + _
                                                              " AND tm_hhserie = " + CStrSQL(dr.Item("tm_serie"))
                    'Se nnumdoc = -1 la fattura non è fatta sicuramente default eur
                    If bNew Then
                        ' A new document is matched on tm_hhnumdoc = -1, together with its
                        ' company, type, year and series. An existing document is matched on its
                        ' own tm_numdoc.
                        strSQL += " AND tm_hhnumdoc = -1"
                    Else
                        strSQL += " AND tm_hhnumdoc = " + NTSCInt(dr.Item("tm_numdoc")).ToString
                    End If

                    'dovrebbe aprirmelo
                    dttTemp = OpenRecordset(strSQL)

                    'il trigger in testhhdaa mi regola nhhda, hhdataccale, hhnumeroarc,  e tutto è automatico con  aggiorna movmag
                    If dttTemp.Rows.Count = 1 Then
                        ' The copy happens only when exactly one testhhdaa row matches; no match
                        ' and several matches both fall to the defaults branch below.
                        With dr
                            ' Values are assigned as they come from the query, so a DBNull in
                            ' testhhdaa stays DBNull in the xx_ column. The save path later passes
                            ' each value through NTSCStr, NTSCInt or NTSCDate.
                            .Item("xx_hhalffat") = dttTemp.Rows(0).Item("tm_hhalffat")
                            .Item("xx_hhnumfat") = dttTemp.Rows(0).Item("tm_hhnumfat")
                            .Item("xx_hhdatacalce") = dttTemp.Rows(0).Item("tm_hhdatacalce")
                            .Item("xx_hhdatfat") = dttTemp.Rows(0).Item("tm_hhdatfat")
                            .Item("xx_hhcons1") = dttTemp.Rows(0).Item("tm_hhcons1")
                            .Item("xx_hhcons2") = dttTemp.Rows(0).Item("tm_hhcons2")
                            .Item("xx_hhcons3") = dttTemp.Rows(0).Item("tm_hhcons3")
                            .Item("xx_hhdurata") = dttTemp.Rows(0).Item("tm_hhdurata")
                            .Item("xx_hhfirma") = dttTemp.Rows(0).Item("tm_hhfirma")
                            .Item("xx_hhcittasped") = dttTemp.Rows(0).Item("tm_hhcittasped")
                            .Item("xx_hhaltridati") = dttTemp.Rows(0).Item("tm_hhaltridati")
                            .Item("xx_hhnumeroarc") = dttTemp.Rows(0).Item("tm_hhnumeroarc")

                            'info ddt
                            .Item("xx_hhumtrasporto") = dttTemp.Rows(0).Item("tm_hhumtrasporto")
                            .Item("xx_hhduratatrasporto") = dttTemp.Rows(0).Item("tm_hhduratatrasporto")
                            .Item("xx_hhresponsabile") = dttTemp.Rows(0).Item("tm_hhresponsabile")
                            .Item("xx_hhtrasportomod") = dttTemp.Rows(0).Item("tm_hhtrasportomod")
                            .Item("xx_hhtrasportopiva") = dttTemp.Rows(0).Item("tm_hhtrasportopiva")
                            .Item("xx_hhtrasportodenominazione") = dttTemp.Rows(0).Item("tm_hhtrasportodenominazione")

                            .Item("xx_hhtrasportoindirizzo") = dttTemp.Rows(0).Item("tm_hhtrasportoindirizzo")
                            .Item("xx_hhtrasportoncivico") = dttTemp.Rows(0).Item("tm_hhtrasportoncivico")

                            .Item("xx_hhtrasportocap") = dttTemp.Rows(0).Item("tm_hhtrasportocap")
                            .Item("xx_hhtrasportocitta") = dttTemp.Rows(0).Item("tm_hhtrasportocitta")
                            .Item("xx_hhtrasportolingua") = dttTemp.Rows(0).Item("tm_hhtrasportolingua")
                            .Item("xx_hhtipologiaspeditore") = dttTemp.Rows(0).Item("tm_hhtipologiaspeditore")
                            .Item("xx_hhtrasportounita") = dttTemp.Rows(0).Item("tm_hhtrasportounita")
                            .Item("xx_hhtrasportotarga") = dttTemp.Rows(0).Item("tm_hhtrasportotarga")
                            .Item("xx_hhdatachiusura") = dttTemp.Rows(0).Item("tm_hhdatachiusura")
                            .Item("xx_hhesitospedizione") = dttTemp.Rows(0).Item("tm_hhesitospedizione")
                            .Item("xx_hhtrasportoinfo") = dttTemp.Rows(0).Item("tm_hhtrasportoinfo")
                            .Item("xx_hhtrasportoinfolingua") = dttTemp.Rows(0).Item("tm_hhtrasportoinfolingua")


                            .Item("xx_hhdataemissione") = dttTemp.Rows(0).Item("tm_hhdataemissione")
                            .Item("xx_hhaccisa") = dttTemp.Rows(0).Item("tm_hhaccisa")
                            .Item("xx_hhaccisa2") = dttTemp.Rows(0).Item("tm_hhaccisa2")
                            .Item("xx_hhdestdenominazione") = dttTemp.Rows(0).Item("tm_hhdestdenominazione")
                            .Item("xx_hhdestindirizzo") = dttTemp.Rows(0).Item("tm_hhdestindirizzo")
                            .Item("xx_hhdestnumcivico") = dttTemp.Rows(0).Item("tm_hhdestnumcivico")
                            .Item("xx_hhdestcap") = dttTemp.Rows(0).Item("tm_hhdestcap")
                            .Item("xx_hhdestcitta") = dttTemp.Rows(0).Item("tm_hhdestcitta")
                            .Item("xx_hhdestlingua") = dttTemp.Rows(0).Item("tm_hhdestlingua")

                            .Item("xx_hhluogodestdenominazione") = dttTemp.Rows(0).Item("tm_hhluogodestdenominazione")
                            .Item("xx_hhluogodestindirizzo") = dttTemp.Rows(0).Item("tm_hhluogodestindirizzo")
                            .Item("xx_hhluogodestnumcivico") = dttTemp.Rows(0).Item("tm_hhluogodestnumcivico")
                            .Item("xx_hhluogodestcap") = dttTemp.Rows(0).Item("tm_hhluogodestcap")
                            .Item("xx_hhluogodestcitta") = dttTemp.Rows(0).Item("tm_hhluogodestcitta")
                            .Item("xx_hhluogodestlingua") = dttTemp.Rows(0).Item("tm_hhluogodestlingua")
                            .Item("xx_hhstatoaccisa") = dttTemp.Rows(0).Item("tm_hhstatoaccisa")
                            .Item("xx_hhtipodestinazione") = dttTemp.Rows(0).Item("tm_hhtipodestinazione")
                            .Item("xx_hhtipomessaggio") = dttTemp.Rows(0).Item("tm_hhtipomessaggio")
                            .Item("xx_hhcertificatoesenzione") = dttTemp.Rows(0).Item("tm_hhcertificatoesenzione")
                            .Item("xx_hhufficiodestinazione") = dttTemp.Rows(0).Item("tm_hhufficiodestinazione")

                            .Item("xx_hhdeststato") = dttTemp.Rows(0).Item("tm_hhdeststato")
                            .Item("xx_hhluogodeststato") = dttTemp.Rows(0).Item("tm_hhluogodeststato")

                        End With
                    Else
                        ' Defaults for a document without exactly one testhhdaa row. xx_hhdatfat,
                        ' xx_hhdatachiusura and xx_hhdataemissione are not set here and stay
                        ' DBNull. xx_hhdatacalce gets the fixed date parsed by NTSCDate.
                        With dr
                            .Item("xx_hhalffat") = " "
                            ' Some text columns default to a single space and others to an empty
                            ' string. Any code that tests them for blank must trim, as the TABSTAT
                            ' checks below do.
                            .Item("xx_hhnumfat") = ""
                            .Item("xx_hhdatacalce") = NTSCDate("01/01/1900")
                            .Item("xx_hhcons1") = " "
                            .Item("xx_hhcons2") = " "
                            .Item("xx_hhcons3") = " "
                            .Item("xx_hhdurata") = " "
                            .Item("xx_hhfirma") = " "
                            .Item("xx_hhcittasped") = " "
                            .Item("xx_hhaltridati") = " "
                            .Item("xx_hhnumeroarc") = ""

                            'info ddt
                            .Item("xx_hhumtrasporto") = "D"  'porto franco invece destino...se fossero nulli
                            ' These numeric defaults, together with "D" for xx_hhumtrasporto and 3
                            ' for xx_hhtrasportomod, are written to testhhdaa unchanged on save
                            ' unless the user edits them.
                            .Item("xx_hhduratatrasporto") = 0
                            .Item("xx_hhresponsabile") = 0
                            .Item("xx_hhtrasportomod") = 3
                            .Item("xx_hhtrasportopiva") = ""
                            .Item("xx_hhtrasportodenominazione") = ""
                            .Item("xx_hhtrasportoindirizzo") = ""
                            .Item("xx_hhtrasportoncivico") = ""

                            .Item("xx_hhtrasportocap") = ""
                            .Item("xx_hhtrasportocitta") = ""
                            .Item("xx_hhtrasportolingua") = ""
                            .Item("xx_hhtipologiaspeditore") = 0
                            .Item("xx_hhtrasportounita") = 0
                            .Item("xx_hhtrasportotarga") = ""
                            .Item("xx_hhesitospedizione") = 0
                            .Item("xx_hhtrasportoinfo") = ""
                            .Item("xx_hhtrasportoinfolingua") = ""

                            .Item("xx_hhaccisa") = ""
                            .Item("xx_hhaccisa2") = ""
                            .Item("xx_hhdestdenominazione") = ""
                            .Item("xx_hhdestindirizzo") = ""
                            .Item("xx_hhdestnumcivico") = ""
                            .Item("xx_hhdestcap") = ""
                            .Item("xx_hhdestcitta") = ""
                            .Item("xx_hhdestlingua") = ""

                            .Item("xx_hhluogodestdenominazione") = ""
                            .Item("xx_hhluogodestindirizzo") = ""
                            .Item("xx_hhluogodestnumcivico") = ""
                            .Item("xx_hhluogodestcap") = ""
                            .Item("xx_hhluogodestcitta") = ""
                            .Item("xx_hhluogodestlingua") = ""
                            .Item("xx_hhstatoaccisa") = ""

                            .Item("xx_hhtipodestinazione") = 0
                            .Item("xx_hhtipomessaggio") = 0
                            .Item("xx_hhcertificatoesenzione") = ""
                            .Item("xx_hhufficiodestinazione") = ""
                            .Item("xx_hhdeststato") = ""
                            .Item("xx_hhluogodeststato") = ""
                        End With
                    End If

                    'gestione campi descrizione
                    If NTSCStr(dr.Item("xx_hhstatoaccisa")).Trim <> "" Then
                        strCampo = ""
                        Me.ValCodiceDb(NTSCStr(dr.Item("xx_hhstatoaccisa")), strDitta, "TABSTAT", "S", strCampo, Nothing)
                        dr.Item("xx_hhdesstatoaccisa") = strCampo
                    Else
                        dr.Item("xx_hhdesstatoaccisa") = ""
                    End If

                    ' Same lookup for the destination state. It fills xx_hhdesdeststato, which is
                    ' not among the columns copied from testhhdaa.
                    If NTSCStr(dr.Item("xx_hhdeststato")).Trim <> "" Then
                        strCampo = ""
                        Me.ValCodiceDb(NTSCStr(dr.Item("xx_hhdeststato")), strDitta, "TABSTAT", "S", strCampo, Nothing)
                        dr.Item("xx_hhdesdeststato") = strCampo
                    Else
                        dr.Item("xx_hhdesdeststato") = ""
                    End If

                    ' Same lookup for the place-of-destination state, filling
                    ' xx_hhdesluogodeststato.
                    If NTSCStr(dr.Item("xx_hhluogodeststato")).Trim <> "" Then
                        strCampo = ""
                        Me.ValCodiceDb(NTSCStr(dr.Item("xx_hhluogodeststato")), strDitta, "TABSTAT", "S", strCampo, Nothing)
                        dr.Item("xx_hhdesluogodeststato") = strCampo
                    Else
                        dr.Item("xx_hhdesluogodeststato") = ""
                    End If


                Next

            Catch exc As Exception
                ' Any failure while decorating is rethrown as NTSException, including a duplicate
                ' column, a missing table or a bad conversion. A failed base open never reaches
                ' this block and simply returns False.
                Throw (New NTSException(GestErr(exc, Me)))
            End Try
        End If

        Return bRes
    End Function

    ''' <summary>
    ''' Reads one balance per salhhvuo row for the account. Saldo is (sv_consegnati_sto -
    ''' sv_resi_sto) + (sv_consegnati - sv_resi); for example 10 - 2 plus 5 - 1 gives 12. There is
    ''' no grouping, so an article with several rows appears several times. Under SQL arithmetic, a
    ''' NULL in any of the four columns gives a NULL Saldo for that row.
    ''' </summary>
    Public Overridable Function PDB_LetturaSaldiVuoti(ByVal strDitta As String, ByVal nContoCliente As Integer, ByRef dttVuoti As DataTable) As Boolean
        'Mirato a considerare solamente i depositi in cui ho diritto a emettere documenti.
        PDB_LetturaSaldiVuoti = False

        Try
            Dim strSQL As String
            strSQL = String.Format("SELECT sv_codart, ((sv_consegnati_sto - sv_resi_sto) + (sv_consegnati - sv_resi)) AS Saldo FROM salhhvuo WHERE codditt = {0} AND sv_conto = {1}", CStrSQL(strDitta), nContoCliente)
            dttVuoti = OpenRecordset(strSQL)

            ' True only means the query ran; an empty dttVuoti still returns True.
            PDB_LetturaSaldiVuoti = True
        Catch exc As Exception
            Throw (New NTSException(GestErr(exc, Me)))
        End Try
    End Function

    ''' <summary>
    ''' Loads the movhhvuo rows of one document by company, type, year, series and number. For rows
    ''' written by this class, mvv_tipo is "C" or "R". An empty table still returns True. Errors are
    ''' rethrown.
    ''' </summary>
    Public Overridable Function PDB_LetturaVuotiDocumento(ByVal strDitta As String, ByVal sTipo As String, ByVal nAnno As Integer, _
                                                          ByVal sSerie As String, ByVal nNumero As Integer, ByRef dttVuoti As DataTable) As Boolean
        PDB_LetturaVuotiDocumento = False
        Try
            Dim strSQL As String
            strSQL = "SELECT mvv_tipo, mvv_codart, mvv_quant, mvv_prezzo, mvv_tiporkfat, mvv_annfat, mvv_alffat, mvv_numfat FROM movhhvuo "
            strSQL += String.Format("WHERE codditt = {0} AND mvv_tipork = {1} AND mvv_anno = {2} AND mvv_serie = {3} AND mvv_numdoc = {4}", _
                                     CStrSQL(strDitta), CStrSQL(sTipo), nAnno, CStrSQL(sSerie), nNumero)

            dttVuoti = OpenRecordset(strSQL)
            PDB_LetturaVuotiDocumento = True

        Catch exc As Exception
            Throw (New NTSException(GestErr(exc, Me)))
        End Try
    End Function

    ''' <summary>
    ''' Finds the newest document of type sTipo for account nConto whose movhhvuo rows still carry
    ''' no invoicing reference, and keeps only that document's rows. The blank-and-zero reference it
    ''' filters on is the same value that DeleteDoc and PDB_SalvaRiferimentiVuotiPrec write when
    ''' they clear a reference.
    ''' </summary>
    Public Overridable Function PDB_LetturaVuotiDocumentoPrecedente(ByVal strDitta As String, ByVal sTipo As String, ByVal nConto As Integer, ByRef dttVuoti As DataTable) As Boolean
        PDB_LetturaVuotiDocumentoPrecedente = False
        Try
            Dim strSql As String
            strSql = "SELECT * FROM movhhvuo "
            strSql += String.Format("WHERE codditt = {0} AND mvv_tipork = {1} AND mvv_tiporkfat = ' ' AND mvv_annfat = 0 AND mvv_alffat = ' ' AND mvv_numfat = 0 AND mvv_conto = {2} ", CStrSQL(strDitta), CStrSQL(sTipo), nConto)
            strSql += "ORDER BY mvv_datdoc DESC"

            dttVuoti = OpenRecordset(strSql)
            ' The read is logged with a fixed result of 0.
            If PDB_LogControlloVuoti Then ScriviLogVuoti(strSql, 0)
            Dim strDoc As String = ""
            ' Select() returns an array of the rows, so removing rows from dttVuoti inside this
            ' loop does not disturb the enumeration. Looping over dttVuoti.Rows directly while
            ' removing would throw. When two documents share the newest mvv_datdoc, the ORDER BY
            ' does not choose between them, and whichever row comes back first is kept.
            For Each dr As DataRow In dttVuoti.Select()
                ' The first row, which is the newest by mvv_datdoc, fixes the document kept.
                ' Rows are compared by year, series and number.
                If strDoc = "" Then strDoc = NTSCInt(dr.Item("mvv_anno")) & "/" & NTSCStr(dr.Item("mvv_serie")) & "/" & NTSCInt(dr.Item("mvv_numdoc"))
                ' For example, if the rows come back for documents X, X, Y, X, only the Y row is
                ' removed; the later X row is kept, because the comparison is by key and not by
                ' position.
                If strDoc <> NTSCInt(dr.Item("mvv_anno")) & "/" & NTSCStr(dr.Item("mvv_serie")) & "/" & NTSCInt(dr.Item("mvv_numdoc")) Then
                    dttVuoti.Rows.Remove(dr)
                End If
            Next
            ' Marks the kept rows Unchanged, so callers see no pending edits in the returned
            ' table.
            dttVuoti.AcceptChanges()
            PDB_LetturaVuotiDocumentoPrecedente = True

        Catch exc As Exception
            Throw (New NTSException(GestErr(exc, Me)))
        End Try

    End Function

    ''' <summary>
    ''' Runs the base step first. Its own deletes run only when that step succeeded, strState is not
    ''' "N" and the recompute flag is off. The document's movhhvuo rows are removed first, then, if
    ''' that did not fail, its testhhdaa row, both on dbConn. SalvaDocumentoBeforeChiudiTrans
    ''' inserts these rows again for every state but "D", so when both hooks run in one save, the
    ''' side rows are rebuilt from the DataSet.
    ''' </summary>
    Public Overrides Function SalvaDocumentoBeforeDelete(ByRef ds As System.Data.DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As System.Data.Common.DbConnection) As Boolean
        SalvaDocumentoBeforeDelete = MyBase.SalvaDocumentoBeforeDelete(ds, strState, strError, dbConn)

        If SalvaDocumentoBeforeDelete AndAlso strState <> "N" Then
            If Not PDB_ChiamatoDaRicalcolaDoc Then
                Try
                    Dim strSQL As String
                    'Elimino tutto il movimento vuoti
                    strSQL = "DELETE FROM movhhvuo "
                    ' Keys come from row 0 of TESTA (et_ columns), so TESTA must hold the document
                    ' header as its first row.
                    strSQL += String.Format("WHERE codditt = {0} AND mvv_tipork = {1} AND mvv_anno = {2} AND mvv_serie = {3} AND mvv_numdoc = {4}", _
                                            CStrSQL(ds.Tables("TESTA").Rows(0).Item("codditt")), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_tipork")), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno").ToString), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_serie").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc").ToString))
                    Dim i As Integer = Execute(strSQL, , dbConn)
                    If PDB_LogControlloVuoti Then ScriviLogVuoti(strSQL, i)
                    ' A -1 from Execute is the only failure signal. The testhhdaa delete below
                    ' runs only while the result is still True.
                    If i = -1 Then SalvaDocumentoBeforeDelete = False
                    'MANUALE
                    If SalvaDocumentoBeforeDelete Then
                        'tarella della tessera come non fatturato...
                        strSQL = "DELETE FROM testhhdaa "
                        strSQL += String.Format("WHERE tm_hhtipork = {0} AND tm_hhanno = {1} AND tm_hhserie = {2} AND tm_hhnumdoc = {3} AND codditt = {4}", _
                                                                     CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_tipork").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno").ToString), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_serie").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc").ToString), _
                                                                     CStrSQL(ds.Tables("TESTA").Rows(0).Item("codditt").ToString))
                        i = Execute(strSQL, , dbConn)
                        If i = -1 Then SalvaDocumentoBeforeDelete = False
                    End If
                Catch exc As Exception
                    ' Exceptions are rethrown as NTSException, not turned into a False return, so
                    ' the caller's error handling decides what happens to the open work on dbConn.
                    Throw (New NTSException(GestErr(exc, Me)))
                End Try
            End If

        End If
    End Function

    ''' <summary>
    ''' Appends one block per call to LogVuoti.txt under oApp.RptDir. The block holds a separator,
    ''' the current date and time, the machine name and the user's Nome, the SQL text and the
    ''' result. WriteAllText with append set to True creates the file when it is missing and adds to
    ''' it otherwise.
    ''' </summary>
    Private Sub ScriviLogVuoti(ByVal strSQL As String, ByVal lResult As Integer)
        Try
            Dim stbLog As New System.Text.StringBuilder(500)
            stbLog.AppendLine("---------------------------------")
            stbLog.AppendLine(String.Concat(Date.Now.ToShortDateString, " - ", Date.Now.ToLongTimeString))
            stbLog.AppendLine(String.Format("PC: {0} Utente: {1}", My.Computer.Name, MyBase.oApp.User.Nome))
            stbLog.AppendLine(String.Format("SQL: {0}", strSQL))
            stbLog.AppendLine(String.Format("Risultato: {0}", lResult))
            stbLog.AppendLine("---------------------------------")

            ' The path is RptDir followed by "/LogVuoti.txt". A failure to write is rethrown, so
            ' while logging is on, an unwritable folder makes the calling operation throw.
            My.Computer.FileSystem.WriteAllText(String.Concat(MyBase.oApp.RptDir, "/LogVuoti.txt"), stbLog.ToString, True)
        Catch exc As Exception
            Throw (New NTSException(GestErr(exc, Me)))
        End Try
    End Sub

    ''' <summary>
    ''' Writes the side rows after the base step succeeds, unless strState is "D". First it fixes
    ''' the invoicing reference. Then, for a document whose et_proforma is "N", it inserts a "C"
    ''' and/or "R" movhhvuo row for each filled TESTAC slot with a non-zero quantity. Last, it
    ''' inserts the testhhdaa row built from the xx_ columns that ApriDocumento added. Each step
    ''' runs only while the result is still True, and all statements use the caller's dbConn.
    ''' </summary>
    Public Overrides Function SalvaDocumentoBeforeChiudiTrans(ByRef ds As System.Data.DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As System.Data.Common.DbConnection) As Boolean
        SalvaDocumentoBeforeChiudiTrans = MyBase.SalvaDocumentoBeforeChiudiTrans(ds, strState, strError, dbConn)

        If SalvaDocumentoBeforeChiudiTrans AndAlso strState <> "D" Then
            Try
                ' The document key is read once from row 0 of TESTA and reused for every movhhvuo
                ' row and for the testhhdaa row.
                Dim sTipork As String = ds.Tables("TESTA").Rows(0).Item("et_tipork").ToString
                Dim nAnno As Integer = NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno"))
                Dim sSerie As String = ds.Tables("TESTA").Rows(0).Item("et_serie").ToString
                Dim nNumdoc As Integer = NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc"))
                ' The invoicing reference starts empty with zeros; it stays that way unless one of
                ' the branches below fills it.
                Dim sTiporkfat As String = ""
                Dim nAnnfat As Integer = 0
                Dim sAlffat As String = ""
                Dim nNumfat As Integer = 0
                Dim dsTipoBF As DataSet = Nothing

                'Legge il campo tb_hhgestvuoti del tipo BF del documento per capire come valorizzare
                'i riferimenti al documento di fatturazione del movimento vuoti del documento
                Dim strGestVuoti As String = "N"
                ' tabtpbf is read for the document's et_tipobf. Only when it returns exactly one
                ' row does tb_hhgestvuoti replace the default "N".
                LeggiTabellaSemplice(NTSCStr(ds.Tables("TESTA").Rows(0).Item("codditt")), "tabtpbf", dsTipoBF, False, _
                    "tb_codtpbf = " & NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_tipobf")))
                If dsTipoBF.Tables(0).Rows.Count = 1 Then strGestVuoti = NTSCStr(dsTipoBF.Tables(0).Rows(0).Item("tb_hhgestvuoti"))

                ' Like "[ADK]" matches exactly one character, A, D or K. For those types, unless
                ' tb_hhgestvuoti is "D", the movhhvuo rows reference the document being saved. For
                ' example, type "D" with setting "N" writes its own type, year, series and number,
                ' with the series stored in mvv_alffat. Type "D" with setting "D" takes the mvv_*
                ' fields instead.
                If ds.Tables("TESTA").Rows(0).Item("et_tipork").ToString Like "[ADK]" And strGestVuoti <> "D" Then
                    sTiporkfat = sTipork
                    nAnnfat = nAnno
                    sAlffat = sSerie
                    nNumfat = nNumdoc
                Else
                    ' Otherwise the reference comes from the public mvv_* fields set by the
                    ' caller from the document's own movements (blank for a document without
                    ' them). When mvv_tiporkfat is blank the reference stays "" and 0.
                    If Not String.IsNullOrWhiteSpace(mvv_tiporkfat) Then
                        sTiporkfat = mvv_tiporkfat
                        nAnnfat = mvv_annfat
                        sAlffat = mvv_alffat
                        nNumfat = mvv_numfat
                    End If
                End If

                ' Slots are written only when et_proforma is exactly "N" and the recompute flag is
                ' off. A proforma document still gets its testhhdaa row below.
                If NTSCStr(ds.Tables("TESTA").Rows(0).Item("et_proforma")) = "N" Then
                    If Not PDB_ChiamatoDaRicalcolaDoc Then
                        'Salvo i movimenti dei vuoti
                        For I As Integer = 1 To MAX_VUOTI
                            ' A slot counts only when its article code tm_hhvuotoN is non-blank
                            ' after Trim. The delivered and returned quantities are then handled
                            ' separately, each giving a row only when it is non-zero. For example,
                            ' a slot with delivered 4, returned 0 and price 1.5 gives one "C" row
                            ' with quantity 4 and price 1.5, and no "R" row.
                            If NTSCStr(ds.Tables("TESTAC").Rows(0).Item("tm_hhvuoto" & I.ToString)).Trim <> "" Then
                                'Aggiungo il movimento vuoti (consegna) se quant diverso da zero
                                If NTSCDec(ds.Tables("TESTAC").Rows(0).Item("tm_hhconsvuoto" & I.ToString)) <> 0 Then
                                    Dim strSQL As String
                                    strSQL = "INSERT INTO movhhvuo (codditt, mvv_tipork, mvv_anno, mvv_serie, mvv_numdoc, mvv_tipo, mvv_codart, mvv_conto, mvv_datdoc, mvv_datreg, mvv_quant, mvv_prezzo, mvv_flreg, mvv_tiporkfat, mvv_annfat, mvv_alffat, mvv_numfat) "
                                    With ds.Tables("TESTAC").Rows(0)
                                        ' mvv_tipo and mvv_flreg go in as quoted literals ('C' and
                                        ' 'N') rather than through CStrSQL. et_conto is formatted
                                        ' as its raw value, and both mvv_datdoc and mvv_datreg
                                        ' take et_datdoc.
                                        strSQL += String.Format("VALUES ({0}, {1}, {2}, {3}, {4}, '{5}', {6}, {7}, {8}, {9}, {10}, {11}, '{12}', {13}, {14}, {15}, {16})", _
                                                                CStrSQL(.Item("codditt")), CStrSQL(sTipork), nAnno, CStrSQL(sSerie), nNumdoc, "C", CStrSQL(.Item("tm_hhvuoto" & I.ToString)), ds.Tables("TESTA").Rows(0).Item("et_conto"), CDataSQL(NTSCDate(ds.Tables("TESTA").Rows(0).Item("et_datdoc"))), CDataSQL(NTSCDate(ds.Tables("TESTA").Rows(0).Item("et_datdoc"))), CDblSQL(NTSCDec(.Item("tm_hhconsvuoto" & I.ToString))), CDblSQL(NTSCDec(.Item("tm_hhprzvuoto" & I.ToString))), "N", CStrSQL(sTiporkfat), nAnnfat, CStrSQL(sAlffat), nNumfat)
                                    End With
                                    Dim nRis As Integer = Execute(strSQL, , dbConn)
                                    If PDB_LogControlloVuoti Then ScriviLogVuoti(strSQL, nRis)
                                    ' A failed insert stops the whole slot loop and sets the
                                    ' result to False. That also skips the testhhdaa insert, while
                                    ' the rows already inserted stay on dbConn for the caller to
                                    ' handle.
                                    If nRis = -1 Then
                                        SalvaDocumentoBeforeChiudiTrans = False
                                        Exit For
                                    End If
                                End If

                                'Aggiungo il movimento vuoti (reso) se quant diverso da zero
                                If NTSCDec(ds.Tables("TESTAC").Rows(0).Item("tm_hhresovuoto" & I.ToString)) <> 0 Then
                                    Dim strSQL As String
                                    strSQL = "INSERT INTO movhhvuo (codditt, mvv_tipork, mvv_anno, mvv_serie, mvv_numdoc, mvv_tipo, mvv_codart, mvv_conto, mvv_datdoc, mvv_datreg, mvv_quant, mvv_prezzo, mvv_flreg, mvv_tiporkfat, mvv_annfat, mvv_alffat, mvv_numfat) "
                                    With ds.Tables("TESTAC").Rows(0)
                                        ' The "R" row repeats the "C" statement with
                                        ' tm_hhresovuotoN as the quantity and the same price
                                        ' column tm_hhprzvuotoN.
                                        strSQL += String.Format("VALUES ({0}, {1}, {2}, {3}, {4}, '{5}', {6}, {7}, {8}, {9}, {10}, {11}, '{12}', {13}, {14}, {15}, {16})", _
                                                                CStrSQL(.Item("codditt")), CStrSQL(sTipork), nAnno, CStrSQL(sSerie), nNumdoc, "R", CStrSQL(.Item("tm_hhvuoto" & I.ToString)), ds.Tables("TESTA").Rows(0).Item("et_conto"), CDataSQL(NTSCDate(ds.Tables("TESTA").Rows(0).Item("et_datdoc"))), CDataSQL(NTSCDate(ds.Tables("TESTA").Rows(0).Item("et_datdoc"))), CDblSQL(NTSCDec(.Item("tm_hhresovuoto" & I.ToString))), CDblSQL(NTSCDec(.Item("tm_hhprzvuoto" & I.ToString))), "N", CStrSQL(sTiporkfat), nAnnfat, CStrSQL(sAlffat), nNumfat)

                                    End With
                                    Dim nRis As Integer = Execute(strSQL, , dbConn)
                                    If PDB_LogControlloVuoti Then ScriviLogVuoti(strSQL, nRis)
                                    If nRis = -1 Then
                                        SalvaDocumentoBeforeChiudiTrans = False
                                        Exit For
                                    End If
                                End If

                            End If
                        Next

                    End If
                End If

                'Salvo le informazioni sul DAA
                If SalvaDocumentoBeforeChiudiTrans AndAlso sTipork <> "W" AndAlso Not PDB_ChiamatoDaRicalcolaDoc Then
                    ' The testhhdaa row is inserted for every type except "W", only after the
                    ' movhhvuo part succeeded and outside a recompute. It is a plain INSERT, so an
                    ' earlier row for the same key must already have been removed by
                    ' SalvaDocumentoBeforeDelete or DeleteDoc.
                    Dim strSQL As String
                    strSQL = "INSERT INTO testhhdaa (codditt, tm_coddibe, tm_hhconto, tm_hhtipork, tm_hhanno, tm_hhserie, tm_hhnumdoc, tm_hhnumdaa, tm_hhdatdoc, tm_hhalffat, tm_hhnumfat, tm_hhdatfat, tm_hhcons1, tm_hhcons2, tm_hhcons3, tm_hhdurata, tm_hhfirma, tm_hhcittasped, tm_hhaltridati, tm_hhdatacalce, tm_hhnumeroarc, tm_hhumtrasporto, tm_hhduratatrasporto, tm_hhresponsabile, tm_hhtrasportomod, tm_hhtrasportopiva, tm_hhtrasportodenominazione, tm_hhtrasportoindirizzo, tm_hhtrasportoncivico, tm_hhtrasportocap, tm_hhtrasportocitta, tm_hhtrasportolingua, tm_hhtipologiaspeditore, tm_hhtrasportounita, tm_hhtrasportotarga, tm_hhdatachiusura, tm_hhesitospedizione, tm_hhtrasportoinfo, tm_hhtrasportoinfolingua, tm_hhdataemissione, "
                    ' The later column names are bracketed and the earlier ones are not. Either
                    ' way, the VALUES list below must follow this exact column order.
                    strSQL += "[tm_hhaccisa], [tm_hhaccisa2], [tm_hhdestdenominazione], [tm_hhdestindirizzo], [tm_hhdestnumcivico], [tm_hhdestcap], [tm_hhdestcitta], [tm_hhdestlingua], "
                    strSQL += "[tm_hhluogodestdenominazione], [tm_hhluogodestindirizzo], [tm_hhluogodestnumcivico], [tm_hhluogodestcap], [tm_hhluogodestcitta], [tm_hhluogodestlingua], [tm_hhstatoaccisa], "
                    strSQL += "[tm_hhtipodestinazione], [tm_hhtipomessaggio], [tm_hhcertificatoesenzione], [tm_hhufficiodestinazione], [tm_hhdeststato], [tm_hhluogodeststato]) "

                    With ds.Tables("TESTA").Rows(0)
                        strSQL += "VALUES ("
                        strSQL += CStrSQL(NTSCStr(.Item("codditt"))) + ", "
                        ' tm_coddibe gets the constant 1 for every row written here.
                        strSQL += "1, " 'Da configurare
                        strSQL += NTSCInt(.Item("et_conto")).ToString + ", "
                        strSQL += CStrSQL(sTipork) + ", "
                        strSQL += nAnno.ToString + ", "
                        strSQL += CStrSQL(sSerie) + ", "
                        strSQL += nNumdoc.ToString + ", "
                        ' tm_hhnumdaa takes the document's own et_hhdaa. Every value after the
                        ' document date comes from the xx_ columns, so ApriDocumento must have run
                        ' on this DataSet, or the column lookups throw.
                        strSQL += CStrSQL(.Item("et_hhdaa")) + ", "
                        strSQL += CDataSQL(NTSCDate(.Item("et_datdoc"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhalffat"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhnumfat"))) + ", "
                        strSQL += CDataSQL(NTSCDate(.Item("xx_hhdatfat"))) + ", "

                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhcons1"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhcons2"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhcons3"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdurata"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhfirma"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhcittasped"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhaltridati"))) + ", "
                        strSQL += CDataSQL(NTSCDate(.Item("xx_hhdatacalce"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhnumeroarc"))) + ", "

                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhumtrasporto"))) + ", "
                        ' Numeric xx_ values pass through NTSCInt and then CStrSQL, the same
                        ' formatting path used for the text fields.
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhduratatrasporto"))) + ", "
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhresponsabile"))) + ", "
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhtrasportomod"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportopiva"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportodenominazione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportoindirizzo"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportoncivico"))) + ", "

                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportocap"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportocitta"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportolingua"))) + ", "
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhtipologiaspeditore"))) + ", "
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhtrasportounita"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportotarga"))) + ", "
                        ' A DBNull date, such as an xx_hhdatachiusura left unset by the defaults
                        ' branch, is converted by NTSCDate before CDataSQL formats it.
                        strSQL += CDataSQL(NTSCDate(.Item("xx_hhdatachiusura"))) + ", "
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhesitospedizione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportoinfo"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhtrasportoinfolingua"))) + ", "

                        strSQL += CDataSQL(NTSCDate(.Item("xx_hhdataemissione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhaccisa"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhaccisa2"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdestdenominazione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdestindirizzo"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdestnumcivico"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdestcap"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdestcitta"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdestlingua"))) + ", "

                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodestdenominazione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodestindirizzo"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodestnumcivico"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodestcap"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodestcitta"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodestlingua"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhstatoaccisa"))) + ", "

                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhtipodestinazione"))) + ", "
                        strSQL += CStrSQL(NTSCInt(.Item("xx_hhtipomessaggio"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhcertificatoesenzione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhufficiodestinazione"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhdeststato"))) + ", "
                        strSQL += CStrSQL(NTSCStr(.Item("xx_hhluogodeststato")))

                        strSQL += ")"

                    End With

                    ' Only a -1 from Execute turns the result to False. The method ends here, with
                    ' no further step depending on this insert.
                    Dim i As Integer = Execute(strSQL, , dbConn)
                    If i = -1 Then SalvaDocumentoBeforeChiudiTrans = False
                End If

            Catch exc As Exception
                Throw (New NTSException(GestErr(exc, Me)))
            End Try

        End If

    End Function

    'POSSO APRIRE UN DOCUMENTO DI OUT IMPLICANDO QUELLO DI RIFERIMENTO, in pratica posso casomai visualizzare un messaggio a 
    'chi deve fare le cose insomma
    Public Overridable Function EsisteDocDA(ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, _
                                 ByVal strSerie As String, ByVal lNumdoc As Integer, ByVal strNumeroDA As String, ByRef dttTmp As DataTable) As Boolean
        ' Returns True when another testmag document of the same company has tm_hhda equal to
        ' strNumeroDA. All matches are loaded into dttTmp, the row of the document identified by
        ' the other arguments is deleted, and AcceptChanges makes that final. dttTmp then holds
        ' only the other documents, and its row count decides the result.
        Dim strSQL As String = ""
        Dim bRet As Boolean = False
        Dim strWhere As String = ""
        Try
            'sostituisco hhda con numdoc, in teoria dovrebbe essere unico per azienda, ma siccome puo essere memorizzato su piu documenti facciamo un giro di valzer
            'e poi lo tolgiamo
            strWhere = String.Format("codditt = {0} And tm_hhda = {1}", CStrSQL(strDitta), CStrSQL(strNumeroDA))
            ' Only the four key columns are selected, which is all the comparison below and the
            ' caller's dttTmp need.
            strSQL = "SELECT tm_tipork, tm_anno, tm_serie, tm_numdoc FROM testmag WHERE " + strWhere 'tolgo lo stesso documento che stio aprendo
            dttTmp = OpenRecordset(strSQL)
            For Each dr As DataRow In dttTmp.Rows
                ' Series are compared after trimming both sides, and year and number through CInt.
                ' A DBNull in those columns makes CInt throw into the catch.
                If dr.Item("tm_tipork").ToString = strTipoDoc AndAlso CInt(dr.Item("tm_anno")) = nAnno AndAlso dr.Item("tm_serie").ToString.Trim = strSerie.Trim AndAlso CInt(dr.Item("tm_numdoc")) = lNumdoc Then
                    ' Delete on an unchanged row only marks it Deleted, so this loop over Rows
                    ' stays valid; AcceptChanges below then drops the row.
                    dr.Delete()
                End If
            Next
            dttTmp.AcceptChanges()
            If dttTmp.Rows.Count > 0 Then bRet = True
            Return bRet
        Catch exc As Exception
            ' After GestErr the function reaches End Function without a Return, so it yields the
            ' default False.
            GestErr(exc, Me)
        End Try
    End Function

    'POSSO APRIRE UN DOCUMENTO DI OUT IMPLICANDO QUELLO DI RIFERIMENTO, in pratica posso casomai visualizzare un messaggio a 
    'chi deve fare le cose insomma
    Public Overridable Function EsisteDocDAA(ByVal strDitta As String, ByVal strTipoDoc As String, ByVal nAnno As Integer, _
                                 ByVal strSerie As String, ByVal lNumdoc As Integer, ByVal strNumeroDAA As String, ByRef dttTmp As DataTable) As Boolean
        ' Same check as EsisteDocDA, but it matches tm_hhdaa against strNumeroDAA instead of
        ' tm_hhda.
        Dim strSQL As String = ""
        Dim bRet As Boolean = False
        Dim strWhere As String = ""
        Try
            'sostituisco hhda con numdoc, in teoria dovrebbe essere unico per azienda, ma siccome puo essere memorizzato su piu documenti facciamo un giro di valzer
            'e poi lo tolgiamo
            strWhere = String.Format("codditt = {0} And tm_hhdaa = {1}", CStrSQL(strDitta), CStrSQL(strNumeroDAA))
            strSQL = "SELECT tm_tipork, tm_anno, tm_serie, tm_numdoc FROM testmag WHERE " + strWhere 'tolgo lo stesso documento che stio aprendo
            dttTmp = OpenRecordset(strSQL)
            For Each dr As DataRow In dttTmp.Rows
                ' The document being opened is excluded with the same trimmed-series and CInt
                ' comparison as in EsisteDocDA.
                If dr.Item("tm_tipork").ToString = strTipoDoc AndAlso CInt(dr.Item("tm_anno")) = nAnno AndAlso dr.Item("tm_serie").ToString.Trim = strSerie.Trim AndAlso CInt(dr.Item("tm_numdoc")) = lNumdoc Then
                    dr.Delete()
                End If
            Next
            dttTmp.AcceptChanges()
            If dttTmp.Rows.Count > 0 Then bRet = True
            Return bRet
        Catch exc As Exception
            GestErr(exc, Me)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the document's side rows first and calls the base DeleteDoc only if every one of
    ''' them succeeded; with PDB_ChiamatoDaRicalcolaDoc set, only the base deletion runs. The order
    ''' is: the document's movhhvuo rows; then, when tabtpbf gives "D" and strState is not "U",
    ''' clearing the references that point at this document; then testhhdaa; then MOVHHPROMO. A -1
    ''' at any step skips the rest and the base call and returns False.
    ''' </summary>
    Public Overrides Function DeleteDoc(ByVal strState As String, ByRef ds As System.Data.DataSet, ByRef dbConn As System.Data.Common.DbConnection, ByVal bModPM As Boolean, ByVal bModTCO As Boolean, ByVal dtInizEser As System.DateTime, ByVal bCarichiProdDaAvmg As Boolean, ByVal bNuovoDaImportExport As Boolean, ByVal bCa2 As Boolean, ByVal bModSQ As Boolean, ByVal bTerzista As Boolean, ByVal strNetProDB As String, ByVal bFlagRielabFattDiffSuVariazioneDDT As Boolean, ByVal bModDII As Boolean, _
                                        ByVal bCollegaMG_DI As Boolean, ByVal bModCS As Boolean, ByVal bClavMan As Boolean, ByVal bNes As Boolean, ByVal nMagNesting As Integer, ByRef bDatiFiscaliCambiati As Boolean) As Boolean
        Dim bRet As Boolean = True
        Try
            If Not PDB_ChiamatoDaRicalcolaDoc Then
                Dim strSQL As String
                'Elimino tutto il movimento vuoti
                strSQL = "DELETE FROM movhhvuo "
                strSQL += String.Format("WHERE codditt = {0} And mvv_tipork = {1} And mvv_anno = {2} And mvv_serie = {3} And mvv_numdoc = {4}", _
                                        CStrSQL(ds.Tables("TESTA").Rows(0).Item("codditt")), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_tipork")), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno").ToString), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_serie").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc").ToString))
                ' Deletes the document's own movhhvuo rows with the same key that
                ' SalvaDocumentoBeforeDelete uses.
                Dim i As Integer = Execute(strSQL, , dbConn)
                If PDB_LogControlloVuoti Then ScriviLogVuoti(strSQL, i)

                If i = -1 Then
                    bRet = False
                End If

                If bRet Then
                    Dim dsTipoBF As DataSet = Nothing
                    'Legge il campo tb_hhgestvuoti del tipo BF della movimentazione appena eliminata per capire se devo 
                    'sbiancare anche i riferimenti al documento di fatturazione del movimento vuoti del documento
                    'che sto eliminando
                    Dim strGestVuoti As String = "N"
                    ' This tabtpbf read passes dbConn, unlike the one in
                    ' SalvaDocumentoBeforeChiudiTrans, so it runs on the caller's connection.
                    LeggiTabellaSemplice(NTSCStr(ds.Tables("TESTA").Rows(0).Item("codditt")), "tabtpbf", dsTipoBF, False, _
                        "tb_codtpbf = " & NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_tipobf")), "", dbConn)
                    ' When tabtpbf returns anything other than exactly one row, strGestVuoti stays
                    ' "N" and the reference clearing is skipped.
                    If dsTipoBF.Tables(0).Rows.Count = 1 Then strGestVuoti = NTSCStr(dsTipoBF.Tables(0).Rows(0).Item("tb_hhgestvuoti"))

                    ' Rows that reference this document are found by matching their mvv_tiporkfat,
                    ' mvv_annfat, mvv_alffat and mvv_numfat against its type, year, series and
                    ' number. They are reset to the blank-and-zero values that
                    ' PDB_LetturaVuotiDocumentoPrecedente searches for, so those movements can be
                    ' picked up again.
                    If strGestVuoti = "D" AndAlso strState <> "U" Then
                        'se è un update non azzero i riferimenti del movimento vuoti
                        strSQL = "UPDATE movhhvuo "
                        strSQL += "Set mvv_tiporkfat = ' ', mvv_annfat = 0, mvv_alffat = ' ', mvv_numfat = 0 "
                        strSQL += String.Format("WHERE codditt = {0} AND mvv_tiporkfat = {1} AND mvv_annfat = {2} AND mvv_alffat = {3} AND mvv_numfat = {4} ", _
                                                 CStrSQL(ds.Tables("TESTA").Rows(0).Item("codditt")), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_tipork")), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno")), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_serie")), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc")))

                        i = Me.Execute(strSQL, , dbConn)
                        If PDB_LogControlloVuoti Then ScriviLogVuoti(strSQL, i)
                        ' A failed reset stops the testhhdaa and MOVHHPROMO deletes and the base
                        ' deletion.
                        If i = -1 Then bRet = False
                    End If
                End If

                If bRet Then
                    'cancello i riferimenti anche nella testhhdaa...
                    strSQL = "DELETE FROM testhhdaa "
                    ' The testhhdaa key matches the one used by SalvaRifARC and by the INSERT in
                    ' SalvaDocumentoBeforeChiudiTrans.
                    strSQL += String.Format("WHERE tm_hhtipork = {0} AND tm_hhanno = {1} AND tm_hhserie = {2} AND tm_hhnumdoc = {3} AND codditt = {4}", _
                                                CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_tipork").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno").ToString), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_serie").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc").ToString), _
                                                CStrSQL(ds.Tables("TESTA").Rows(0).Item("codditt").ToString))
                    i = Execute(strSQL, , dbConn)
                    If i = -1 Then bRet = False
                End If

                ' Unlike SalvaDocumentoBeforeDelete, the delete path also removes the document's
                ' MOVHHPROMO rows, matched on mpr_tipork, mpr_anno, mpr_serie and mpr_numdoc.
                If bRet Then
                    'cancello i riferimenti anche nella MOVHHPROMO
                    strSQL = "DELETE FROM MOVHHPROMO "
                    strSQL += String.Format("WHERE mpr_tipork = {0} AND mpr_anno = {1} AND mpr_serie = {2} AND mpr_numdoc = {3} AND codditt = {4}", _
                                                CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_tipork").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_anno").ToString), CStrSQL(ds.Tables("TESTA").Rows(0).Item("et_serie").ToString), NTSCInt(ds.Tables("TESTA").Rows(0).Item("et_numdoc").ToString), _
                                                CStrSQL(ds.Tables("TESTA").Rows(0).Item("codditt").ToString))
                    i = Execute(strSQL, , dbConn)
                    If i = -1 Then bRet = False
                End If
            End If

        Catch exc As Exception
            Throw (New NTSException(GestErr(exc, Me)))
        End Try

        If bRet Then
            ' The base deletion runs last and only when every side delete succeeded; its result
            ' becomes the return value.
            bRet = MyBase.DeleteDoc(strState, ds, dbConn, bModPM, bModTCO, dtInizEser, bCarichiProdDaAvmg, bNuovoDaImportExport, bCa2, bModSQ, bTerzista, strNetProDB, bFlagRielabFattDiffSuVariazioneDDT, bModDII, _
                                                    bCollegaMG_DI, bModCS, bClavMan, bNes, nMagNesting, bDatiFiscaliCambiati)
        End If

        Return bRet
    End Function

    'inserimento nuovo documento punti promo
    'tabella movhhpromo, codice ditta
    Public Overridable Function PromoApri(ByVal strDitta As String, ByVal nConto As Integer, ByRef dsPromo As DataSet) As Boolean
        ' Loads into dsPromo, under the table name MOVHHPROMO, every row of the account whose
        ' mpr_flag is 'N'. Each row carries ax_num1 from anaext, joined on company and account, or
        ' 0 when no anaext row matches. PromoSalva later replaces exactly this set of rows.
        Dim strSQL As String = ""
        Try
            'PER ora lo apre dal primo documento di vendita dove c'è la macinatura, quindi vede un documento 
            'se stessi facendo la prima nota ne vedrebbe mille probabilmente quindi apre quello lo trova lo riapre lo rimodifichi
            'lo rivaluti e lo riaggiorna
            strSQL = "SELECT MOVHHPROMO.*, ISNULL(ax_num1, 0) AS ax_num1 FROM MOVHHPROMO LEFT JOIN anaext ON anaext.codditt = MOVHHPROMO.codditt AND mpr_conto = ax_conto WHERE MOVHHPROMO.codditt = " & CStrSQL(strDitta) & " AND mpr_flag = 'N' AND mpr_conto = " & nConto.ToString


            dsPromo = OpenRecordset(strSQL, , "MOVHHPROMO")

            Return True

        Catch exc As Exception
            GestErr(exc, Me, strSQL)
            ' Errors are reported through GestErr and give False rather than being rethrown.
            Return False
        End Try
    End Function

    'inserimento nuovo documento punti promo
    'tabella movhhpromo, codice ditta
    Public Overridable Function PromoSalva(ByVal strDitta As String, ByVal nConto As Integer, ByRef dsPromo As DataSet) As Boolean
        ' Replaces the account's MOVHHPROMO rows that have mpr_flag 'N' with the rows held in
        ' dsPromo. First every such row is deleted, then each DataRow is inserted with company and
        ' account taken from the parameters rather than from the row. The method returns False at
        ' the first -1, leaving in place whatever statements already ran.
        Dim strSQL As String = ""
        Try
            strSQL = "DELETE FROM MOVHHPROMO WHERE codditt = " & CStrSQL(strDitta) & " AND mpr_flag = 'N' AND mpr_conto = " & nConto.ToString
            Dim nret As Integer = Execute(strSQL)
            If nret = -1 Then
                Return False
            End If

            ' Only the key and mpr_punti are written back; ax_num1 and any other loaded columns
            ' are not saved.
            For Each drPromoOriginale As DataRow In dsPromo.Tables("MOVHHPROMO").Rows
                strSQL = "INSERT INTO MOVHHPROMO (codditt, mpr_conto, mpr_tipork, mpr_anno, mpr_serie, mpr_numdoc, mpr_punti)"
                strSQL += " VALUES ("
                strSQL += CStrSQL(strDitta) + ", "
                strSQL += nConto.ToString + ", "
                strSQL += CStrSQL(drPromoOriginale.Item("mpr_tipork")) + ", "
                strSQL += NTSCInt(drPromoOriginale.Item("mpr_anno")).ToString + ", "
                strSQL += CStrSQL(drPromoOriginale.Item("mpr_serie")) + ", "
                strSQL += NTSCInt(drPromoOriginale.Item("mpr_numdoc")).ToString + ", "
                ' mpr_punti goes through NTSCInt, so it is written as an integer.
                strSQL += NTSCInt(drPromoOriginale.Item("mpr_punti")).ToString
                strSQL += ")"

                nret = Execute(strSQL)
                If nret = -1 Then
                    Return False
                End If
            Next

            Return True
        Catch exc As Exception
            GestErr(exc, Me, strSQL)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Passes straight to the base implementation with the same arguments and returns its result
    ''' unchanged.
    ''' </summary>
    Public Overrides Function AggProesebMovmag(ByRef dbConn As System.Data.Common.DbConnection, ByVal strDitta As String, _
                                                ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, _
                                                ByVal lNumdoc As Integer, ByVal strDatdoc As String, ByRef dttCorpo As DataTable, ByVal strState As String) As Boolean
        Dim bRet As Boolean = MyBase.AggProesebMovmag(dbConn, strDitta, strTipork, nAnno, strSerie, lNumdoc, strDatdoc, dttCorpo, strState)


        Return bRet

    End Function

    ''' <summary>
    ''' Returns the first row's NomeCampo from NomeTabella, filtered by ClausolaWhere, as text. The
    ''' three arguments are placed into the SQL exactly as given, so callers must pass a complete
    ''' column, table and condition. The result is "0" when no row matches or the value is DBNull,
    ''' and "" after an error, so callers can tell those cases apart.
    ''' </summary>
    Public Overridable Function GetCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String) As String
        Dim strSQL As String = ""
        Dim dtb As New DataTable
        Dim dbConn As DbConnection = Nothing
        Dim risultato As String = "0"

        Try
            'RESTITUISCE IL VALORE DEL CAMPO CERCATO NEL CASO CI SIA ALTRIMENTI RESTITUISCE "0"
            dbConn = ApriDB()

            ' The read sits between ApriTrans and ChiudiTrans on a connection opened by ApriDB,
            ' and that connection is closed before returning. On error, the transaction is
            ' cancelled if it is still open.
            ApriTrans(dbConn)
            strSQL = "SELECT " + NomeCampo + " as ValoreCampo from " + NomeTabella + " where " + ClausolaWhere
            dtb = OpenRecordset(strSQL)
            ' Only row 0 is read; further matching rows are ignored.
            If dtb.Rows.Count > 0 Then
                If Not IsDBNull(dtb.Rows(0).Item("ValoreCampo")) Then
                    risultato = dtb.Rows(0).Item("ValoreCampo").ToString
                End If
            End If
            dtb.Clear()
            ChiudiTrans()
            dbConn.Close()
            Return risultato
        Catch exc As Exception
            If IsInTrans Then AnnullaTrans()
            GestErr(exc, Me, strSQL)
            Return ""
        End Try

    End Function

    'gestione frequenti e memorizzati
    Public Overridable Function FrequentiApri(ByVal strDitta As String, ByVal nConto As Integer, ByVal nDest As Integer, ByVal DataDoc As Date, ByVal nGiorni As Short, ByVal nDocumenti As Short, ByVal TipiDocumento As String, ByRef dsFrequenti As DataSet) As Boolean
        ' Builds the table FREQUENTI in dsFrequenti, with one row per keymag line of account
        ' nConto from DataDoc minus nGiorni days through DataDoc. When an article has ar_sostit
        ' set, the substitute's code and texts are shown and fr_codori keeps the original code.
        ' Lines are limited to types matching the LIKE pattern TipiDocumento, causals with
        ' tb_scacli or tb_carfor set, articles with ar_stainv 'S', and destination nDest when
        ' nDest is 0 or more. Each article then keeps only its nDocumenti most recent documents.
        Dim strSQL As String = ""
        Try
            'ATTENZIONE si considerano solo le causali dove almeno uno tra carico e scarico è abilitato

            strSQL = "SELECT CASE WHEN ISNULL(A.ar_sostit, '') <> '' THEN A.ar_sostit ELSE keymag.km_codart END AS fr_codart, ISNULL(S.ar_descr, A.ar_descr) AS fr_descr, ISNULL(S.ar_desint, A.ar_desint) AS fr_desint, ISNULL(S.ar_unmis, A.ar_unmis) AS fr_unmis, ISNULL(S.ar_unmis, A.ar_unmis) AS fr_umcolli, CASE WHEN ISNULL(A.ar_sostit, '') <> '' THEN keymag.km_codart ELSE '' END AS fr_codori,"
            ' fr_qtaric and fr_qtariccolli start at 0.0 as float columns, ready to be filled after
            ' loading.
            strSQL += " keymag.km_aammgg AS fr_data, mm_quant AS fr_quant, mm_colli AS fr_colli, CAST(0.0 AS float) AS fr_qtaric,  CAST(0.0 AS float) AS fr_qtariccolli, mm_prezzo AS fr_prezzo, mm_scont1 AS fr_scont1, mm_scont2 AS fr_scont2, mm_scont3 AS fr_scont3, mm_scont4 AS fr_scont4, mm_scont5 AS fr_scont5, mm_scont6 AS fr_scont6, mm_note AS fr_note,"
            ' fr_rifdoc joins type, year, series and number with '|'. The loop below uses it to
            ' tell one document from the next.
            strSQL += " movmag.mm_stasino AS fr_stasino, km_tipork + '|' + CAST(km_anno AS varchar(4)) + '|' + km_serie + '|' + CAST(km_numdoc AS varchar(10)) AS fr_rifdoc"

            strSQL += " FROM keymag"
            strSQL += " INNER JOIN tabcaum ON keymag.km_causale = tb_codcaum"
            strSQL += " INNER JOIN artico A ON keymag.codditt = A.codditt And keymag.km_codart = A.ar_codart"
            strSQL += " LEFT JOIN artico S ON A.codditt = S.codditt And A.ar_sostit = S.ar_codart"
            strSQL += " INNER JOIN movmag ON keymag.codditt = movmag.codditt And keymag.km_magaz = movmag.mm_magaz And keymag.km_tipork = movmag.mm_tipork And keymag.km_numdoc = movmag.mm_numdoc And"
            strSQL += " keymag.km_riga = movmag.mm_riga And keymag.km_serie = movmag.mm_serie And keymag.km_anno = movmag.mm_anno"
            strSQL += " INNER JOIN testmag ON testmag.codditt = movmag.codditt And testmag.tm_tipork = movmag.mm_tipork And testmag.tm_numdoc = movmag.mm_numdoc And"
            strSQL += " testmag.tm_serie = movmag.mm_serie AND testmag.tm_anno = movmag.mm_anno"

            strSQL += String.Format(" WHERE keymag.codditt = {0}", CStrSQL(strDitta))
            ' BETWEEN includes both ends, so with nGiorni 0 only DataDoc itself is covered.
            strSQL += String.Format(" AND km_aammgg BETWEEN {0} AND {1}", CDataSQL(DataDoc.AddDays(nGiorni * -1)), CDataSQL(DataDoc))
            strSQL += String.Format(" AND km_conto = {0}", nConto)
            If nDest > -1 Then strSQL += String.Format(" AND tm_coddest = {0}", nDest)
            ' TipiDocumento is used as a LIKE pattern, so a value with wildcards selects several
            ' types and one without selects a single type.
            strSQL += String.Format(" AND km_tipork Like {0}", CStrSQL(TipiDocumento))
            strSQL += " AND (tb_scacli = 1 OR tb_carfor = 1)"
            strSQL += " AND A.ar_stainv = 'S'"
            strSQL += " AND km_codart Not In ('D', 'M')"
            ' The order by article, then newest date first, is what the counting loop relies on:
            ' each article's rows come together, with its documents newest first.
            strSQL += " ORDER BY km_codart, km_aammgg DESC"

            dsFrequenti = OpenRecordset(strSQL, , "FREQUENTI")

            Dim strCodArtPrec As String = ""
            Dim strRifDocPrec As String = ""
            Dim nNumDoc As Integer = 0

            For Each dr As DataRow In dsFrequenti.Tables(0).Rows
                Dim dttArt As New DataTable
                ' ValCodiceDb in mode "A" fills dttArt with the article row. When exactly one row
                ' comes back, ar_umdapr chooses which ar_ column replaces fr_umcolli. Any other
                ' value leaves the ar_unmis copied by the query.
                If ValCodiceDb(CLN__STD.NTSCStr(dr.Item("fr_codart")), strDitta, "artico", "A", "", dttArt) Then
                    If dttArt IsNot Nothing AndAlso dttArt.Rows.Count = 1 Then
                        Select Case CLN__STD.NTSCStr(dttArt.Rows(0).Item("ar_umdapr"))
                            Case "C"
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_confez2")
                            Case "S"
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_unmis2")
                            Case "Q"
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_um4")
                            Case "5" 'quinto
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_unmis5")
                            Case "6" 'sesto
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_unmis6")
                            Case "7" 'settimo
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_unmis7")
                            Case "8" 'ottavo
                                dr.Item("fr_umcolli") = dttArt.Rows(0).Item("ar_unmis8")
                        End Select
                    End If
                End If
                ' nNumDoc restarts at 1 for each new fr_codart and counts its documents. Rows of
                ' documents past nDocumenti are marked deleted.
                If NTSCStr(dr.Item("fr_codart")) <> strCodArtPrec Then
                    strCodArtPrec = NTSCStr(dr.Item("fr_codart"))
                    strRifDocPrec = NTSCStr(dr.Item("fr_rifdoc"))
                    nNumDoc = 1
                End If
                ' For example, with nDocumenti 2, rows of one article from documents X, X, Y, Z
                ' get counts 1, 1, 2, 3, so only the Z row is deleted. A document that reappears
                ' after a different one is still counted as a new document.
                If NTSCStr(dr.Item("fr_rifdoc")) <> strRifDocPrec Then
                    strRifDocPrec = NTSCStr(dr.Item("fr_rifdoc"))
                    nNumDoc += 1
                End If
                ' Delete only marks the rows, which keeps the For Each over Rows valid;
                ' AcceptChanges below removes them.
                If nNumDoc > nDocumenti Then dr.Delete()
            Next

            dsFrequenti.AcceptChanges()

            Return True

        Catch exc As Exception
            ' On error the function returns False after GestErr, and dsFrequenti may still hold
            ' rows that were not filtered.
            FrequentiApri = False
            GestErr(exc, Me, strSQL)
        End Try
    End Function

    ''' <summary>
    ''' Sets or clears the invoicing reference on the movhhvuo rows of an earlier document,
    ''' identified by row 0 of dttETC_PREC (tm_ columns). With strState "D", the reference is reset
    ''' to the blank-and-zero values that PDB_LetturaVuotiDocumentoPrecedente searches for.
    ''' Otherwise it is set to the type, year, series and number in row 0 of dttET (et_ columns),
    ''' the same shape that DeleteDoc later matches. Errors return False through GestErr and are not
    ''' rethrown.
    ''' </summary>
    Public Overridable Function PDB_SalvaRiferimentiVuotiPrec(ByVal dttET As DataTable, ByVal dttETC_PREC As DataTable, ByVal strState As String) As Boolean
        Dim strSql As String = ""
        PDB_SalvaRiferimentiVuotiPrec = True

        Try
            Dim nret As Integer
            If strState = "D" Then
                strSql = "UPDATE movhhvuo "
                strSql += "SET mvv_tiporkfat = ' ', mvv_annfat = 0, mvv_alffat = ' ', mvv_numfat = 0 "
                strSql += String.Format("WHERE codditt = {0} AND mvv_tipork = {1} AND mvv_anno = {2} AND mvv_serie = {3} AND mvv_numdoc = {4} ", _
                                      CStrSQL(dttETC_PREC.Rows(0).Item("codditt")), CStrSQL(dttETC_PREC.Rows(0).Item("tm_tipork")), NTSCInt(dttETC_PREC.Rows(0).Item("tm_anno")), CStrSQL(dttETC_PREC.Rows(0).Item("tm_serie")), NTSCInt(dttETC_PREC.Rows(0).Item("tm_numdoc")))

                ' An update that matches no rows is not counted as a failure; only -1 is.
                nret = Execute(strSql)
                If PDB_LogControlloVuoti Then ScriviLogVuoti(strSql, nret)
                If nret = -1 Then PDB_SalvaRiferimentiVuotiPrec = False

            Else
                strSql = "UPDATE movhhvuo "
                ' The series of the invoicing document is stored in mvv_alffat, the same mapping
                ' used by SalvaDocumentoBeforeChiudiTrans and DeleteDoc.
                strSql += String.Format("SET mvv_tiporkfat = {0}, mvv_annfat = {1}, mvv_alffat = {2}, mvv_numfat = {3} ", _
                                    CStrSQL(dttET.Rows(0).Item("et_tipork")), NTSCInt(dttET.Rows(0).Item("et_anno")), CStrSQL(dttET.Rows(0).Item("et_serie")), NTSCInt(dttET.Rows(0).Item("et_numdoc")))
                strSql += String.Format("WHERE codditt = {0} AND mvv_tipork = {1} AND mvv_anno = {2} AND mvv_serie = {3} AND mvv_numdoc = {4} ", _
                                        CStrSQL(dttETC_PREC.Rows(0).Item("codditt")), CStrSQL(dttETC_PREC.Rows(0).Item("tm_tipork")), NTSCInt(dttETC_PREC.Rows(0).Item("tm_anno")), CStrSQL(dttETC_PREC.Rows(0).Item("tm_serie")), NTSCInt(dttETC_PREC.Rows(0).Item("tm_numdoc")))

                nret = Execute(strSql)
                If PDB_LogControlloVuoti Then ScriviLogVuoti(strSql, nret)
                If nret = -1 Then PDB_SalvaRiferimentiVuotiPrec = False
            End If

        Catch exc As Exception
            PDB_SalvaRiferimentiVuotiPrec = False
            GestErr(exc, Me, strSql)
        End Try

    End Function

    ''' <summary>
    ''' Reads regedit rows from the DBAZ database into dsChiave in two steps, each under its own
    ''' table name. Errors are reported through GestErr and give False.
    ''' </summary>
    Public Function GetActkey(ByVal NomeProfilo As String, ByVal NomePC As String, ByRef dsChiave As DataSet) As Boolean
        Dim strSQL As String = ""

        Try

            ' First the rows for this PC and profile whose re_detail is 'ActKey', under the table
            ' name ACTKEY.
            strSQL = String.Format("SELECT * FROM regedit WHERE re_pc = {0} AND re_profil = {1} AND re_detail = 'ActKey'", CStrSQL(NomePC), CStrSQL(NomeProfilo))
            dsChiave = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZ, "ACTKEY")

            ' Then the rows for PC '*' and the same profile whose re_detail is 'ActKey15gradi',
            ' under the table name ACTKEY15. The DataSet from the first call is passed in, and the
            ' returned DataSet is kept in dsChiave.
            strSQL = String.Format("SELECT * FROM regedit WHERE re_pc = '*' AND re_profil = {0} AND re_detail = 'ActKey15gradi'", CStrSQL(NomeProfilo))
            dsChiave = OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZ, "ACTKEY15", dsChiave)

            Return True
        Catch exc As Exception
            GestErr(exc, Me, strSQL)
            Return False
        End Try
    End Function
End Class
