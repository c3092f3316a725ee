' Handles the toolbar, tab and grid events of a delivery note form whose document entity oCleBoll
' is used as CLEMGDOCU or CLFVEBOLL. The EAD reserve print builds a record selection string in
' PDB_Stampa_SelectionFormula, then sets formulas on every report returned by oMenu.ReportPEInit
' and opens each one. Tab and row changes refresh the TPBF settings display, the empty containers
' summary and the header totals. The zoom handler fills article, lot or customer fields, and can
' add one body row per extra article picked. The modal dialogs for frequent articles and sparkling
' wine declarations write into the entity, adding rows to dttEC through RecordSalva or saving and
' printing. Entity flags changed along the way are put back afterwards.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STR
Imports SytaVan.CLC__STR
Imports SytaVan.Global
Imports System.Math
Imports DevExpress.XtraEditors
Imports SytaVan.CLE__APP
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports SytaVan.CLEMGDOCU
Imports AcciseAuto

Partial Public Class FROVEBOLL
    Inherits FRMVEBOLL


    '---------------------------------
    ' STAMPA BOLLA AVVIAMENTO EAD
    '---------------------------------
    Public Overridable Sub Stampa_AvviaEADRiserva(ByVal Tipork As String, ByVal Anno As Integer, _
                                           ByVal Serie As String, ByVal Numdoc As Integer, _
                                           ByVal ImportoCauzioneCalcolato As Decimal)
        Dim nInd, nRow, nErr As Integer
        Dim strFormula, strGruppo, strOpzioni, strNomeReport As String
        ' vArApp is the two-dimensional array from ReportPEInit, with reports along its second
        ' dimension. For each report, index 0 holds the report handle, index 2 the selection
        ' formula text, indices 3 to 12 extra formula names and indices 13 to 22 their
        ' expressions.
        Dim vArApp As Object

        ' The report file and group name are passed to ReportPEInit, which looks up the reports
        ' linked to this document type.
        strNomeReport = "BS15EAD_riserva.rpt"
        strGruppo = "Reports15"
        strOpzioni = ""

        Try
            'Carica la stringa di selezione
            strFormula = PDB_Stampa_SelectionFormula(Tipork, Anno, Serie, Numdoc)
            ' An empty string means nothing was assigned to the filter, for example when an
            ' exception was caught before the first assignment finished, so no report is started.
            If strFormula.Length = 0 Then Exit Sub

            'Inizializza la stampa
            vArApp = oMenu.ReportPEInit _
                            (DittaCorrente, Me, "BSVEBOLL", strGruppo, Tipork, TVI.TipoReport.Documenti, _
                            TPV.TipoVisReport.Anteprima, strNomeReport, False, "Stampa EAD riserva", False)

            'La funzione ha restituito errore
            If vArApp Is Nothing Then Exit Sub

            'Scorre tutti i reports associati
            For nRow = 1 To UBound(vArApp, 2)
                'Formula da attivare
                nErr = oMenu.PESetSelectionFormula _
                    (NTSCInt(vArApp(0, nRow)), CrpeResolveFormula(Me, CStr(vArApp(2, nRow)), strFormula))

                'Contatori
                nErr = oMenu.PESetFormula(NTSCInt(vArApp(0, nRow)), "NTSSTAMPAFIRMA" & Chr(0), _
                                          (IIf(oCleBoll.oFirma Is Nothing, "'N'", "'S'").ToString() & Chr(0)))

                ' The deposit amount is formatted with two decimals and the current culture's
                ' separators, inside single quotes, so the report gets a string literal. For
                ' example, 1234.5 gives '1,234.50' under an English culture. Every formula name
                ' and value here ends with Chr(0), as in the NTSSTAMPAFIRMA call just above.
                nErr = oMenu.PESetFormula(NTSCInt(vArApp(0, nRow)), "IMPORTOCAUZIONE" & Chr(0), _
                                          String.Format("'{0:N2}'", ImportoCauzioneCalcolato) & Chr(0))

                ' The list of units of measure comes from oClfBoll and is wrapped in single quotes
                ' exactly as it is returned.
                nErr = oMenu.PESetFormula(NTSCInt(vArApp(0, nRow)), "ELENCOUMSCATOLE" & Chr(0), _
                                          String.Format("'{0}'", oClfBoll.PDB_ElencoUMScatole) & Chr(0))

                ' Extra formulas are paired by an offset of ten: the name in slot 3 uses the
                ' expression in slot 13, and so on up to 12 and 22. Slots with a blank name are
                ' skipped.
                For nInd = 3 To 12
                    If Trim(vArApp(nInd, nRow)) <> "" Then
                        nErr = oMenu.PESetFormula(NTSCInt(vArApp(0, nRow)), vArApp(nInd, nRow), _
                                                    CrpeResolveFormula(Me, vArApp(nInd + 10, nRow), ""))

                    End If
                Next

                'Vai all'oggetto
                nErr = oMenu.ReportPEVai(NTSCInt(vArApp(0, nRow)))


            Next

        Catch ex As Exception
            ' An exception stops the loop, so reports after the failing one are not opened.
            GestErr(ex, Me)

        End Try
    End Sub


    '---------------------------------
    Public Overridable Function PDB_Stampa_SelectionFormula(ByVal Tipork As String, ByVal Anno As Integer, _
                                                     ByVal Serie As String, ByVal Numdoc As Integer) _
                                                     As String
        '---------------------------------
        Dim strWhere As String = ""
        Try
            ' The base filter keeps movements of the current company whose mm_stasino is not 'N',
            ' and only articles whose ar_hhcpa is W200 or W300. When bUsaKeyMag is set it also
            ' keeps only KEYMAG rows with km_rigaid 1. String values go through ConvStrRpt, while
            ' numbers are concatenated as they are.
            strWhere = "{MOVMAG.codditt} = " & ConvStrRpt(DittaCorrente) & _
                       " AND {MOVMAG.mm_stasino} <> 'N'" & _
                       IIf(CType(oCleBoll, CLEMGDOCU).bUsaKeyMag, " AND {KEYMAG.km_rigaid} = 1", "").ToString() & _
                       " AND ({ARTICO.ar_hhcpa} = 'W200' OR {ARTICO.ar_hhcpa} = 'W300') "

            ' The document key fields are appended after the base filter, which already ends with
            ' a space. For example, Numdoc 15 adds " AND {MOVMAG.mm_numdoc} = 15".
            strWhere = strWhere & "AND {MOVMAG.mm_tipork} = " & ConvStrRpt(Tipork) & _
                       " AND {MOVMAG.mm_anno} = " & Anno & _
                       " AND {MOVMAG.mm_serie} = " & ConvStrRpt(Serie) & _
                       " AND {MOVMAG.mm_numdoc} = " & Numdoc

        Catch ex As Exception
            GestErr(ex, Me)

        End Try
        ' After an exception the string is returned as it stood when the error occurred, and it
        ' may be empty or partial.
        Return strWhere

    End Function


    '---------------------------------------------
    Public Overrides Sub tsBoll_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs)
        '---------------------------------------------
        MyBase.tsBoll_SelectedPageChanged(sender, e)

        Try
            ' The base handler has already run. During unload nothing else is touched, and Finally
            ' still resets the cursor.
            If CType(oCleBoll, CLEMGDOCU).bInUnload Then
                Exit Sub
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' On the second tab the TPBF settings are shown for -1 rather than for a grid row
            ' handle.
            If e.Page.Name = "TabPage2" Then
                CType(Me.oCleBoll, CLFVEBOLL).VisuaImpostazioniTPBF(-1)
            End If

            ' NumTabDA and NumTabVuoti are one-based, which is why 1 is subtracted. The DA frame
            ' on the CMR page is editable only while the header field et_hhda is blank, and this
            ' needs dttET to hold a row. On any other page the frame is enabled again.
            If e.Page.Equals(tsBoll.TabPages(NumTabDA - 1)) Then
                cePageCMR.fmDA.Enabled = (NTSCStr(CType(oCleBoll, CLEMGDOCU).dttET.Rows(0)("et_hhda")).Trim = "")
            Else
                cePageCMR.fmDA.Enabled = True
            End If

            If e.Page.Equals(tsBoll.TabPages(NumTabVuoti - 1)) Then
                ' Opening the empty containers tab sets the customer label from TestClienteVuoti
                ' and then redraws the deposit summary.
                cePageVuoti.lbXx_vuotideposito.Text = CType(Me.oCleBoll, CLFVEBOLL).TestClienteVuoti

                'ripopola i vuoti in deposito
                PDB_VisualizzaCastellettoVuoti()
            End If

            If e.PrevPage.Equals(tsBoll.TabPages(NumTabVuoti - 1)) Then

                ' When leaving that tab with a document number other than zero, bindings are
                ' removed, totals are recalculated on the entity and bindings are recreated, so
                ' the header shows the new totals.
                If NTSCInt(edNumDoc.Text) <> 0 Then
                    NTSFormClearDataBinding(Me)

                    CType(Me.oCleBoll, CLEMGDOCU).CalcolaTotali()
                    Bindcontrols()
                End If

            End If

        Catch ex As Exception
            GestErr(ex, Me)

        Finally
            ' Runs on every path, including the early exit during unload.
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub


    '-------------------------------------------
    Public Overrides Sub grvRighe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        '-------------------------------------------
        MyBase.grvRighe_NTSFocusedRowChanged(sender, e)

        ' A Nothing argument skips the TPBF refresh, and only the base handling runs.
        If Not e Is Nothing Then
            Me.oClfBoll.VisuaImpostazioniTPBF(e.FocusedRowHandle)
        End If

    End Sub

    '-------------------------------------------
    Public Overrides Sub grvRighe_NTSFocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs)
        '-------------------------------------------
        MyBase.grvRighe_NTSFocusedColumnChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Each click moves PDB_RigaImpostazioneTPBF to the next setting row and opens a new grid line.
    ''' Focus goes to the serial column when it is visible and barcode decoding is allowed,
    ''' otherwise to the article code. The TPBF display is then refreshed for the new focused line.
    ''' </summary>
    Private Sub cmdCambiaSequenzaTPBF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCambiaSequenzaTPBF.Click
        '-----------------------------------------
        'viene cambiata la riga nella gestione
        'dell'impostazione TPBF
        '-----------------------------------------

        oClfBoll.PDB_RigaImpostazioneTPBF += 1

        grvRighe.NTSNuovo("")
        grvRighe.Focus()

        If ec_matric.Visible And Not CType(oCleBoll, CLEMGDOCU).bDisabilitaDecodificaBarcode Then
            grvRighe.FocusedColumn = ec_matric
        Else
            grvRighe.FocusedColumn = ec_codart
        End If

        oClfBoll.VisuaImpostazioniTPBF(grvRighe.FocusedRowHandle)

    End Sub

    Private Sub tlbTotaliTPBF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbTotaliTPBF.ItemClick
        Dim nQta As Decimal
        '----------------------------------------------------------
        'se si calcola il totale nella riga e il vino e` un TPBF
        'e la quantita` e` a zero provvede a calcolarla
        '----------------------------------------------------------

        'calcolo quantita`
        If Not grvRighe.NTSGetCurrentDataRow() Is Nothing AndAlso grvRighe.NTSGetCurrentDataRow.RowState = DataRowState.Added AndAlso NTSCDec(grvRighe.NTSGetCurrentDataRow("ec_quant")) = 0 Then
            ' The quantity is filled in only for a newly added line whose quantity is still zero.
            ' PDB_CalcolaQuantitaTPBF receives nQta for the focused row, and the value left in
            ' nQta is written only when the call returns True.
            nQta = 0

            If oClfBoll.PDB_CalcolaQuantitaTPBF(grvRighe.FocusedRowHandle, nQta) Then
                grvRighe.NTSGetCurrentDataRow().Item("ec_quant") = nQta
            End If
        End If

    End Sub

    '----------------------------------------------------
    Public Overrides Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        '----------------------------------------------------
        Dim ctl As Control = Nothing
        ' keyPar carries the zoom parameters in, and after a multiple selection it carries the
        ' chosen rows back in oParam.
        Dim keyPar As New CLE__CLDP
        Dim strFast As String

        ctl = NTSFindControlForZoom()
        If ctl Is Nothing Then Exit Sub

        ' The grid is recognised by its type name containing "NTSGrid". The fast zoom text is
        ' taken from the cell value being edited.
        If ctl.GetType.ToString.IndexOf("NTSGrid") > -1 Then
            strFast = NTSCStr(grvRighe.EditingValue)
            SetFastZoom(strFast, keyPar)
            'vediamo se siamo su codice di tipo prodotto o analogo acquisto
            If grvRighe.FocusedColumn.Equals(ec_codart) Then
                'lanciamo lo zoom
                NTSZOOM.strIn = NTSCStr(grvRighe.EditingValue)
                keyPar.nMagaz = NTSCInt(edEt_magaz.Text)
                keyPar.nListino = NTSCInt(edEt_listino.Text)
                keyPar.lContoCF = CType(oCleBoll, CLEMGDOCU).lContoCF
                keyPar.bTipoProposto = False
                If grvRighe.FocusedRowHandle >= 0 Then
                    ' The data row behind the focused grid line is read. The allowed
                    ' categories come from the TPBF setting row stored on that line.
                    keyPar.strIntegr = CType(oCleBoll, CLFVEBOLL).PDB_CategorieAmmesse(NTSCInt(grvRighe.NTSGetCurrentDataRow()("ec_hhrifrigatpbf")))
                Else
                    ' When no data row is focused, the categories come from the current TPBF
                    ' setting row. When that row is 0, -1 is used as the default.
                    If CType(oCleBoll, CLFVEBOLL).PDB_RigaImpostazioneTPBF <> 0 Then
                        keyPar.strIntegr = CType(oCleBoll, CLFVEBOLL).PDB_CategorieAmmesse(CType(oCleBoll, CLFVEBOLL).PDB_RigaImpostazioneTPBF)
                    Else
                        'caso di default
                        keyPar.strIntegr = CType(oCleBoll, CLFVEBOLL).PDB_CategorieAmmesse(-1)
                    End If
                End If
                NTSZOOM.ZoomStrIn("ZOOMARTICO", DittaCorrente, keyPar)
                ' A result of "*" marks a multiple selection, with the chosen article codes in the
                ' codart column of the DataTable in oParam.
                If NTSZOOM.strIn = "*" Then
                    'caso di selezione multipla
                    If Not keyPar.oParam Is Nothing Then
                        If CType(keyPar.oParam, DataTable).Rows.Count > 0 Then
                            'selezione multipla codice articolo
                            If NTSCStr(CType(keyPar.oParam, DataTable).Rows(0)("codart")) <> NTSCStr(grvRighe.GetFocusedValue) Then
                                ' The first code replaces the focused cell only when it differs.
                                ' If more articles were chosen and xxo_codtagl is zero, the
                                ' quantity of that line becomes 1.
                                grvRighe.SetFocusedValue(NTSCStr(CType(keyPar.oParam, DataTable).Rows(0)("codart")))
                                If CType(keyPar.oParam, DataTable).Rows.Count > 1 Then
                                    'aggiusto la quantita`
                                    If NTSCInt(grvRighe.NTSGetCurrentDataRow.Item("xxo_codtagl")) = 0 Then
                                        grvRighe.NTSGetCurrentDataRow.Item("ec_quant") = 1
                                    End If
                                End If
                            End If
                            'cancelliamo la riga appena inserita
                            CType(keyPar.oParam, DataTable).Rows(0).Delete()
                            ' Delete followed by AcceptChanges removes the first row, so the table
                            ' keeps only the extra codes. With three codes chosen, the first fills
                            ' the current line and two new lines follow.
                            CType(keyPar.oParam, DataTable).AcceptChanges()
                            If CType(keyPar.oParam, DataTable).Rows.Count > 0 Then
                                'NOTA BENE: questi campi assumeranno il valore che hanno sulla testata
                                CType(oCleBoll, CLEMGDOCU).bInInsertArticoDaZoom = True
                                If Not CType(oCleBoll, CLEMGDOCU).RecordSalva(dcBollRighe.Position, False, Nothing) Then
                                    CType(oCleBoll, CLEMGDOCU).bInInsertArticoDaZoom = False
                                    Exit Sub
                                End If

                                For Each rKey As DataRow In CType(keyPar.oParam, DataTable).Rows
                                    CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Add(CType(oCleBoll, CLEMGDOCU).dttEC.NewRow)
                                    With CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1)
                                        ' Assigning "." first ensures that the company code is
                                        ' really changed when DittaCorrente is written.
                                        .Item("codditt") = "."
                                        .Item("codditt") = DittaCorrente
                                        .Item("ec_codart") = rKey.Item("codart").ToString
                                        If NTSCInt(.Item("xxo_codtagl")) = 0 Then
                                            .Item("ec_quant") = 1
                                        End If
                                    End With
                                    ' Each new line is checked by RecordSalva at its own index.
                                    ' Lines that fail are deleted and the loop goes on with the
                                    ' next code.
                                    If Not CType(oCleBoll, CLEMGDOCU).RecordSalva(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1, False, Nothing) Then
                                        CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
                                        'non importa che ci sia errore, al lancio le rimettiamo a schermo quelle lette dallo zoom
                                    End If
                                Next
                                CType(oCleBoll, CLEMGDOCU).bInInsertArticoDaZoom = False
                            End If
                            ' Emptying the selection table leaves oParam with no rows once the
                            ' lines have been added.
                            CType(keyPar.oParam, DataTable).Clear()
                        End If
                    End If
                Else
                    ' On a single selection the cell is written only if the zoom returned a
                    ' different code.
                    If NTSZOOM.strIn <> NTSCStr(grvRighe.EditingValue) Then
                        'Nuovo cod. prodotto
                        grvRighe.SetFocusedValue(NTSZOOM.strIn)
                    End If
                End If
            ElseIf grvRighe.FocusedColumn.Equals(xxo_lottox) Then
                'siamo sul lotto analogo accisa
                If NTSCStr(grvRighe.GetRowCellValue(grvRighe.FocusedRowHandle, ec_codart)).Trim = "" Then
                    'articolo non caricato
                    oApp.MsgBoxInfo(oApp.Tr(Me, 128776114956390000, "Indicare prima il codice articolo"))
                    Exit Sub
                End If

                'lanciamo lo zoom
                NTSZOOM.strIn = NTSCStr(grvRighe.EditingValue)
                ' The lot zoom receives the row's article code in strTipo and its ec_fase value in
                ' nAnno.
                keyPar.strTipo = NTSCStr(grvRighe.GetRowCellValue(grvRighe.FocusedRowHandle, ec_codart))
                keyPar.nAnno = NTSCInt(grvRighe.GetRowCellValue(grvRighe.FocusedRowHandle, ec_fase))
                NTSZOOM.ZoomStrIn("ZOOMANALOTTI", DittaCorrente, keyPar)
                ' The new lot is written only when it differs from the value being edited.
                If NTSZOOM.strIn <> NTSCStr(grvRighe.EditingValue) Then
                    'Nuovo lotto
                    grvRighe.SetFocusedValue(NTSZOOM.strIn)
                End If
            Else
                MyBase.tlbZoom_ItemClick(sender, e)
            End If

        ElseIf edEt_hhcontocommit.Focused Then
            'cliente
            strFast = edEt_hhcontocommit.Text

            SetFastZoom(strFast, keyPar)

            ' SetFastZoom may change strFast, and the changed text is put back in the field before
            ' the zoom opens.
            edEt_hhcontocommit.Text = strFast

            'lanciamo lo zoom
            NTSZOOM.strIn = edEt_hhcontocommit.Text
            ' The account zoom is limited to type "C" with nMastro 0, shown as a grid and with the
            ' type proposed.
            keyPar.bVisGriglia = True
            keyPar.bTipoProposto = True
            keyPar.nMastro = 0
            keyPar.strTipo = "C"
            NTSZOOM.ZoomStrIn("ZOOMANAGRA", DittaCorrente, keyPar)
            If NTSZOOM.strIn <> edEt_hhcontocommit.Text Then
                ' The field is written through NTSTextDB only when the zoom returned a different
                ' account.
                edEt_hhcontocommit.NTSTextDB = NTSZOOM.strIn
            End If

        Else
            ' Zoom on any other control goes to the base form.
            MyBase.tlbZoom_ItemClick(sender, e)

        End If
    End Sub

    Public Overridable Sub tlbMostoConcentrato_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMostoConcentrato.ItemClick
        Dim keyPar As New CLE__CLDP
        Dim cModulo As FRMHHMOCO = Nothing

        Try
            ' The dialog works on the same entity through InitEntity, and it is always disposed in
            ' Finally.
            cModulo = New FRMHHMOCO

            cModulo.Init(oMenu, keyPar, DittaCorrente, Nothing)

            cModulo.InitEntity(oCleBoll)
            cModulo.ShowDialog()

        Catch ex As Exception
            GestErr(ex, Me)

        Finally
            If Not cModulo Is Nothing Then
                cModulo.Dispose()
            End If
            cModulo = Nothing
        End Try
    End Sub

    Public Overridable Sub tlbRiclassificazione_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRiclassificazione.ItemClick
        Dim keyPar As New CLE__CLDP
        Dim cModulo As FRMHHRICA = Nothing

        Try
            ' Same pattern as the must dialog: modal, tied to oCleBoll and disposed in Finally.
            cModulo = New FRMHHRICA

            cModulo.Init(oMenu, keyPar, DittaCorrente, Nothing)

            cModulo.InitEntity(oCleBoll)
            cModulo.ShowDialog()

        Catch ex As Exception
            GestErr(ex, Me)

        Finally
            If Not cModulo Is Nothing Then
                cModulo.Dispose()
            End If
            cModulo = Nothing

        End Try
    End Sub

    Public Overridable Sub tlbDichiarazioneSpum_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDichiarazioneSpum.ItemClick
        Dim keyPar As New CLE__CLDP
        Dim cModulo As FRMHHSPUM = Nothing
        ' The flag is restored in Finally, so the dialog cannot leave the reopen-on-save setting
        ' changed, even when saving or printing throws.
        Dim bRiapriDocSuSalvaPrec As Boolean = CType(oCleBoll, CLEMGDOCU).bRiapriDocSuSalva

        Try
            cModulo = New FRMHHSPUM

            cModulo.Init(oMenu, keyPar, DittaCorrente, Nothing)

            cModulo.InitEntity(oCleBoll)
            cModulo.ShowDialog()

            ' Saving and printing happen only when the CORPO table has more than one row.
            ' Reopen-on-save is forced on for this save.
            If CType(oCleBoll, CLEMGDOCU).dsShared.Tables("CORPO").Rows.Count > 1 Then
                CType(oCleBoll, CLEMGDOCU).bRiapriDocSuSalva = True
                Salva(True, False)

                ' The declaration values are read from the dialog's controls after it closes. This
                ' must stay ahead of the Dispose in Finally.
                PDB_StampaSpumanti(0, NTSCInt(cModulo.edCausaleScarico.Text), cModulo.edOraDichiarazione.Text, cModulo.edMetodo.Text, _
                                   NTSCDec(cModulo.edLitriTotale.Text), NTSCDec(cModulo.edGradoTotale.Text), NTSCDec(cModulo.edMontegradiTotale.Text), _
                                   NTSCDec(cModulo.edSaccarosioTotale.Text), cModulo.xxCodVinoOttenuto.Text, NTSCDec(cModulo.edQtaVinoOttenuto.Text), _
                                   NTSCDec(cModulo.edGradoVinoOttenuto.Text), NTSCInt(cModulo.edVascaSciroppo.Text), NTSCDec(cModulo.LitriVascaSciroppo))
            End If

        Catch ex As Exception
            GestErr(ex, Me)

        Finally
            If Not cModulo Is Nothing Then
                cModulo.Dispose()
            End If
            cModulo = Nothing
            ' Puts back the reopen-on-save value captured before the dialog opened.
            CType(oCleBoll, CLEMGDOCU).bRiapriDocSuSalva = bRiapriDocSuSalvaPrec

        End Try
    End Sub

    Public Overridable Sub tlbFrequenti_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbFrequenti.ItemClick
        Dim keyPar As New CLE__CLDP
        Dim cModulo As FRMHHFREQ = Nothing
        ' Lot checks are turned off while the chosen rows are imported, and the previous value is
        ' restored in Finally.
        Dim nOldVal As Boolean = CType(oCleBoll, CLEMGDOCU).bDisabilitaCheckLotti

        Try
            cModulo = New FRMHHFREQ

            cModulo.Init(oMenu, keyPar, DittaCorrente, Nothing)

            cModulo.InitEntity(oCleBoll)
            cModulo.ShowDialog()

            'import righe
            CType(oCleBoll, CLEMGDOCU).bDisabilitaCheckLotti = True
            ' The dialog returns its rows in keyPar.ctlPar1 as a DataRowCollection.
            For Each r As DataRow In CType(keyPar.ctlPar1, DataRowCollection)
                ' A positive quantity in fr_qtaric gives a quantity line with zero packages, and
                ' it takes precedence when both fields are set. Otherwise a positive
                ' fr_qtariccolli gives a package line with no quantity assigned here. Rows with
                ' both fields at zero are skipped.
                If NTSCDec(r("fr_qtaric")) > 0 Then
                    'articolo in qta
                    CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Add(CType(oCleBoll, CLEMGDOCU).dttEC.NewRow)
                    With CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1)
                        .Item("codditt") = "."
                        .Item("codditt") = oCleBoll.strDittaCorrente
                        .Item("ec_codart") = NTSCStr(r("fr_codart"))
                        .Item("ec_colli") = 0
                        .Item("ec_quant") = NTSCDec(r("fr_qtaric"))
                        .Item("ec_stasino") = NTSCStr(r("fr_stasino"))

                    End With
                    ' A line that fails RecordSalva is deleted, and the import goes on with the
                    ' next row.
                    If Not CType(oCleBoll, CLEMGDOCU).RecordSalva(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1, False, Nothing) Then
                        CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
                        'non importa che ci sia errore, al lancio le rimettiamo a schermo quelle lette dallo zoom
                    End If
                ElseIf NTSCDec(r("fr_qtariccolli")) > 0 Then
                    'articolo a colli
                    CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Add(CType(oCleBoll, CLEMGDOCU).dttEC.NewRow)
                    With CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1)
                        .Item("codditt") = "."
                        .Item("codditt") = oCleBoll.strDittaCorrente
                        .Item("ec_codart") = NTSCStr(r("fr_codart"))
                        .Item("ec_colli") = NTSCDec(r("fr_qtariccolli"))
                        .Item("ec_stasino") = NTSCStr(r("fr_stasino"))
                    End With
                    ' The same check applies to package lines: failures are deleted and the loop
                    ' continues.
                    If Not CType(oCleBoll, CLEMGDOCU).RecordSalva(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1, False, Nothing) Then
                        CType(oCleBoll, CLEMGDOCU).dttEC.Rows(CType(oCleBoll, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
                        'non importa che ci sia errore, al lancio le rimettiamo a schermo quelle lette dallo zoom
                    End If
                End If
            Next

        Catch ex As Exception
            GestErr(ex, Me)

        Finally
            ' Restored on every path, including when the dialog or the import throws.
            CType(oCleBoll, CLEMGDOCU).bDisabilitaCheckLotti = nOldVal
            If Not cModulo Is Nothing Then
                cModulo.Dispose()
            End If
            cModulo = Nothing
        End Try
    End Sub

End Class
