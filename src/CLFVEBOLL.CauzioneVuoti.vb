Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports SytaVan.CLN__STD
Imports System.Runtime.InteropServices
Imports System.Math
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLNET__STD
Imports SytaVan.CLEVEPOS
Imports DevExpress.Utils.Behaviors.MouseMoving
Imports SytaVan.CLS__LOG

Partial Public Class CLFVEBOLL
    Inherits CLEVEBOLL

    ''' <summary>
    ''' Determina la cauzione da addebitare al cliente nel caso in cui sia stato inserito un articolo a camión.
    ''' Per le modalità di determinazione della cauzione vedere la specifica AT 31975
    ''' terminale BOLL ln 0340
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function PDB_CalcoloCauzione() As Boolean
        Dim bRet As Boolean = True

        Try
            Dim bRitirodaFarein As Boolean = False

            'se l'articolo è a camión verifico se è un ritiro, nel caso winbool sarà uguale ad 1 altrimenti 0
            If NTSCStr(dttET.Rows(0).Item("et_tipork")) = "M" Then
                Dim winbool As Decimal = 0
                PDB_vCampo(strDittaCorrente, "TABCAUM", "tb_rescli", String.Format("tb_codcaum={0}", NTSCInt(dttET.Rows(0).Item("et_causale"))), winbool)
                bRitirodaFarein = (winbool = 1)
            End If

            'se nella registrazione di magazzino inserisco articoli restituiti di tipo cess. WIN allora le operazioni da fare sono contrarie quindi bRitirodaFarein è impostato al contrario
            'winbool sarà uguale ad 1 altrimenti 0
            If NTSCStr(dttET.Rows(0).Item("et_tipork")) = "B" Then
                Dim winbool As Decimal = 0
                PDB_vCampo(strDittaCorrente, "TABCAUM", "tb_resfor", String.Format("tb_codcaum={0}", NTSCInt(dttET.Rows(0).Item("et_causale"))), winbool)
                bRitirodaFarein = (winbool = 1)
            End If

            'proseguo soltanto se l'articolo cauzione impostato nel registro di business esiste a anagrafica
            If Not PDB_VerificaArticoloCauzione() Then
                'il metodo si occupa si segnalare se non specificato
                Return False
            End If

            'se la cauzione è specificata in altro modo (non su spese), allora elimino la riga degli addebiti voci CONAI costruita precedentemente
            If Not PDB_CauzioneSuSpese Then
                ' Only the first row with the deposit article is removed, through the ELIMINACAU
                ' event with "ec_riga|" as argument. The row is not deleted here directly.
                For nRiga As Integer = 0 To dttEC.Rows.Count - 1
                    Dim drWork As DataRow = dttEC.Rows(nRiga)

                    If NTSCStr(drWork.Item("ec_codart")) = PDB_ArticoloCauzione Then
                        Dim evt As New NTSEventArgs("ELIMINACAU", NTSCInt(dttEC.Rows(nRiga).Item("ec_riga")).ToString & "|")
                        ThrowRemoteEvent(evt)
                        Exit For
                    End If
                Next
            End If

            Dim dEurocau As Decimal = 0

            ' Example for one slot with 10 delivered, 4 returned at 2.50: a pickup gives -25 + 10
            ' = -15; otherwise 25 - 10 = 15. All 60 slots are summed, and empty slots add 0.
            For nIndex As Integer = 1 To MAX_VUOTI Step 1
                'bRitirodaFarein determina se sto ritirando (True) o fornendo vuoti e quindi emettendo (False)
                If bRitirodaFarein Then
                    dEurocau = dEurocau + (NTSCDec(dttETC.Rows(0).Item("tm_hhconsvuoto" & nIndex.ToString)) * NTSCDec(dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString))) * -1
                    dEurocau = dEurocau + (NTSCDec(dttETC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString)) * NTSCDec(dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString)))
                Else
                    dEurocau = dEurocau + (NTSCDec(dttETC.Rows(0).Item("tm_hhconsvuoto" & nIndex.ToString)) * NTSCDec(dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString)))
                    dEurocau = dEurocau - (NTSCDec(dttETC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString)) * NTSCDec(dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString)))
                End If
            Next

            'al termine del ciclo se dEurocau è positivo addebito la cauzione al cliente, se invece è negativo devo notificare al cliente un accredito
            'Specifica futura: nella finestra get info i "vuoti resi" verranno invertiti di segno nel caso di cessione WIN (ovvero ad una positività corrisponderà una negatività) sarà cura dell'utente fare gli inserimenti adeguati
            'Questo ragionamento è valido solo se si determina la cauzione subito prima del salvataggio del documento (ovvero successivamente alla finestra Ricerca/Get Info Vuoti.
            If NTSCStr(dttET.Rows(0).Item("et_tipork")) = "N" OrElse NTSCStr(dttET.Rows(0).Item("et_tipork")) = "J" Then 'NUOVO = J FUTURO
                ' Types N and J invert the final sign, so the 15 above becomes -15 (a credit).
                dEurocau = dEurocau * -1
            End If

            'memorizzo la cauzione calcolata in bolli solo se il record di testata è già stato generato in quanto il dttEC.Rows("ec_riga") non è affidabile fino a quando non viene salvata
            'in quanto il DBNullValue delle colonne ec_riga e ec_folder... viene assegnato in fase di salvataggio
            If dEurocau = 0 AndAlso PDB_CauzioneSuSpese Then
                ' A zero result on spese still writes 0, so any deposit left in et_bolli from a
                ' previous calculation is cleared.
                dttET.Rows(0).Item("et_flboll") = "S"
                dttET.Rows(0).Item("et_bolli") = dEurocau
            End If

            ' A positive total is a charge. Outside spese it becomes a new row of quantity 1 whose
            ' price is the total.
            If dEurocau > 0 Then
                If PDB_CauzioneSuSpese Then
                    dttET.Rows(0).Item("et_flboll") = "S"
                    dttET.Rows(0).Item("et_bolli") = dEurocau
                Else
                    dttEC.Rows.Add(dttEC.NewRow)
                    With dttEC.Rows(dttEC.Rows.Count - 1)
                        .Item("codditt") = "." : .Item("codditt") = strDittaCorrente
                        .Item("ec_codart") = PDB_ArticoloCauzione
                        .Item("ec_colli") = 0
                        .Item("ec_quant") = 1
                        ' For a document in another currency the amount also goes into the
                        ' currency price column.
                        If NTSCInt(dttET.Rows(0).Item("et_valuta")) > 0 Then .Item("ec_prezvalc") = dEurocau
                        ' With et_scorpo = "S" the amount is taken as VAT-inclusive; otherwise it
                        ' is the net price.
                        If NTSCStr(dttET.Rows(0).Item("et_scorpo")) = "S" Then .Item("ec_preziva") = dEurocau Else .Item("ec_prezzo") = dEurocau
                        .Item("ec_prelist") = 0
                        .Item("ec_scont1") = 0
                        .Item("ec_scont2") = 0
                        .Item("ec_scont3") = 0
                        .Item("ec_scont4") = 0
                        .Item("ec_scont5") = 0
                        .Item("ec_scont6") = 0
                        .Item("ec_provv") = 0
                        .Item("ec_provv2") = 0
                    End With

                    ' A failed save removes the just-added row so no unsaved deposit row stays in
                    ' dttEC. The False result stops the document save from counting it as done.
                    If Not RecordSalva(dttEC.Rows.Count - 1, False) Then
                        dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                        'comunico al salvataggio documentale che il salvataggio è andato male
                        bRet = False
                    End If
                End If


            End If

            ' A negative total is a credit and is built exactly like the charge, with the negative
            ' amount as price. A zero total adds no row.
            If dEurocau < 0 Then
                If PDB_CauzioneSuSpese Then
                    dttET.Rows(0).Item("et_flboll") = "S"
                    dttET.Rows(0).Item("et_bolli") = dEurocau
                Else
                    dttEC.Rows.Add(dttEC.NewRow)
                    With dttEC.Rows(dttEC.Rows.Count - 1)
                        .Item("codditt") = "." : .Item("codditt") = strDittaCorrente
                        .Item("ec_codart") = PDB_ArticoloCauzione
                        .Item("ec_colli") = 0
                        .Item("ec_quant") = 1
                        If NTSCInt(dttET.Rows(0).Item("et_valuta")) > 0 Then .Item("ec_prezvalc") = dEurocau
                        If NTSCStr(dttET.Rows(0).Item("et_scorpo")) = "S" Then .Item("ec_preziva") = dEurocau Else .Item("ec_prezzo") = dEurocau
                        .Item("ec_prelist") = 0
                        .Item("ec_scont1") = 0
                        .Item("ec_scont2") = 0
                        .Item("ec_scont3") = 0
                        .Item("ec_scont4") = 0
                        .Item("ec_scont5") = 0
                        .Item("ec_scont6") = 0
                        .Item("ec_provv") = 0
                        .Item("ec_provv2") = 0
                    End With

                    If Not RecordSalva(dttEC.Rows.Count - 1, False) Then
                        dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                        'comunico al salvataggio documentale che il salvataggio è andato male
                        bRet = False
                    End If
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet
    End Function

    Public Overridable Function PDB_VerificaArticoloCauzione() As Boolean
        Dim bRet As Boolean = True

        Try
            'verifico se il metodo ovrridden del progetto implementante definisce l'articolo cauzione
            'se non è stato specificato avviso l'utente, attenzione: se la cauzione deve esser calcolata su
            'spese il campo articolo cauzione DEVE essere allineato al relativo valore impostato nella regola aziendale 
            'articolo cauzione in special price PDB_ArticoloCauzione
            If PDB_ArticoloCauzione = "" Then
                ' A blank deposit article is accepted only when the deposit goes on spese.
                If Not PDB_CauzioneSuSpese Then
                    bRet = False
                End If
            Else
                Dim strDescr As String = ""
                PDB_vCampo(strDittaCorrente, "ARTICO", "ar_descr", "ar_codart=" & CStrSQL(PDB_ArticoloCauzione), strDescr)
                'se in anagrafica articoli non esiste il CODART definito nel registro di business viene impostato il valore di ritorno a FALSE
                If strDescr = "" Then
                    bRet = False
                End If
            End If

            ' The warning is raised only when the article is missing; the False return alone does
            ' not tell the user.
            If Not bRet Then
                Dim evt As New NTSEventArgs("", oApp.Tr(Me, 128679562036875785, "Codice articolo cauzione non trovato. Non è possibile addebitare la cauzione al cliente. Il codice articolo deve essere specificato nel registro di Business (PDB_ArticoloCauzione)"))
                ThrowRemoteEvent(evt)
            End If
        Catch ex As Exception
            GestErr(ex, Me)
            bRet = False
        End Try

        Return bRet
    End Function

    Public Overridable Sub PDB_AzzeraVuoti()
        Dim nIndex As Integer = Nothing
        Try
            ' The returned quantities are saved by code before the slots are wiped, so
            ' PDB_CaricaVuoti can put them back. VuotiResi must already exist.
            VuotiResi.Clear()

            For nIndex = 1 To MAX_VUOTI Step 1
                If NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)).Trim > "" Then
                    ' Blank codes are skipped. A code present in two slots makes Add throw, and
                    ' GestErr then stops the loop with the later slots not cleared.
                    VuotiResi.Add(NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)), NTSCInt(dttETC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString)))
                End If

                ' Every slot is reset, blank ones included, so no price or quantity stays behind
                ' an empty code.
                dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString) = ""
                dttETC.Rows(0).Item("tm_hhdesvuoto" & nIndex.ToString) = ""
                dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString) = 0
                dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString) = 0
                dttETC.Rows(0).Item("tm_hhconsvuoto" & nIndex.ToString) = 0
                dttETC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString) = 0
            Next

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub PDB_AzzeraVuotiPrecedenti()
        Dim nIndex As Integer = Nothing
        Try

            For nIndex = 1 To MAX_VUOTI Step 1
                dttETC_PREC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString) = ""
                dttETC_PREC.Rows(0).Item("tm_hhdesvuoto" & nIndex.ToString) = ""
                dttETC_PREC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString) = 0
                dttETC_PREC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString) = 0
                dttETC_PREC.Rows(0).Item("tm_hhconsvuoto" & nIndex.ToString) = 0
                dttETC_PREC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString) = 0
            Next

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub PDB_CaricaVuoti()
        Dim nIndex As Integer
        'carico dalla vuoter i vuoti resi
        Dim dttVuo As New DataTable

        Try
            'ricostruisco i vuoti avuto dei clienti (vuoti consegnatio al cliente meno vuoti resitui dal cliente)
            Call PDB_LetturaSaldiVuoti()
            ' Saldi are read first, then this document's lines adjust the previous quantity. The
            ' returned quantities are applied last, over the rebuilt slots. The invoice
            ' references start blank for each document.
            mvv_tiporkfat = "" : mvv_annfat = 0 : mvv_alffat = "" : mvv_numfat = 0
            If DirectCast(oCldBoll, CLHVEBOLL).PDB_LetturaVuotiDocumento(strDittaCorrente, NTSCStr(dttET.Rows(0).Item("et_tipork")), NTSCInt(dttET.Rows(0).Item("et_anno")), NTSCStr(dttET.Rows(0).Item("et_serie")), NTSCInt(dttET.Rows(0).Item("et_numdoc")), dttVuo) Then
                For Each drwTmp As DataRow In dttVuo.Rows
                    ' These invoice references are overwritten for every row, so after the loop
                    ' they hold the last row's values.
                    mvv_tiporkfat = NTSCStr(drwTmp.Item("mvv_tiporkfat"))
                    mvv_annfat = NTSCInt(drwTmp.Item("mvv_annfat"))
                    mvv_alffat = NTSCStr(drwTmp.Item("mvv_alffat"))
                    mvv_numfat = NTSCInt(drwTmp.Item("mvv_numfat"))


                    For nIndex = 1 To MAX_VUOTI Step 1
                        If NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)).Trim = "" Or NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)) = NTSCStr(drwTmp.Item("mvv_codart")) Then
                            dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString) = NTSCStr(drwTmp.Item("mvv_codart"))

                            Dim strDescr As String = ""
                            PDB_vCampo(strDittaCorrente, "ARTICO", "ar_descr", "ar_codart=" & CStrSQL(NTSCStr(drwTmp.Item("mvv_codart"))), strDescr)
                            dttETC.Rows(0).Item("tm_hhdesvuoto" & nIndex.ToString) = strDescr
                            dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString) = NTSCDec(drwTmp.Item("mvv_prezzo"))
                            ' Type C lowers the previous quantity of the slot; any other type
                            ' raises it.
                            If (NTSCStr(drwTmp.Item("mvv_tipo")) = "C") Then
                                dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString) = NTSCDec(dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString)) - NTSCDec(drwTmp.Item("mvv_quant"))
                            Else
                                dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString) = NTSCDec(dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString)) + NTSCDec(drwTmp.Item("mvv_quant"))
                            End If

                            ' Setting the counter past MAX_VUOTI ends the For after the first slot
                            ' that is blank or already holds this code. If all 60 slots hold other
                            ' codes, the row is dropped without notice.
                            nIndex = MAX_VUOTI + 1
                        End If
                    Next
                Next
            End If
            'poi riporto da quelle già presenti il vuoto reso
            For nIndex = 1 To MAX_VUOTI Step 1
                ' A value in VuotiResiMod wins even when it is 0. From VuotiResi only non-zero
                ' values are copied back, so a zero there keeps the slot's current value.
                If VuotiResiMod.ContainsKey(NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString))) Then
                    dttETC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString) = VuotiResiMod(NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)))
                Else
                    If VuotiResi.ContainsKey(NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString))) Then
                        If VuotiResi.Item(NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString))) <> 0 Then
                            dttETC.Rows(0).Item("tm_hhresovuoto" & nIndex.ToString) = VuotiResi.Item(NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)))
                        End If
                    End If
                End If

            Next

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub PDB_LetturaSaldiVuoti()
        Dim dtwST As DataTable = New DataTable
        Dim nIndex As Integer

        'se trovo il vuoto in distinta base carico il vuoto calcolandolo dalla causale di magazzino di ritiro + causali di vendita vuoti

        Dim dPrezzoVuoto As Decimal = 0
        'il prezzo del vuoto lo prendo dall'articolo vuoto

        Try
            If DirectCast(oCldBoll, CLHVEBOLL).PDB_LetturaSaldiVuoti(strDittaCorrente, NTSCInt(dttET.Rows(0).Item("et_conto")), dtwST) Then
                For Each drwTmp As DataRow In dtwST.Rows
                    ' The per-row values are reset so a price found for one empty is not carried
                    ' to the next.
                    dPrezzoVuoto = 0

                    ' A price is looked up only for customers whose test returns
                    ' PDB_ADDEBITOVUOTI. Otherwise the slot price stays 0.
                    If TestClienteVuoti() = PDB_ADDEBITOVUOTI Then

                        If SettaCondCommerciali_IstanziaNTSCondCommerciali() Then
                            oCondCommerciali.bCalcolaPrezzo = True
                            oCondCommerciali.Input.strCodart = NTSCStr(drwTmp.Item("sv_codart"))
                            oCondCommerciali.Input.nCodlavo = 0
                            oCondCommerciali.Input.lConto = NTSCInt(dttET.Rows(0).Item("et_conto"))
                            oCondCommerciali.Input.nListino = NTSCInt(dttET.Rows(0).Item("et_listino"))
                            oCondCommerciali.Input.strUnmis = ""
                            oCondCommerciali.Input.bPrezziPerUnmis = False
                            oCondCommerciali.Input.bConsideraPrezziUnmis = False
                            oCondCommerciali.Input.nFase = 0
                            oCondCommerciali.Input.strTipoval = "P"
                            oCondCommerciali.Input.bConspromo = True
                            oCondCommerciali.Input.nCodpromo = 0
                            oCondCommerciali.Input.lLotto = 0
                            oCondCommerciali.Input.dtDatdoc = NTSCDate(dttET.Rows(0).Item("et_datdoc"))
                            oCondCommerciali.Input.nCodvalu = NTSCInt(dttET.Rows(0).Item("et_valuta"))
                            ' The balance is passed as quantity, so quantity-based price
                            ' conditions apply to it.
                            oCondCommerciali.Input.dQuant = NTSCDec(drwTmp.Item("Saldo"))
                            oCondCommerciali.Input.dDivisorePrezzo = 1
                            oCondCommerciali.Input.strDitta = strDittaCorrente

                            ' A failed condition lookup leaves the price at 0 rather than stopping
                            ' the load.
                            If Not DirectCast(oCleComm, CLELBMENU).CercaCondCommerciali(oCondCommerciali) Then
                                dPrezzoVuoto = 0
                            Else
                                dPrezzoVuoto = oCondCommerciali.OutputPrezzo.dPrezzo
                            End If
                        End If
                    End If

                    For nIndex = 1 To MAX_VUOTI Step 1
                        If NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)).Trim = "" Or NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString)) = NTSCStr(drwTmp.Item("sv_codart")) Then
                            dttETC.Rows(0).Item("tm_hhvuoto" & nIndex.ToString) = NTSCStr(drwTmp.Item("sv_codart"))

                            Dim strDescr As String = ""
                            PDB_vCampo(strDittaCorrente, "ARTICO", "ar_descr", "ar_codart=" & CStrSQL(NTSCStr(drwTmp.Item("sv_codart"))), strDescr)
                            dttETC.Rows(0).Item("tm_hhdesvuoto" & nIndex.ToString) = strDescr
                            dttETC.Rows(0).Item("tm_hhprzvuoto" & nIndex.ToString) = dPrezzoVuoto
                            ' The balance is added to what the slot already holds, so slots must
                            ' be cleared first. Otherwise a second call counts the balance twice.
                            dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString) = NTSCDec(dttETC.Rows(0).Item("tm_hhprecvuoto" & nIndex.ToString)) + NTSCDec(drwTmp.Item("Saldo"))

                            ' Same early exit as in PDB_CaricaVuoti: the first blank or matching
                            ' slot takes the balance. With no free slot the balance is lost.
                            nIndex = MAX_VUOTI + 1
                        End If
                    Next
                Next
            End If
        Catch ex As System.Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub PDB_TrovaVuoto(ByVal strCodart As String, ByVal dQtaArt As Decimal, ByVal bStorna As Boolean, ByVal intContenitore As Integer, ByVal dColli As Decimal)
        Try
            'nel caso di articolo con distinta base cerco il vuoto nell'ultimo articolo della distinta senza vuoto

            'se l'articolo ha il vuoto lo inserisco in vuoti altrimenti tento di cercarlo nell'ultimo prodotto FIGLIO della distinta base base che non abbia il vuoto
            Dim strHaVuoto As String = "" : PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhvuoto", "ar_codart=" & CStrSQL(strCodart), strHaVuoto)

            ' An article flagged ar_hhvuoto = "S" is put in the slots itself; otherwise its bill
            ' of materials is searched.
            If strHaVuoto = "S" Then
                Call PDB_InserVuotoCastelletto(strCodart, dQtaArt, bStorna)
            Else
                Call PDB_ScorreDistintaBase(strCodart, dQtaArt, bStorna)
            End If

            'se presente come parametro il contenitore lo carico in automatico come vuoto
            'se è uno dei vuoti validi sulla vuoter
            If intContenitore > 0 Then
                ' The container is added with dColli as quantity, and only if its article is also
                ' flagged as an empty.
                Dim strCodcontenitore As String = "" : PDB_vCampo(strDittaCorrente, "TABHHCN", "tb_codart", "tb_codhhcn=" & intContenitore.ToString, strCodcontenitore)
                strHaVuoto = "" : PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhvuoto", "ar_codart=" & CStrSQL(strCodcontenitore), strHaVuoto)
                ' A container whose article is not flagged is ignored without notice.
                If strHaVuoto = "S" Then Call PDB_InserVuotoCastelletto(strCodcontenitore, dColli, bStorna)
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

End Class
