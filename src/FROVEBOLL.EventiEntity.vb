' Adds entity-event handling, state-dependent tab visibility, an empties-ledger display, a report
' print and an activation-key gate to the FRMVEBOLL document form. Entity events arrive in
' GestisciEventiEntity as ten-character codes, possibly several joined by '|', and each code
' triggers one UI action. SetStato passes the state to the entity before calling the base, and in
' state 1 sets the EAD, CMR and Vuoti tab visibility from et_tipork in row 0 of dttET. All methods
' share oCleBoll, cast to CLFVEBOLL or CLEMGDOCU, and assume its header tables have a row 0. On
' first activation the form closes itself when ControlloChiaveAttivazione returns False.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraEditors.Controls
Imports SytaVan.CLN__STD
Imports DevExpress.XtraBars

Partial Public Class FROVEBOLL
    Inherits FRMVEBOLL


    ''' <summary>
    ''' Gestisce gli eventi generati dall'entity, indicati nella proprieta' TipoEvento.
    ''' </summary>
    Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)

        ' When IsMyThrowRemoteEvent is false, neither the base handler nor this override reacts to
        ' the event.
        If Not IsMyThrowRemoteEvent() Then Exit Sub
        MyBase.GestisciEventiEntity(sender, e)
        Try
            ' This check runs before the bInLoadDoc exit, so edEt_bolli is reconfigured even while
            ' a document is loading, with bounds of plus or minus 99999999999.
            If e.TipoEvento.Trim = "CAUZIOSPES" Then
                If CType(oCleBoll, CLFVEBOLL).PDB_CauzioneSuSpese Then
                    Me.edEt_bolli.NTSSetParam(oMenu, oApp.Tr(Me, 129055176405718255, "Cauzioni"), _
                                                     oApp.FormatImporti, 13, _
                                                     -99999999999D, 99999999999D)
                End If
            End If

            ' Everything below is skipped while loading and for codes shorter than ten characters,
            ' because each Case key is exactly ten characters long.
            If bInLoadDoc Then Exit Sub
            If e.TipoEvento.Trim.Length < 10 Then Exit Sub

            ' One event can carry several codes, and each piece is matched on its first ten
            ' characters: "AGGCTVUOTI|RIORDRIGHE" refreshes the empties and then reorders the
            ' rows. Every piece reads the same e.Message.
            Dim e_split() As String = e.TipoEvento.Split("|"c)
            Dim e_message_split() As String
            Dim i As Integer
            For i = 0 To e_split.Length - 1
                If Not String.IsNullOrWhiteSpace(e_split(i)) _
                    AndAlso e_split(i).Length >= 10 Then

                    Select Case e_split(i).Substring(0, 10)
                        Case "VISUAPROMO"
                            ' Visualizza le promo non raggruppate per articolo
                            Dim frmHHPromo As New FRMHHPROM
                            ' The dialog works on the same entity and gets the current
                            ' document-type text, and it is disposed once its modal session ends.
                            frmHHPromo.Init(oMenu, Nothing, "", Nothing)
                            frmHHPromo.InitEntity(oCleBoll)
                            frmHHPromo.TipoDoc = cbTipoDoc.Text
                            frmHHPromo.ShowDialog()
                            frmHHPromo.Dispose()

                        Case "RIORDRIGHE"
                            ' Riordina le righe
                            tlbRiordinarighe_ItemClick(Nothing, Nothing)

                        Case "ELIMINACAU"
                            ' Elimina la cauzione con messaggio BUSNET nel tipoevento.
                            ' Essendo un messaggio senza return e con trascodifica, qua si deve controllare il numero di riga.
                            e_message_split = e.Message.Split("|"c)
                            If e_message_split.Length = 2 Then
                                Dim dtrVirtual As DataRow = Nothing
                                Dim nEc_rigain As Integer = NTSCInt(e_message_split(0))
                                Dim i2 As Integer
                                ' Scans the bound rows in order and handles only the first row
                                ' whose ec_riga matches; every branch below then leaves the loop.
                                For i2 = 0 To dcBollRighe.List.Count - 1
                                    If NTSCInt(CType(dcBollRighe.Item(i2), DataRowView)("ec_riga")) = nEc_rigain Then
                                        dcBollRighe.Position = i2

                                        ' Assigns Position a second time if the binding source did
                                        ' not move to the matched row.
                                        If Not dcBollRighe.Position = i2 Then
                                            dcBollRighe.Position = i2
                                        End If

                                        ' When the entity's pre-delete test refuses, or the grid
                                        ' deletion fails, the loop ends without deleting or
                                        ' saving.
                                        If oCleBoll.CorpoTestPreCancella(dcBollRighe.Position) Then
                                            If Not grvRighe.NTSDeleteRigaCorrente(dcBollRighe, False, dtrVirtual) Then
                                                Exit For
                                            End If
                                        Else
                                            Exit For
                                        End If
                                        ' After a successful delete, saves at the current
                                        ' position, passing the dtrVirtual that was handed to the
                                        ' delete call.
                                        CType(oCleBoll, CLEMGDOCU).RecordSalva(dcBollRighe.Position, True, dtrVirtual)

                                        Exit For
                                    End If
                                Next
                            End If

                        Case "AGGCTVUOTI"
                            ' Redraws all 60 empties slots from the current dttETC values.
                            PDB_VisualizzaCastellettoVuoti()

                        Case "AGGIMPTPBF"
                            ' The event message becomes the label text, and the sequence button is
                            ' shown only when that text is not blank after trimming.
                            Me.lbImpostazioniTPBF.Text = e.Message

                            Me.cmdCambiaSequenzaTPBF.Visible = (Me.lbImpostazioniTPBF.Text.Trim <> "")

                        Case "AGGTOTTPBF"
                            ' The totals button is enabled only when the message is exactly "=";
                            ' any other value disables it.
                            Me.tlbTotaliTPBF.Enabled = e.Message = "="

                    End Select
                End If
            Next

        Catch ex As Exception
            ' Any exception is reported through GestErr, and the remaining pieces of TipoEvento
            ' are not processed.
            GestErr(ex, Me, "")
        End Try

    End Sub
    Overrides Sub SetStato(ByVal nStato As Integer, ByVal bRicaricaGctlInStato1 As Boolean)

        ' The entity receives the new state before the base SetStato runs, so anything triggered
        ' during the base call already finds it set.
        CType(oCleBoll, CLFVEBOLL).PDB_StatoDocumento = nStato

        MyBase.SetStato(nStato, bRicaricaGctlInStato1)

        ' Tab visibility is recomputed only in state 1 and reads et_tipork from row 0 of dttET:
        ' EAD shows for types A, B, L and M.
        If nStato = 1 Then
            'Visualizzazione dati EAD nel documento:
            tsBoll.NTSTabPages("tabPageEAD").PageVisible = (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "A") Or (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "B") _
                                                          Or (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "L") Or (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "M")

            ' The CMR tab needs both the PDB_AttivaCMR flag and a type of A, B, L or M; without
            ' the flag it is always hidden.
            If CType(oCleBoll, CLFVEBOLL).PDB_AttivaCMR Then
                'Dati CMR visibili solo su tipi documento A, B, L e M
                tsBoll.NTSTabPages("tabPageCMR").PageVisible = (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "A") Or (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "B") _
                                                          Or (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "L") Or (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "M")

            Else
                tsBoll.NTSTabPages("tabPageCMR").PageVisible = False
            End If

            If CType(oCleBoll, CLFVEBOLL).PDB_AttivaVuoti Then
                ' Uses VB Like with PDB_TIPIDOCUMENTO as the pattern; a pattern of "[AB]" would
                ' show the tab for types A and B only.
                tsBoll.NTSTabPages("tabPageVuoti").PageVisible = (CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString Like CType(oCleBoll, CLFVEBOLL).PDB_TIPIDOCUMENTO)
            Else
                tsBoll.NTSTabPages("tabPageVuoti").PageVisible = False
            End If

            ' Runs on every entry to state 1, so the commissioning-account field always matches
            ' the checkbox.
            ImpostaContoCommittente()

        End If
    End Sub
    Overridable Sub ImpostaContoCommittente()

        Try

            ' When checked, the field's visibility and enabling go through the base
            ' GctlSetVisEnab. When unchecked, the field is disabled and et_hhcontocommit is forced
            ' to 0, so no stale account stays on the header.
            If Me.ckEt_hhcommittente.Checked Then

                MyBase.GctlSetVisEnab(Me.edEt_hhcontocommit, False)

            Else
                Me.edEt_hhcontocommit.Enabled = False
                CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_hhcontocommit") = 0
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the document's 60 empties slots (TESTAC) on the Vuoti page: container, description,
    ''' previous, delivered and returned quantity, balance (previous + delivered - returned) and
    ''' their values at the slot's price.
    ''' </summary>
    Overridable Sub PDB_VisualizzaCastellettoVuoti()
        Try
            ' A missing or empty dttETC leaves every label as it was.
            If CType(oCleBoll, CLEMGDOCU).dttETC Is Nothing OrElse CType(oCleBoll, CLEMGDOCU).dttETC.Rows.Count = 0 Then Exit Sub
            Dim rw As DataRow = CType(oCleBoll, CLEMGDOCU).dttETC.Rows(0)
            ' Slot i maps to the columns with suffix i and to controls found by name under
            ' cePageVuoti; Find(...)(0) needs every named control from 1 to 60 to exist.
            For i As Integer = 1 To 60
                Dim dPrec As Decimal = NTSCDec(rw("tm_hhprecvuoto" & i))
                Dim dCons As Decimal = NTSCDec(rw("tm_hhconsvuoto" & i))
                Dim dResi As Decimal = NTSCDec(rw("tm_hhresovuoto" & i))
                Dim dPrezzo As Decimal = NTSCDec(rw("tm_hhprzvuoto" & i))
                cePageVuoti.Controls.Find("lbTm_hhvuoto" & i, True)(0).Text = NTSCStr(rw("tm_hhvuoto" & i))
                cePageVuoti.Controls.Find("lbTm_hhdesvuoto" & i, True)(0).Text = NTSCStr(rw("tm_hhdesvuoto" & i))
                cePageVuoti.Controls.Find("lbTm_hhprecvuoto" & i, True)(0).Text = dPrec.ToString(oApp.FormatQta)
                cePageVuoti.Controls.Find("lbTm_hhconsvuoto" & i, True)(0).Text = dCons.ToString(oApp.FormatQta)
                ' Returned quantities use the fixed "0.###" format, while the other quantities use
                ' oApp.FormatQta.
                cePageVuoti.Controls.Find("edTm_hhresovuoto" & i, True)(0).Text = dResi.ToString("0.###")
                ' With previous 10, delivered 4, returned 3 and price 2.50, the balance is 11 and
                ' the values are 25.00, 10.00, 7.50 and 27.50.
                cePageVuoti.Controls.Find("lbXx_saldoQ" & i, True)(0).Text = (dPrec + dCons - dResi).ToString(oApp.FormatQta)
                cePageVuoti.Controls.Find("lbXx_precedentiV" & i, True)(0).Text = (dPrec * dPrezzo).ToString(oApp.FormatImporti)
                cePageVuoti.Controls.Find("lbXx_consegnatiV" & i, True)(0).Text = (dCons * dPrezzo).ToString(oApp.FormatImporti)
                cePageVuoti.Controls.Find("lbXx_resiV" & i, True)(0).Text = (dResi * dPrezzo).ToString(oApp.FormatImporti)
                cePageVuoti.Controls.Find("lbXx_saldoV" & i, True)(0).Text = ((dPrec + dCons - dResi) * dPrezzo).ToString(oApp.FormatImporti)
            Next
        Catch ex As Exception
            ' Any failure is reported and the slots after the failing one stay unchanged.
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub PDB_StampaSpumanti(ByVal nDestin As Integer, ByVal CausaleScarico As Integer, ByVal OraOperazione As String, ByVal Metodo As String, ByVal TotaleLitri As Decimal, ByVal TotaleGradi As Decimal, _
                             ByVal MonteGradi As Decimal, ByVal Saccarosio As Decimal, ByVal VinoOttenuto As String, ByVal LitriOttenuti As Decimal, ByVal GradoOttenuto As Decimal, _
                             ByVal NumVascaSciroppo As Integer, ByVal LitriVascaSciroppo As Decimal)

        Dim nRet As Integer = 0
        Dim sFormula As String = ""
        Dim i, j As Integer
        Dim dsName As String = ""
        Dim rptName As String = "BS15SPUM.rpt"

        Try
            dsName = "Reports9"
            ' The selection keeps MOVMAG rows of the current company and of this document's year,
            ' number, series and type from TESTA row 0, limited to the given unload causal and
            ' excluding mm_stasino 'N'.
            sFormula = "{MOVMAG.codditt} = '" & MyBase.DittaCorrente & "' And " & _
                       "{MOVMAG.mm_anno} = " & dsBoll.Tables("TESTA").Rows(0)("et_anno").ToString & " AND " & _
                       "{MOVMAG.mm_numdoc} = " & dsBoll.Tables("TESTA").Rows(0)("et_numdoc").ToString & " AND " & _
                       "{MOVMAG.mm_serie} = '" & dsBoll.Tables("TESTA").Rows(0)("et_serie").ToString & "' AND " & _
                       "{MOVMAG.mm_tipork} = '" & dsBoll.Tables("TESTA").Rows(0)("et_tipork").ToString & "' AND " & _
                       "{MOVMAG.mm_causale} = " & CausaleScarico.ToString & " AND " & _
                       "{MOVMAG.mm_stasino} <> 'N'"

            ' With bUsaKeyMag set, the selection also ties KEYMAG to the movement's warehouse.
            If CType(oCleBoll, CLEMGDOCU).bUsaKeyMag Then
                sFormula = sFormula + " AND {KEYMAG.km_magaz} = {MOVMAG.mm_magaz}"
            End If

            ' Type B documents additionally exclude mm_stasino 'D'.
            If CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_tipork").ToString = "B" Then
                sFormula = sFormula + " AND {MOVMAG.mm_stasino}<>'D'"
            End If

            ' Returns a two-dimensional array with one column per job, starting at column 1. Row 0
            ' holds the job handle, row 2 the selection template, rows 3 to 12 the formula names
            ' and rows 13 to 22 their templates. Nothing returned means nothing is printed.
            Dim nOut As Object = oMenu.ReportPEInit(MyBase.DittaCorrente, Me, "BSVEBOLL", _
                                          dsName, dsBoll.Tables("TESTA").Rows(0)("et_tipork").ToString, _
                                          0, nDestin, rptName, False, "Stampa documento", False)

            If (nOut Is Nothing) Then Exit Sub

            For j = 1 To UBound(nOut, 2)
                ' Text parameters are wrapped in single quotes, while numbers go through
                ' ConvStrRpt. nRet is overwritten by each call and is never checked.
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "DATAOPERAZIONE", "'" + NTSCDate(dsBoll.Tables("TESTA").Rows(0)("et_datpar")).ToShortDateString + "'")
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "ORAOPERAZIONE", "'" + OraOperazione + "'")
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "METODO", "'" + Metodo + "'")
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "TOTALELITRI", SytaVan.CLN__STD.ConvStrRpt(TotaleLitri.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "TOTALEGRADI", SytaVan.CLN__STD.ConvStrRpt(TotaleGradi.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "MONTEGRADI", SytaVan.CLN__STD.ConvStrRpt(MonteGradi.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "SACCAROSIO", SytaVan.CLN__STD.ConvStrRpt(Saccarosio.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "VINOOTTENUTO", "'" + VinoOttenuto + "'")
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "LITRIOTTENUTI", SytaVan.CLN__STD.ConvStrRpt(LitriOttenuti.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "GRADOOTTENUTO", SytaVan.CLN__STD.ConvStrRpt(GradoOttenuto.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "NUMVASCASCIROPPO", SytaVan.CLN__STD.ConvStrRpt(NumVascaSciroppo.ToString))
                nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), "LITRIVASCASCIROPPO", SytaVan.CLN__STD.ConvStrRpt(LitriVascaSciroppo.ToString))
                ' CrpeResolveFormula combines the job's own selection template with sFormula.
                nRet = oMenu.PESetSelectionFormula(NTSCInt(nOut(0, j)), CrpeResolveFormula(Me, CStr(nOut(2, j)), sFormula))

                For i = 3 To 12

                    ' Blank formula names are skipped, and each name i takes the template stored
                    ' ten rows below it.
                    If Trim(CStr(nOut(i, j))) <> "" Then
                        nRet = oMenu.PESetFormula(NTSCInt(nOut(0, j)), CStr(nOut(i, j)), CrpeResolveFormula(Me, CStr(nOut(i + 10, j)), ""))
                    End If

                Next
                ' Each job starts only after all of its formulas and its selection have been set.
                nRet = oMenu.ReportPEVai(NTSCInt(nOut(0, j)))

            Next

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Overrides Sub FRMVEBOLL_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.FRMVEBOLL_ActivatedFirst(sender, e)

        ' The key check runs after the base first-activation handler has finished, and the form
        ' closes when the check fails.
        If Not ControlloChiaveAttivazione() Then MyBase.Close()

    End Sub
    Overrides Sub FRMVEBOLL_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.FRMVEBOLL_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Returns True in demo mode, or when the decoded activation key splits into exactly six '|'
    ''' fields. Fields 0, 1, 2, 3 and 5 must equal the serial, VAT number, user count, version and
    ''' module serial, and field 4 must equal or exceed the service release.
    ''' </summary>
    Private Function ControlloChiaveAttivazione() As Boolean
        Dim bRet As Boolean = False
        Dim dsKey As New DataSet

        Dim sNumUtenti As String = ""
        Dim sVersione As String = ""
        Dim sServiceRelease As String = ""
        Dim sMatricola As String = ""
        Dim sPartitaIva As String = ""
        Dim sMatricola15gradi As String = ""

        Dim sChiaveAttivazione15gradi As String = ""
        Dim sChiaveDecodificata As String = ""

        Try
            ' Exit Try still runs Finally, but with bRet already True no message is shown.
            If oApp.ActKey.Demo = "S" Then bRet = True : Exit Try

            ' When GetActkey returns False, bRet stays False and the Finally block shows the
            ' error.
            If oClfBoll.oClhBoll.GetActkey(oApp.Profilo, My.Computer.Name, dsKey) Then

                sNumUtenti = oApp.ActKey.Utenti.ToString
                sVersione = oApp.BUSNET_VERSION.ToString
                ' Only the text before the first space of the service release is kept, in upper
                ' case.
                sServiceRelease = oApp.BUSNET_SERVICERELEASE.Split(" "c)(0).ToUpper

                ' Property names are matched case-insensitively, and when several rows match, the
                ' last one wins.
                For Each r As DataRow In dsKey.Tables("ACTKEY").Rows
                    If NTSCStr(r("re_nomprop")).ToLower = "matricola" Then sMatricola = NTSCStr(r("re_valprop"))
                    If NTSCStr(r("re_nomprop")).ToLower = "partitaiva" Then sPartitaIva = NTSCStr(r("re_valprop"))
                Next

                For Each r As DataRow In dsKey.Tables("ACTKEY15").Rows
                    If NTSCStr(r("re_nomprop")).ToLower = "matricola15gradi" Then sMatricola15gradi = NTSCStr(r("re_valprop"))
                    If NTSCStr(r("re_nomprop")).ToLower = "chiaveattivazione" Then sChiaveAttivazione15gradi = NTSCStr(r("re_valprop"))
                Next

                ' An empty or missing key leaves bRet False.
                If Not String.IsNullOrEmpty(sChiaveAttivazione15gradi) Then
                    sChiaveDecodificata = Chiave15gradi.Decodifica(sChiaveAttivazione15gradi)

                    Dim sVetChiave() As String = sChiaveDecodificata.Split("|"c)
                    If sVetChiave.Length = 6 Then
                        If sVetChiave(0) = sMatricola AndAlso sVetChiave(1) = sPartitaIva AndAlso sVetChiave(2) = sNumUtenti AndAlso sVetChiave(3) = sVersione AndAlso sVetChiave(5) = sMatricola15gradi Then
                            ' The release fields are compared as strings, not as numbers.
                            If sVetChiave(4) = sServiceRelease OrElse sVetChiave(4) > sServiceRelease Then bRet = True
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            ' Shown whenever the result is False, including after an exception.
            If Not bRet Then oApp.MsgBoxErr("Modulo 15gradi non attivato. Richiedere la chiave di attivazione ed inserirla con il programma 'Dati generali' (menu T-1-1)")
        End Try

        Return bRet
    End Function

End Class
