' Computes line values and document totals for a document whose header is row 0 of dttET and whose
' lines are in dttEC. CalcolaTotali first runs the vuoti pass when the feature is active and the
' document qualifies. That pass checks the document type, resets and reloads vuoti, and passes
' each eligible line to PDB_TrovaVuoto. For clients matching PDB_ADDEBITOVUOTI it then runs either
' the deferred or the immediate Cauzione calculation, after which CalcolaTotali calls the base
' totals and adds package weights to et_peso. PDB_CalcoloCauzioneDifferita rebuilds row 0 of
' dttETC_PREC from earlier documents and books the resulting amount on header fields or as a new
' line, while PDB_CalcolaValore prices one md_ row through oCondCommerciali.
Imports System
Imports System.Data
Imports SytaVan.CLN__STD
'================================================================================
'--------------------------------------------------------------------------------
' BOLLA 
'--------------------------------------------------------------------------------
Partial Public Class CLFVEBOLL : Inherits CLEVEBOLL
    '--------------------------------------------------------------------------------------


    Public Overridable Function PDB_CalcolaValore(ByVal rw As DataRow) As Decimal
        ' Returns the discounted value of one row's quantity, priced through the commercial
        ' conditions for the header's account, price list, date and currency; it stays 0 when the
        ' conditions object cannot be set up or no condition is found.
        Dim Prezzo As Decimal = 0
        If SettaCondCommerciali_IstanziaNTSCondCommerciali() Then
            oCondCommerciali.bCalcolaPrezzo = True
            ' The article comes from md_codfigli and the quantity from md_quant, so rw must carry
            ' both columns; every other input is read from header row 0 of dttET or set to a fixed
            ' value.
            oCondCommerciali.Input.strCodart = CLN__STD.NTSCStr(rw("md_codfigli"))
            oCondCommerciali.Input.nCodlavo = 0
            oCondCommerciali.Input.lConto = CLN__STD.NTSCInt(dttET.Rows(0).Item("et_conto"))
            oCondCommerciali.Input.nListino = CLN__STD.NTSCInt(dttET.Rows(0).Item("et_listino"))
            oCondCommerciali.Input.strUnmis = ""
            oCondCommerciali.Input.bPrezziPerUnmis = False
            oCondCommerciali.Input.bConsideraPrezziUnmis = False
            oCondCommerciali.Input.nFase = 0
            oCondCommerciali.Input.strTipoval = "P"
            oCondCommerciali.Input.bConspromo = True
            oCondCommerciali.Input.nCodpromo = 0
            oCondCommerciali.Input.lLotto = 0
            oCondCommerciali.Input.dtDatdoc = CLN__STD.NTSCDate(dttET.Rows(0).Item("et_datdoc"))
            oCondCommerciali.Input.nCodvalu = CLN__STD.NTSCInt(dttET.Rows(0).Item("et_valuta"))
            oCondCommerciali.Input.dQuant = CLN__STD.NTSCDec(rw("md_quant"))
            oCondCommerciali.Input.dDivisorePrezzo = 1
            oCondCommerciali.Input.strDitta = strDittaCorrente

            If oCleComm.CercaCondCommerciali(oCondCommerciali) Then
                ' Quantity times price, with the three discounts applied one after another as
                ' percentages, rounded to 2 decimals away from zero. Example: quantity 10, price
                ' 2.50 and discounts 10, 5 and 0 give 10*2.50*0.90*0.95 = 21.375, rounded to
                ' 21.38.
                Prezzo = Math.Round(CLN__STD.NTSCDec(rw("md_quant")) * oCondCommerciali.OutputPrezzo.dPrezzo *
                                      (1 - (oCondCommerciali.OutputSconti.dSconto1 / 100)) * (1 - (oCondCommerciali.OutputSconti.dSconto2 / 100)) * (1 - (oCondCommerciali.OutputSconti.dSconto3 / 100)), 2, MidpointRounding.AwayFromZero)

                ' A zero result raises a remote event that names the component, and the function
                ' still returns 0; a 100 discount on any of the three also leads here.
                If Prezzo = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128679562036123785, "Componente confezione " & CLN__STD.NTSCStr(rw("md_codfigli")) & " non valorizzato. Controllare listino.")))
                End If
            End If
        End If

        Return Prezzo
    End Function


    ''' <summary>
    ''' The vuoti pass runs first. The base CalcolaTotali runs only if that pass left the result
    ''' True, and the weight adjustment runs only if both did. An exception in either of this
    ''' method's own phases goes through GestErr and makes the result False.
    ''' </summary>
    Public Overrides Function CalcolaTotali(ByRef oTestata As CLELBMENU.OutTestata) As Boolean
        Dim goRow As DataRow
        Dim GestVuoti As String

        CalcolaTotali = True
        Try
            ' The vuoti pass is skipped during a document recalculation. For temporary documents
            ' it runs only when the caller program is BNORGNNP or BNVEGNBF.
            If PDB_AttivaVuoti AndAlso Not PDB_ChiamatoDaRicalcolaDoc AndAlso (PDB_StatoDocumento <> StatoDocumento.Temporaneo OrElse strProgChiamante = "BNORGNNP" OrElse strProgChiamante = "BNVEGNBF") Then
                If dttEC.Rows.Count > 0 Then
                    GestVuoti = "N"
                    ' PDB_TIPIDOCUMENTO is used as a Like pattern, so wildcard characters in it
                    ' can match several et_tipork values.
                    If NTSCStr(dttET.Rows(0)("et_tipork")) Like PDB_TIPIDOCUMENTO Then
                        ' PDB_VerificaTipoBFVuoti overwrites GestVuoti with the tb_hhgestvuoti
                        ' setting for et_tipobf; the value D later selects the deferred
                        ' calculation.
                        If PDB_VerificaTipoBFVuoti(NTSCInt(dttET.Rows(0)("et_tipobf")), GestVuoti) Then
                            PDB_AzzeraVuoti()
                            PDB_CaricaVuoti()
                            For Each goRow In dttEC.Rows
                                ' Lines with ec_flkit B or T are skipped unless
                                ' PDB_CalcolaVuotiFigliKit is set; every other line, including one
                                ' with an empty ec_flkit, is passed to PDB_TrovaVuoto with its
                                ' quantity, package code and colli.
                                If PDB_CalcolaVuotiFigliKit OrElse (NTSCStr(goRow("ec_flkit")) <> "B" And NTSCStr(goRow("ec_flkit")) <> "T") Then
                                    PDB_TrovaVuoto(NTSCStr(goRow("ec_codart")), NTSCDec(goRow("ec_quant")), False, NTSCShort(goRow("ec_codhhcn")), NTSCDec(goRow("ec_colli")))
                                End If
                            Next goRow
                            If TestClienteVuoti() = PDB_ADDEBITOVUOTI Then
                                If GestVuoti = "D" Then
                                    ' In deferred mode the calculation runs only when bNew is set;
                                    ' otherwise CalcolaTotali stays True.
                                    If bNew Then CalcolaTotali = PDB_CalcoloCauzioneDifferita()
                                Else
                                    CalcolaTotali = PDB_CalcoloCauzione()
                                End If
                            End If
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            GestErr(ex, Me, "")
            CalcolaTotali = False
        End Try

        If CalcolaTotali Then CalcolaTotali = MyBase.CalcolaTotali(oTestata)

        If CalcolaTotali Then
            Try
                ' Each line with ec_codhhcn above 0 looks up its TABHHCN row. When exactly one row
                ' matches and its tb_peso is positive, ec_colli times tb_peso is added to et_peso.
                ' Example: 4 colli with tb_peso 0.5 add 2.0.
                If CalcolaTotali AndAlso Not dttEC Is Nothing Then
                    Dim oDs As DataSet = Nothing
                    For Each goRow In dttEC.Rows
                        If NTSCShort(goRow("ec_codhhcn")) > 0 Then
                            Dim strWhereTabVAR As String = String.Format("tb_codhhcn = {0}", NTSCShort(goRow("ec_codhhcn")))
                            ' oDs is filled with the TABHHCN rows matching the filter; zero or
                            ' several matches leave et_peso unchanged for that line.
                            oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABHHCN", oDs, False, strWhereTabVAR)
                            If oDs.Tables(0).Rows.Count = 1 Then
                                Dim LdTmpPeso As Decimal
                                LdTmpPeso = NTSCDec(oDs.Tables(0).Rows(0).Item("tb_peso"))
                                If LdTmpPeso > 0 Then
                                    ' This step runs after the base totals, so the weight is added
                                    ' on top of whatever et_peso the base call produced.
                                    dttET.Rows(0)("et_peso") = NTSCDec(dttET.Rows(0)("et_peso")) + NTSCDec(goRow("ec_colli")) * LdTmpPeso
                                End If
                            End If
                        End If
                    Next goRow
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                CalcolaTotali = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Returns True when the tb_hhgestvuoti value read for the given type is anything other than N,
    ''' and hands that value back through GestVuoti. The value starts at N, so if nothing is read
    ''' into it the result is False; an exception also yields False.
    ''' </summary>
    Public Overridable Function PDB_VerificaTipoBFVuoti(ByVal Tipobf As Integer, ByRef GestVuoti As String) As Boolean
        PDB_VerificaTipoBFVuoti = False
        Try
            GestVuoti = "N"
            PDB_vCampo(strDittaCorrente, "TABTPBF", "tb_hhgestvuoti", "tb_codtpbf=" & Tipobf, GestVuoti)
            If GestVuoti <> "N" Then PDB_VerificaTipoBFVuoti = True

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Function

    Public Overridable Function PDB_CalcoloCauzioneDifferita() As Boolean
        Dim Cauzione As Decimal
        Dim k As Integer
        Dim CauzThoRow As DataRow
        Dim dtbTempo As New DataTable
        Dim CauzAppRow As DataRow
        Dim sign As Boolean

        ' Rebuilds row 0 of dttETC_PREC from earlier documents with the same et_tipork and
        ' et_conto, turns those quantities into a signed Cauzione total, and books it on et_bolli
        ' or as a new dttEC line carrying PDB_ArticoloCauzione. Returns False on an exception, a
        ' failed article check or a failed RecordSalva.
        PDB_CalcoloCauzioneDifferita = True
        Try
            ' dttETC_PREC is created once as a copy of dttETC and reused on later calls; its row 0
            ' is then cleared by PDB_AzzeraVuotiPrecedenti and by the four document keys below.
            If dttETC_PREC Is Nothing Then
                dttETC_PREC = dttETC.Copy
            End If
            PDB_AzzeraVuotiPrecedenti()

            dttETC_PREC.Rows(0)("tm_tipork") = ""
            dttETC_PREC.Rows(0)("tm_anno") = 0
            dttETC_PREC.Rows(0)("tm_serie") = ""
            dttETC_PREC.Rows(0)("tm_numdoc") = 0
            '-------------- PRENDE I NUMERI DOCUMENTO E TIPOORD PRECEDENTI --------------
            If oClhBoll.PDB_LetturaVuotiDocumentoPrecedente(strDittaCorrente, CLN__STD.NTSCStr(dttET.Rows(0).Item("et_tipork")), CLN__STD.NTSCInt(dttET.Rows(0).Item("et_conto")), dtbTempo) Then
                '----------------------------------------------------------------------------

                '-------------------------- RIPORTA I VUOTI DOCUMENTI PRECEDENTI --------------
                For Each CauzThoRow In dtbTempo.Rows
                    ' Each earlier row goes into the first slot k whose tm_hhvuoto is blank or
                    ' already holds the same article, so rows for one article accumulate in one
                    ' slot. If all MAX_VUOTI slots hold other articles, the row is not placed.
                    For k = 1 To MAX_VUOTI
                        If CLN__STD.NTSCStr(dttETC_PREC.Rows(0)("tm_hhvuoto" & k.ToString)).Trim = "" Or CLN__STD.NTSCStr(dttETC_PREC.Rows(0)("tm_hhvuoto" & k.ToString)) = CLN__STD.NTSCStr(CauzThoRow("mvv_codart")) Then
                            ' Every placed row overwrites these document keys, so after the loop
                            ' they show the last row placed, which ec_desint prints later.
                            dttETC_PREC.Rows(0)("tm_tipork") = CLN__STD.NTSCStr(CauzThoRow("mvv_tipork"))
                            dttETC_PREC.Rows(0)("tm_anno") = CLN__STD.NTSCInt(CauzThoRow("mvv_anno"))
                            dttETC_PREC.Rows(0)("tm_serie") = CLN__STD.NTSCStr(CauzThoRow("mvv_serie"))
                            dttETC_PREC.Rows(0)("tm_numdoc") = CLN__STD.NTSCInt(CauzThoRow("mvv_numdoc"))
                            dttETC_PREC.Rows(0)("tm_hhvuoto" & k.ToString) = CLN__STD.NTSCStr(CauzThoRow("mvv_codart"))
                            Dim strDescr As String = ""
                            PDB_vCampo(strDittaCorrente, "ARTICO", "ar_descr", "ar_codart=" & CStrSQL(CLN__STD.NTSCStr(CauzThoRow("mvv_codart"))), strDescr)
                            dttETC_PREC.Rows(0)("tm_hhdesvuoto" & k.ToString) = strDescr
                            dttETC_PREC.Rows(0)("tm_hhprzvuoto" & k.ToString) = CLN__STD.NTSCDec(CauzThoRow("mvv_prezzo"))
                            ' mvv_tipo C adds the quantity to the consvuoto column of the slot;
                            ' any other value adds it to resovuoto.
                            If CLN__STD.NTSCStr(CauzThoRow("mvv_tipo")) = "C" Then
                                dttETC_PREC.Rows(0)("tm_hhconsvuoto" & k.ToString) = CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhconsvuoto" & k.ToString)) + CLN__STD.NTSCDec(CauzThoRow("mvv_quant"))
                            Else
                                dttETC_PREC.Rows(0)("tm_hhresovuoto" & k.ToString) = CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhresovuoto" & k.ToString)) + CLN__STD.NTSCDec(CauzThoRow("mvv_quant"))
                            End If
                            ' Pushing k past MAX_VUOTI ends the slot search after the first
                            ' matching slot.
                            k = MAX_VUOTI + 1
                        End If
                    Next k
                Next CauzThoRow
            End If
            '----------------------------------------------------------------------------
            '----------------------- DERIMINA IL PREFISSO -------------------------------
            sign = False
            ' sign becomes True only when the flag read from TABCAUM for et_causale equals 1. Type
            ' M reads tb_rescli and type B reads tb_resfor; every other type keeps sign False.
            If CLN__STD.NTSCStr(dttET.Rows(0).Item("et_tipork")) = "M" Then
                Dim val As Decimal
                val = 0
                '------------ LEGGE SE DA SOTTRARRE OPPURE ADDIZIONARE IN BASE AL DOCUMENTO --------------
                PDB_vCampo(strDittaCorrente, "TABCAUM", "tb_rescli", "tb_codcaum=" & CLN__STD.NTSCInt(dttET.Rows(0).Item("et_causale")), val)
                sign = (val = 1)
                '------------------------------------------------------------------------------------------
            End If
            If CLN__STD.NTSCStr(dttET.Rows(0).Item("et_tipork")) = "B" Then
                Dim val As Decimal
                val = 0
                '------------ LEGGE SE DA SOTTRARRE OPPURE ADDIZIONARE IN BASE AL DOCUMENTO --------------
                PDB_vCampo(strDittaCorrente, "TABCAUM", "tb_resfor", "tb_codcaum=" & CLN__STD.NTSCInt(dttET.Rows(0).Item("et_causale")), val)
                sign = (val = 1)
                '------------------------------------------------------------------------------------------
            End If
            ' A failed article check returns False at once, before anything is written to dttEC or
            ' to the header.
            If Not PDB_VerificaArticoloCauzione() Then Return False

            ' When the amount is not booked on header fields, the first line already carrying
            ' PDB_ArticoloCauzione is announced through an ELIMINACAU event. The event carries
            ' that line's ec_riga followed by a pipe.
            If PDB_CauzioneSuSpese = False Then
                For i As Integer = 0 To dttEC.Rows.Count - 1
                    CauzAppRow = dttEC.Rows(i)
                    If CLN__STD.NTSCStr(CauzAppRow("ec_codart")) = PDB_ArticoloCauzione Then
                        ThrowRemoteEvent(New NTSEventArgs("ELIMINACAU", CLN__STD.NTSCInt(dttEC.Rows(i).Item("ec_riga")).ToString & "|"))
                        Exit For
                    End If
                Next i
                '-------------------------------------------------------------------------------------------------
            End If
            '----------------------------------------------------------------------------------------------------

            '--------------- CALCOLA IL VALORE DEI VUOTI E RESI PRECEDENTI ----------------------------
            '---------------------------------- DETERMINA IL COSTO DEI BOLLI E CAUZIONE --------------------------------
            Cauzione = 0
            ' For each slot, sign False gives consvuoto times price minus resovuoto times price,
            ' and sign True gives the opposite. Example: 5 consvuoto and 2 resovuoto at 1.50 give
            ' 4.50, or -4.50 with sign True.
            For k = 1 To MAX_VUOTI
                If sign Then
                    Cauzione = Cauzione + (CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhconsvuoto" & k.ToString)) * CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhprzvuoto" & k.ToString))) * -1
                    Cauzione = Cauzione + (CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhresovuoto" & k.ToString)) * CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhprzvuoto" & k.ToString)))
                Else
                    Cauzione = Cauzione + (CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhconsvuoto" & k.ToString)) * CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhprzvuoto" & k.ToString)))
                    Cauzione = Cauzione - (CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhresovuoto" & k.ToString)) * CLN__STD.NTSCDec(dttETC_PREC.Rows(0)("tm_hhprzvuoto" & k.ToString)))
                End If
            Next k

            ' Types N and J invert the total once more after the per-slot sum.
            If CLN__STD.NTSCStr(dttET.Rows(0).Item("et_tipork")) = "N" OrElse CLN__STD.NTSCStr(dttET.Rows(0).Item("et_tipork")) = "J" Then
                Cauzione = Cauzione * -1
            End If
            ' A zero total is written to the header only when booking on header fields; with line
            ' booking a zero total adds no line.
            If Cauzione = 0 AndAlso PDB_CauzioneSuSpese Then
                dttET.Rows(0).Item("et_flboll") = "S"
                dttET.Rows(0).Item("et_bolli") = Cauzione
            Else
                If Cauzione > 0 Then
                    If PDB_CauzioneSuSpese Then
                        dttET.Rows(0).Item("et_flboll") = "S"
                        dttET.Rows(0).Item("et_bolli") = Cauzione
                    Else
                        ' The new line has quantity 1, zero colli, and the whole Cauzione as its
                        ' price. List price, all six discounts and both commissions are zeroed.
                        ' ec_desint records the type, year, series and number of the last earlier
                        ' document placed.
                        dttEC.Rows.Add(dttEC.NewRow)
                        CauzAppRow = dttEC.Rows(dttEC.Rows.Count - 1)
                        CauzAppRow("codditt") = "."
                        CauzAppRow("codditt") = strDittaCorrente
                        CauzAppRow("ec_codart") = PDB_ArticoloCauzione
                        CauzAppRow("ec_desint") = String.Format("T: {0} A: {1} S: {2} N: {3}",
                                                            CLN__STD.NTSCStr(dttETC_PREC.Rows(0)("tm_tipork")),
                                                            CLN__STD.NTSCInt(dttETC_PREC.Rows(0)("tm_anno")),
                                                            CLN__STD.NTSCStr(dttETC_PREC.Rows(0)("tm_serie")),
                                                            CLN__STD.NTSCInt(dttETC_PREC.Rows(0)("tm_numdoc")))


                        CauzAppRow("ec_colli") = 0
                        CauzAppRow("ec_quant") = 1
                        ' ec_prezvalc is set only for a nonzero currency code. The amount goes to
                        ' ec_preziva when et_scorpo is S and to ec_prezzo otherwise.
                        If CLN__STD.NTSCInt(dttET.Rows(0).Item("et_valuta")) > 0 Then
                            CauzAppRow("ec_prezvalc") = Cauzione
                        End If
                        If CLN__STD.NTSCStr(dttET.Rows(0).Item("et_scorpo")) = "S" Then
                            CauzAppRow("ec_preziva") = Cauzione
                        Else
                            CauzAppRow("ec_prezzo") = Cauzione
                        End If
                        CauzAppRow("ec_prelist") = 0
                        CauzAppRow("ec_scont1") = 0
                        CauzAppRow("ec_scont2") = 0
                        CauzAppRow("ec_scont3") = 0
                        CauzAppRow("ec_scont4") = 0
                        CauzAppRow("ec_scont5") = 0
                        CauzAppRow("ec_scont6") = 0
                        CauzAppRow("ec_provv") = 0
                        CauzAppRow("ec_provv2") = 0
                        ' If RecordSalva rejects the row, the row is deleted again and the
                        ' function reports False.
                        If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                            dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                            PDB_CalcoloCauzioneDifferita = False
                        End If
                    End If
                End If

                ' A negative total is booked the same way as a positive one and keeps its negative
                ' sign, either on et_bolli or as the price of the new line.
                If Cauzione < 0 Then
                    If PDB_CauzioneSuSpese Then
                        dttET.Rows(0).Item("et_flboll") = "S"
                        dttET.Rows(0).Item("et_bolli") = Cauzione

                    Else
                        dttEC.Rows.Add(dttEC.NewRow)
                        CauzAppRow = dttEC.Rows(dttEC.Rows.Count - 1)
                        CauzAppRow("codditt") = "."
                        CauzAppRow("codditt") = strDittaCorrente
                        CauzAppRow("ec_codart") = PDB_ArticoloCauzione
                        CauzAppRow("ec_desint") = String.Format("T: {0} A: {1} S: {2} N: {3}",
                                                            CLN__STD.NTSCStr(dttETC_PREC.Rows(0)("tm_tipork")),
                                                            CLN__STD.NTSCInt(dttETC_PREC.Rows(0)("tm_anno")),
                                                            CLN__STD.NTSCStr(dttETC_PREC.Rows(0)("tm_serie")),
                                                            CLN__STD.NTSCInt(dttETC_PREC.Rows(0)("tm_numdoc")))
                        CauzAppRow("ec_colli") = 0
                        CauzAppRow("ec_quant") = 1
                        If CLN__STD.NTSCInt(dttET.Rows(0).Item("et_valuta")) > 0 Then
                            CauzAppRow("ec_prezvalc") = Cauzione
                        End If
                        If CLN__STD.NTSCStr(dttET.Rows(0).Item("et_scorpo")) = "S" Then
                            CauzAppRow("ec_preziva") = Cauzione
                        Else
                            CauzAppRow("ec_prezzo") = Cauzione
                        End If
                        CauzAppRow("ec_prelist") = 0
                        CauzAppRow("ec_scont1") = 0
                        CauzAppRow("ec_scont2") = 0
                        CauzAppRow("ec_scont3") = 0
                        CauzAppRow("ec_scont4") = 0
                        CauzAppRow("ec_scont5") = 0
                        CauzAppRow("ec_scont6") = 0
                        CauzAppRow("ec_provv") = 0
                        CauzAppRow("ec_provv2") = 0
                        If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                            dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                            PDB_CalcoloCauzioneDifferita = False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
            PDB_CalcoloCauzioneDifferita = False
        End Try
    End Function


End Class
'================================================================================
