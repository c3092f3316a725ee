' Fills the numbered slots tm_hhvuoto1 to MAX_VUOTI in the first row of dttETC. Each slot gets an
' article code, its description, a price and an accumulated quantity. The articles are found by
' walking an article's bill of materials recursively down to the children flagged ar_hhvuoto =
' "S". Every typed PDB_vCampo lookup funnels into the Object overload, which reads one field from
' a single matching row through oCldBoll. The save override passes invoice references to oClhBoll
' before the base save, then may store references to the previous document and raise a promotion
' event. VisuaImpostazioniTPBF composes a description of one TABHHTPBF settings row and raises it
' to the client as AGGIMPTPBF.
Imports SytaVan.CLN__STD
Imports SytaVan.CLDBOLL
Imports System.Data.SqlClient
Imports SytaVan.CLE__BASE
Imports SytaVan.CLELBMENU
Imports SytaVan.ModuliNTS

Imports VeBollViste = Bnveboll.LibWizard
Imports LibEveBoll = Bnveboll.LibWizard.Evento
Imports LibCcBM = Bnlbmenu.LibWizard
Partial Public Class CLFVEBOLL
     Inherits CLEVEBOLL


'////////////////////////////////////////////////////////////////////////////////////
'/// Inizio Creazione
'////////////////////////////////////////////////////////////////////////////////////

    '/////////////////////////////////////////////////////
    '/// Funzioni per NUOVA INTERFACCIA
    '/////////////////////////////////////////////////////


    Private Sub PDB_ScorreDistintaBase(ByVal strCodart As String, ByVal dQta As Decimal, ByVal bStorna As Boolean)
        Dim strHaVuoto As String = ""
        Dim dtbFigli As New DataTable
        Dim dtbFiglieCollegate As New DataTable
        Dim strErrore As String = ""
        Dim iLivelli As Int32 = 0
        Dim strTipoCaricoSc As String = ""
        Dim strHhCodDbVuotiForn As String = ""

        ' When the header account's an_tipo cannot be read (no single row or a Nothing value), the
        ' type defaults to "C". Only an account that reads "F" goes on to the supplier-specific
        ' lookup.
        If Not PDB_vCampo(strDittaCorrente, "ANAGRA", "an_tipo", String.Format("an_conto = {0}", NTSCInt(dttET.Rows(0).Item("et_conto"))), strTipoCaricoSc) Then
            strTipoCaricoSc = "C"
        End If

        If strTipoCaricoSc = "F" Then


            ' For any account type other than "F", strHhCodDbVuotiForn stays "".
            If Not PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhcoddbvuotiforn", String.Format("ar_codart = {0}", CStrSQL(strCodart)), strHhCodDbVuotiForn) Then strHhCodDbVuotiForn = ""
        End If


        ' This is assigned on every call, including recursive ones, before
        ' TrattaDbDoc_TrovaFiglieLav runs. Each explosion therefore sees the value for its own
        ' article, and an empty string when the account is not type F.
        oCleComm.oCldComm.strPDBDibaVuotiForn = strHhCodDbVuotiForn

        ' Explodes strCodart for quantity dQta at the header date (both passed twice) and the
        ' current plant code. A False result means there are no children, and strErrore may then
        ' hold a message. An article with no children is where the recursion below stops.
        If Not oCleComm.TrattaDbDoc_TrovaFiglieLav(dtbFigli, dtbFiglieCollegate, gstrTipoArtConf, gbUsaFiltroCommessa, gbRiportaFasiFantasmi, gbUsaFiltroPadre, _
                                        strDittaCorrente, strErrore, strCodart, 0, 1, CLN__STD.NTSCDate(dttET.Rows(0).Item("et_datdoc")), 0, " ", 0, _
                                         CLN__STD.NTSCDate(dttET.Rows(0).Item("et_datdoc")), dQta, dQta, 0, "", 0, iLivelli, 0D, "N", "", _
                                          "", 0, 0, 0, 0, 0, False, "", "", 0, 0, "", "", "", "", "", "", "", dtoGestStab.nCodStab) Then
            'non ci sono figlie
            If strErrore <> "" Then
                ' Only a non-empty error reaches the client. An article that simply has no
                ' children ends here silently.
                ThrowRemoteEvent(New NTSEventArgs("", strErrore))
            End If

        Else

            ' Each child with ar_hhvuoto = "S" goes into a slot with its own md_quant. Any other
            ' child is exploded again one level deeper, with md_quant as its quantity.
            For Each rw As DataRow In dtbFigli.Rows


                ' Reset on every row. When the lookup finds no single row, strHaVuoto is left
                ' untouched, so an earlier "S" would otherwise carry over.
                strHaVuoto = "N"

                ' The return value is ignored, which is why strHaVuoto was reset to "N" just
                ' above.
                PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhvuoto", "ar_codart=" & CStrSQL(rw.Item("md_codfigli")), strHaVuoto)

                If strHaVuoto = "S" Then

                    'INSERIMENTO VUOTO
                    PDB_InserVuotoCastelletto(NTSCStr(rw.Item("md_codfigli")), NTSCDec(rw.Item("md_quant")), bStorna)

                Else
                    'ENTRO NEL LIVELLO PIù PROFONDO
                    PDB_ScorreDistintaBase(NTSCStr(rw.Item("md_codfigli")), NTSCDec(rw.Item("md_quant")), bStorna)

                End If


            Next

        End If

    End Sub

    'DATO IL CODICE ARTICOLO INSERISCO IL VUOTO NEL CASTELLETTO
    Public Sub PDB_InserVuotoCastelletto(ByVal strCodart As String, ByVal dQtaArt As Decimal, ByVal bStorna As Boolean)
        Dim i As Integer
        Dim dPrezzoVt As Decimal = 0
        Dim bCausBollaResa As Boolean = False

        Try

            ' For et_tipork "M" the causale's tb_rescli decides whether this is a return, and for
            ' "B" tb_resfor decides it. For any other type, or a failed lookup that leaves the
            ' value at 0, the quantity is added rather than subtracted.
            If NTSCStr(dttET.Rows(0).Item("et_tipork")) = "M" Then
                Dim iResCli As Decimal = 0
                PDB_vCampo(strDittaCorrente, "TABCAUM", "tb_rescli", String.Format("tb_codcaum={0}", NTSCInt(dttET.Rows(0).Item("et_causale"))), iResCli)
                bCausBollaResa = (iResCli = 1)
            End If

            If NTSCStr(dttET.Rows(0).Item("et_tipork")) = "B" Then
                Dim iResfor As Decimal = 0
                PDB_vCampo(strDittaCorrente, "TABCAUM", "tb_resfor", String.Format("tb_codcaum={0}", NTSCInt(dttET.Rows(0).Item("et_causale"))), iResfor)
                bCausBollaResa = (iResfor = 1)
            End If

            ' Documents of type "N" leave every slot untouched.
            If Not NTSCStr(dttET.Rows(0).Item("et_tipork")) = "N" Then

                dPrezzoVt = 0

                ' A price is computed only when TestClienteVuoti returns PDB_ADDEBITOVUOTI and the
                ' commercial-conditions object can be created. In every other case the slot price
                ' written below is 0.
                If TestClienteVuoti() = PDB_ADDEBITOVUOTI Then

                    If SettaCondCommerciali_IstanziaNTSCondCommerciali() Then

                        oCondCommerciali.bCalcolaPrezzo = True

                        oCondCommerciali.Input.strCodart = strCodart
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
                        oCondCommerciali.Input.dtDatdoc = CLN__STD.NTSCDate(dttET.Rows(0).Item("et_datdoc"))
                        oCondCommerciali.Input.nCodvalu = CLN__STD.NTSCInt(dttET.Rows(0).Item("et_valuta"))
                        oCondCommerciali.Input.dQuant = dQtaArt
                        oCondCommerciali.Input.dDivisorePrezzo = Decimal.One
                        oCondCommerciali.Input.strDitta = strDittaCorrente


                        ' The price comes from oCondCommerciali.OutputPrezzo after a successful
                        ' search. A failed search writes 0.
                        If Not oCleComm.CercaCondCommerciali(oCondCommerciali) Then
                            dPrezzoVt = 0
                        Else
                            dPrezzoVt = oCondCommerciali.OutputPrezzo.dPrezzo

                        End If

                    End If
                End If

                If bStorna Then


                    For i = 1 To MAX_VUOTI

                    Next

                Else
                    'inserimento
                    For i = 1 To MAX_VUOTI

                        ' VUOTO = "" O VUOTO = STESSO ARTICOLO
                        If CLN__STD.NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & i.ToString)).Trim = "" Or CLN__STD.NTSCStr(dttETC.Rows(0).Item("tm_hhvuoto" & i.ToString)) = strCodart Then

                            ' Code, description and price are overwritten on each insert, while
                            ' the quantity column accumulates.
                            dttETC.Rows(0).Item("tm_hhvuoto" & i.ToString) = strCodart

                            Dim strDescrArtVuoto As String = ""
                            ' If the description lookup fails, strDescrArtVuoto stays "" and that
                            ' empty text is stored.
                            PDB_vCampo(strDittaCorrente, "ARTICO", "ar_descr", "ar_codart=" & CStrSQL(strCodart), strDescrArtVuoto)

                            dttETC.Rows(0).Item("tm_hhdesvuoto" & i.ToString) = strDescrArtVuoto
                            dttETC.Rows(0).Item("tm_hhprzvuoto" & i.ToString) = dPrezzoVt

                            ' A return subtracts and any other causale adds. Example: a slot
                            ' holding 10 with dQtaArt 4 becomes 6 on a return and 14 otherwise.
                            If bCausBollaResa Then        'ResACLI=TRUE

                                dttETC.Rows(0).Item("tm_hhconsvuoto" & i.ToString) = NTSCDec(dttETC.Rows(0).Item("tm_hhconsvuoto" & i.ToString)) - dQtaArt

                            Else

                                dttETC.Rows(0).Item("tm_hhconsvuoto" & i.ToString) = NTSCDec(dttETC.Rows(0).Item("tm_hhconsvuoto" & i.ToString)) + dQtaArt

                            End If

                            ' Pushing i past MAX_VUOTI makes Next end the loop, so only one slot
                            ' is touched per call.
                            i = MAX_VUOTI + 1
                        End If

                    Next

                End If

            End If


        Catch ex As Exception
            ' Slot columns already written before an exception stay as they are.
            GestErr(ex, Me, "")
        End Try


    End Sub

    ''' <summary>
    ''' Delegates to the Object overload, which succeeds only on exactly one matching row. Only a
    ''' Nothing value counts as missing and gives "" with False. Any other value is converted by
    ''' NTSCStr and reports True.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As String) As Boolean

        Dim oValore As Object = Nothing

        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)

        If PDB_vCampo Then
            Try
                If oValore Is Nothing Then
                    sValore = ""
                    PDB_vCampo = False
                Else
                    sValore = NTSCStr(oValore)
                    PDB_vCampo = True
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                PDB_vCampo = False
            End Try
        End If

    End Function

    ''' <summary>
    ''' A value that is present but not numeric yields 0 yet still reports True. For example, "abc"
    ''' gives 0 and True, so callers cannot tell it apart from a real 0.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As Short) As Boolean

        Dim oValore As Object = Nothing

        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)

        If PDB_vCampo Then
            Try
                If oValore Is Nothing Then
                    sValore = 0
                    PDB_vCampo = False
                Else
                    If IsNumeric(oValore) Then
                        sValore = NTSCShort(oValore)
                    Else
                        sValore = 0
                    End If
                    PDB_vCampo = True
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                PDB_vCampo = False
            End Try
        End If

    End Function

    ''' <summary>
    ''' Same rules as the Short overload. PDB_InserVuotoCastelletto relies on this form for
    ''' tb_rescli and tb_resfor.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef sValore As Decimal) As Boolean

        Dim oValore As Object = Nothing

        PDB_vCampo = PDB_vCampo(sDitta, sTabella, sCampo, sCondizione, oValore)

        If PDB_vCampo Then
            Try
                If oValore Is Nothing Then
                    sValore = 0
                    PDB_vCampo = False
                Else
                    If IsNumeric(oValore) Then
                        sValore = NTSCDec(oValore)
                    Else
                        sValore = 0
                    End If
                    PDB_vCampo = True
                End If
            Catch ex As Exception
                GestErr(ex, Me, "")
                PDB_vCampo = False
            End Try
        End If

    End Function

    ''' <summary>
    ''' LeggiTabellaSemplice loads the rows of sTabella that match sCondizione, and sCampo is then
    ''' read from the first table. With zero or several rows oValore is left unchanged and False is
    ''' returned. Any exception, such as an unknown column, is logged and also returns False.
    ''' </summary>
    Public Overridable Function PDB_vCampo(ByVal sDitta As String, ByVal sTabella As String, ByVal sCampo As String, ByVal sCondizione As String, ByRef oValore As Object) As Boolean

        PDB_vCampo = False

        Try
            Dim MyDataSet As DataSet = Nothing

            oCldBoll.LeggiTabellaSemplice(sDitta, sTabella, MyDataSet, False, sCondizione)

            If MyDataSet.Tables(0).Rows.Count = 1 Then
                oValore = MyDataSet.Tables(0).Rows(0).Item(sCampo)
                PDB_vCampo = True
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
            PDB_vCampo = False
        End Try


    End Function


    ''' <summary>
    ''' The base checks run first. Only when they pass is an empty et_hhdaa replaced by a single
    ''' space, and an exception turns the result into False.
    ''' </summary>
    Public Overrides Function TestPreSalvaTestmag() As Boolean
        Dim bRet As Boolean

        bRet = MyBase.TestPreSalvaTestmag()

        Try
            If bRet Then
                If String.IsNullOrEmpty(NTSCStr(dttET.Rows(0).Item("et_hhdaa"))) Then
                    dttET.Rows(0).Item("et_hhdaa") = " "
                End If
            End If
        Catch ex As Exception
            bRet = False
            GestErr(ex, Me, "")
        End Try

        Return bRet

    End Function

    Public Overrides Function SalvaDocumento(ByVal strState As String) As Boolean

        ' The four invoice reference fields are copied into oClhBoll before the base save runs.
        oClhBoll.mvv_tiporkfat = mvv_tiporkfat
        oClhBoll.mvv_annfat = mvv_annfat
        oClhBoll.mvv_alffat = mvv_alffat
        oClhBoll.mvv_numfat = mvv_numfat

        ' The function returns the base save result. Errors in the post-save steps below are only
        ' logged and do not change it.
        SalvaDocumento = MyBase.SalvaDocumento(strState)

        If SalvaDocumento Then

            Try


                Dim strTipoAcquisto As String = "N"
                ' strTipoAcquisto keeps "N" unless PDB_VerificaTipoBFVuoti sets it from et_tipobf.
                PDB_VerificaTipoBFVuoti(NTSCInt(dttET.Rows(0).Item("et_tipobf")), strTipoAcquisto)

                ' References to the previous document are saved only for type "D" and not during a
                ' document recalculation. They also require a loaded previous header with a
                ' positive tm_numdoc.
                If strTipoAcquisto = "D" AndAlso Not PDB_ChiamatoDaRicalcolaDoc AndAlso Not dttETC_PREC Is Nothing AndAlso NTSCInt(dttETC_PREC.Rows(0).Item("tm_numdoc")) > 0 Then

                    oClhBoll.PDB_SalvaRiferimentiVuotiPrec(dttET, dttETC_PREC, strState)

                End If

                'Gestione Promozione Punti
                If PDB_PromozionePunti AndAlso Not PDB_ChiamatoDaRicalcolaDoc Then
                    PDB_ApriPromozionePunti()
                End If



            Catch ex As Exception
                GestErr(ex, Me, "")
            End Try
        End If

    End Function


    Private Function PDB_CalcolaCapacitaLitri(ByVal rw As DataRow) As Decimal
        PDB_CalcolaCapacitaLitri = 0
        Try
            ' For units CT, CF or CS with ar_qtacon2 above 1, the capacity is ar_conver divided by
            ' ar_qtacon2 converted to an integer. Example: ar_conver 12 and ar_qtacon2 6 give 2.
            ' Otherwise a non-blank ar_unmis2 returns ar_conver as it is, and anything else
            ' returns 0.
            If CLN__STD.NTSCDec(rw("ar_qtacon2")) > 1 And _
                (CLN__STD.NTSCStr(rw("ar_unmis")) = "CT" Or CLN__STD.NTSCStr(rw("ar_unmis")) = "CF" Or CLN__STD.NTSCStr(rw("ar_unmis")) = "CS") Then

                PDB_CalcolaCapacitaLitri = CLN__STD.NTSCDec(rw("ar_conver")) / CLN__STD.NTSCInt(rw("ar_qtacon2"))

            ElseIf CLN__STD.NTSCStr(rw("ar_unmis2")).Trim > "" Then
                'IL FONDO KG
                PDB_CalcolaCapacitaLitri = CLN__STD.NTSCDec(rw("ar_conver"))
            End If
        Catch ex As Exception
            PDB_CalcolaCapacitaLitri = 0
            GestErr(ex, Me, "")
        End Try

    End Function

    Public Overridable Overloads Function SalvaRifARC(ByVal strTipoDoc As String, ByVal nAnno As Int32, ByVal strSerie As String, ByVal lNumdoc As Int32, ByVal strNumeroARC As String) As Boolean
        SalvaRifARC = True
        Try
            SalvaRifARC = oClhBoll.SalvaRifARC(strDittaCorrente, strTipoDoc, nAnno, strSerie, lNumdoc, strNumeroARC)
        Catch ex As Exception
            GestErr(ex, Me, "")
            ' Any exception reports False. Otherwise the result is what oClhBoll returns.
            SalvaRifARC = False
        End Try
    End Function

    Private Sub PDB_ApriPromozionePunti()

        Dim bAttivo As Boolean = False

        ' Reads only the first row of dttEt_conto. VISUAPROMO is raised only when an_hhflpromo is
        ' exactly "S".
        If NTSCStr(dttEt_conto.Rows(0).Item("an_hhflpromo")) = "S" Then
            bAttivo = True
        End If

        If bAttivo Then

            Dim MyEvent As New NTSEventArgs("VISUAPROMO", "")
            ThrowRemoteEvent(MyEvent)

        End If

    End Sub

    ''' <summary>
    ''' Uses a 1-based index into TABHHTPBF, so index 3 reads Rows(2). AGGIMPTPBF is raised even
    ''' when nothing was composed, for example when the dataset is missing or the index is past the
    ''' last row, and the text is then empty.
    ''' </summary>
    Public Overridable Sub VisuaImpostazioniTPBF(ByVal nRiga As Int32)

        Dim strLista As String = ""
        Dim strImposta As String = ""

        Try
            Dim iRigaTPBF As Int32

            If Not dsImpostazioneTPBF Is Nothing AndAlso dsImpostazioneTPBF.Tables.Contains("TABHHTPBF") Then

                ' A stored row index of 0 is treated as the first settings row.
                If PDB_RigaImpostazioneTPBF = 0 Then
                    PDB_RigaImpostazioneTPBF = 1
                End If

                iRigaTPBF = PDB_RigaImpostazioneTPBF
                ' nRiga -1 means no body row, and the header index is used. A body row that is not
                ' detached and has a positive ec_hhrifrigatpbf overrides it.
                If nRiga > -1 AndAlso dsShared.Tables("CORPO").Rows(nRiga).RowState <> DataRowState.Detached AndAlso NTSCInt(dsShared.Tables("CORPO").Rows(nRiga).Item("ec_hhrifrigatpbf")) > 0 Then
                    iRigaTPBF = NTSCInt(dsShared.Tables("CORPO").Rows(nRiga).Item("ec_hhrifrigatpbf"))
                End If

                ' Only the upper bound is checked. An index greater than the row count leaves
                ' strImposta empty.
                If dsImpostazioneTPBF.Tables("TABHHTPBF").Rows.Count >= iRigaTPBF Then
                    strImposta = NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_descr"))
                    If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_opzionale")) = "S" Then strImposta &= " - Opzionale"
                    ' Any tbf_tipoop other than "0" adds the multi-row note.
                    If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_tipoop")) <> "0" Then
                        strImposta &= " - Più righe"
                    End If
                    If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_elehhct")) > "" Then strImposta &= " - Categorie: " & NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_elehhct"))

                    If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_codhhct")) > "" Then
                        ' The text ValCodiceDb places in strLista follows the category code. The
                        ' same variable is reused for the physical-state lookup below.
                        oCldBoll.ValCodiceDb(NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_codhhct")), strDittaCorrente, "TABHHCT", "A", strLista, Nothing, "", "", "")
                        strImposta &= String.Format(" - Categoria: {0} {1}", NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_codhhct")), strLista)
                    End If
                    If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_codhhsf")) > "" Then
                        oCldBoll.ValCodiceDb(NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_codhhsf")), strDittaCorrente, "TABHHSF", "A", strLista, Nothing, "", "", "")
                        strImposta &= String.Format(" - Stato fisico: {0} {1}", NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_codhhsf")), strLista)
                    End If
                    If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(iRigaTPBF - 1).Item("tbf_vasca")) = "S" Then strImposta &= " - Vasca"
                End If

            End If

            ' Raised once per call with whatever strImposta holds at this point.
            Dim MyEvent As New NTSEventArgs("AGGIMPTPBF", strImposta)
            ThrowRemoteEvent(MyEvent)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

End Class
