Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic

Partial Public Class CLFVEBOLL
    Inherits CLEVEBOLL


    ''' <summary>
    ''' Runs the base insert first and only then moves the TPBF settings cursor.
    ''' PDB_RigaImpostazioneTPBF is 1-based: a value of 3 reads Rows(2), and if that row's
    ''' tbf_tipoop is "0" the cursor becomes 4 and VisuaImpostazioniTPBF(-1) is called. Each insert
    ''' advances the cursor by at most one row.
    ''' </summary>
    Public Overrides Function CorpoAfterInsert(ByVal nRow As Integer) As Boolean
        Dim bOk As Boolean, nRowTBF As Integer
        bOk = MyBase.CorpoAfterInsert(nRow)
        If bOk Then
            Try
                ' A cursor of zero or less means no settings row is selected, so nothing is
                ' checked or advanced.
                If PDB_RigaImpostazioneTPBF > 0 Then
                    nRowTBF = PDB_RigaImpostazioneTPBF
                    If Not dsImpostazioneTPBF Is Nothing AndAlso dsImpostazioneTPBF.Tables.Contains("TABHHTPBF") Then
                        ' Count >= nRowTBF guarantees that Rows(nRowTBF - 1) exists. With 3 rows a
                        ' cursor of 3 reads the last row, while a cursor of 4 skips the block.
                        If dsImpostazioneTPBF.Tables("TABHHTPBF").Rows.Count >= nRowTBF Then
                            If NTSCStr(dsImpostazioneTPBF.Tables("TABHHTPBF").Rows(nRowTBF - 1).Item("tbf_tipoop")) = "0" Then
                                PDB_RigaImpostazioneTPBF += 1
                                VisuaImpostazioniTPBF(-1)
                            End If
                        End If
                    End If
                End If
            Catch ex1 As Exception
                ' Any exception makes the insert report failure after GestErr has handled it.
                bOk = False
                GestErr(ex1, Me, "")
            End Try
        End If
        Return bOk
    End Function
    ''' <summary>
    ''' Fills the capacity, tank, loss and cuvee fields of an imported body row from the row of
    ''' dttEC whose ec_riga equals this row's ec_prriga. This happens only for articles whose
    ''' physical-state code is "1".
    ''' </summary>
    Public Overrides Function CorpoImpBeforeInsert(ByRef dttCorpo As DataTable, ByVal nRow As Integer) As Boolean
        Dim bOk As Boolean
        Dim dtrC As DataRow
        Dim strArticolo As String, strTipoForm As String, strCatFamPro As String
        Dim nRigaOrd As Integer, dCapacitaOrd As Decimal
        Dim nVascaOrd As Integer, dCaloOrd As Decimal, strCuveeOrd As String

        bOk = MyBase.CorpoImpBeforeUpdate(dttCorpo, nRow)
        If bOk Then
            Try
                dtrC = dttCorpo.Rows(nRow)
                ' The enrichment runs only when dsImpe holds no tables, the case the existing
                ' comment ties to orders.
                If dsImpe.Tables.Count = 0 Then  'Solo per l'ordine
                    strArticolo = NTSCStr(dtrC("ec_codart"))
                    strTipoForm = ""
                    strCatFamPro = ""
                    ' If this lookup fails, strTipoForm stays "" and none of the fields below are
                    ' written. The category is read only when the code is "1", and it falls back
                    ' to "" if that read fails.
                    If PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhcodstatofisico", "ar_codart=" & CStrSQL(strArticolo), strTipoForm) Then
                        If strTipoForm = "1" Then   'Il prodotto è descritto nella forma
                            If Not PDB_vCampo(strDittaCorrente, "ARTICO", "ar_hhcodcategoria", "ar_codart=" & CStrSQL(strArticolo), strCatFamPro) Then
                                strCatFamPro = ""
                            End If
                        End If
                    End If
                    ' The defaults set below are what get written when no dttEC row matches
                    ' ec_prriga. A form-type "1" row without a match therefore ends up with 0
                    ' capacity, tank and loss.
                    nRigaOrd = NTSCInt(dtrC("ec_prriga"))
                    dCapacitaOrd = 0
                    nVascaOrd = 0
                    dCaloOrd = 0
                    strCuveeOrd = ""
                    For Each dtrSpe As DataRow In dttEC.Rows
                        If NTSCInt(dtrSpe("ec_riga")) = nRigaOrd Then
                            dCapacitaOrd = NTSCDec(dtrSpe("ec_hhcapacita"))
                            nVascaOrd = NTSCInt(dtrSpe("ec_hhvasca"))
                            dCaloOrd = NTSCDec(dtrSpe("ec_hhcalo"))
                            strCuveeOrd = NTSCStr(dtrSpe("ec_hhcuvee"))
                            ' Only the first dttEC row with a matching ec_riga is used.
                            Exit For
                        End If
                    Next
                    If strTipoForm = "1" Then
                        dtrC("ec_hhcapacita") = dCapacitaOrd
                        dtrC("ec_hhvasca") = nVascaOrd
                        dtrC("ec_hhcalo") = dCaloOrd
                        ' Cuvee is copied only for category codes 24 to 29. Rows in other
                        ' categories keep their own ec_hhcuvee, although capacity, tank and loss
                        ' are still overwritten.
                        If strCatFamPro = "24" OrElse strCatFamPro = "25" OrElse strCatFamPro = "26" OrElse strCatFamPro = "27" OrElse strCatFamPro = "28" OrElse strCatFamPro = "29" Then
                            dtrC("ec_hhcuvee") = strCuveeOrd
                        End If
                    End If
                End If
                bOk = True
            Catch ex As Exception
                bOk = False
                GestErr(ex, Me, "")
            End Try
        End If
        Return bOk
    End Function
    Public Overrides Function OkTestata() As Boolean
        Dim bOk As Boolean
        bOk = MyBase.OkTestata()
        If bOk Then
            Try

            Catch ex As Exception
                GestErr(ex, Me, "")
            End Try
        End If
        Return bOk
    End Function

    ''' <summary>
    ''' After the base header import, copies four hh header values from the source order header
    ''' (td_) into the first row of dttET. An exception is handled by GestErr but leaves bOk
    ''' unchanged, so the import still reports the base result.
    ''' </summary>
    Public Overrides Function ImportaOrdini_ImportaPrimaTestata_Pers(dtrTd As DataRow) As Boolean
        Dim bOk As Boolean

        bOk = MyBase.ImportaOrdini_ImportaPrimaTestata_Pers(dtrTd)
        If bOk Then
            Try

                dttET.Rows(0)("et_hhaggcontrop") = dtrTd("td_hhaggcontrop")
                dttET.Rows(0)("et_hhprogdis") = dtrTd("td_hhprogdis")
                dttET.Rows(0)("et_hhseqdis") = dtrTd("td_hhseqdis")
                dttET.Rows(0)("et_hhannodis") = dtrTd("td_hhannodis")
            Catch ex1 As Exception
                GestErr(ex1, Me, "")
            End Try
        End If
        Return bOk
    End Function
    ''' <summary>
    ''' Maps three fields of the order row (mo_) onto the new body row (ec_). Note that
    ''' mo_hhfldisbase feeds ec_hhdisbase. Errors are handled by GestErr without changing the base
    ''' result.
    ''' </summary>
    Public Overrides Function ScriviRigaOrd_Pers(ByRef dtrNew As System.Data.DataRow, ByRef dtrOld As System.Data.DataRow) As Boolean
        Dim bOk As Boolean

        bOk = MyBase.ScriviRigaOrd_Pers(dtrNew, dtrOld)
        If bOk Then
            Try
                dtrNew("ec_codhhcn") = dtrOld("mo_codhhcn") 'Confezionamento
                dtrNew("ec_hhdisbase") = dtrOld("mo_hhfldisbase")
                dtrNew("ec_hhflrigaconf") = dtrOld("mo_hhflrigaconf")


            Catch ex1 As Exception
                GestErr(ex1, Me, "")
            End Try
        End If
        ScriviRigaOrd_Pers = bOk
    End Function
    ''' <summary>
    ''' After the base import, relinks rows flagged ec_hhflrigaconf = "S" to their packaging row.
    ''' These rows keep the packaging row's original line number in ec_misura1. This happens only
    ''' for sales document types (Like pattern PDB_TIPIDOCUMENTOVENDITA) whose et_codese is 0. The
    ''' first pass records old and new numbers in xx_ fields, and the second pass replaces
    ''' ec_misura1 with the new number.
    ''' </summary>
    Public Overrides Function ImportaOrdini(strTipo As String, ByRef dttOrd As DataTable) As Boolean
        Dim bOk As Boolean
        Dim dttEC_COPY As DataTable

        bOk = MyBase.ImportaOrdini(strTipo, dttOrd)
        If bOk Then
            Try
                'Se il tipo documento = fattura, metto il codice della riga originaria
                If NTSCStr(dttET.Rows(0)("et_tipork")) Like PDB_TIPIDOCUMENTOVENDITA AndAlso NTSCInt(dttET.Rows(0)("et_codese")) = 0 Then
                    For Each dtrEC As DataRow In dttEC.Rows
                        Dim strFamigliaProdotto As String
                        strFamigliaProdotto = ""
                        PDB_vCampo(strDittaCorrente, "artico", "ar_famprod", String.Format("ar_codart = {0}", CStrSQL(dtrEC("ec_codart"))), strFamigliaProdotto)
                        ' Both passes act on a row only when all three IVA article codes are
                        ' configured. Otherwise no xx_ value is set and ec_misura1 is left as
                        ' imported.
                        If (Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA04)) AndAlso (Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA10)) AndAlso (Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA22)) Then
                            ' A packaging-family row records its new number (ec_riga) and its
                            ' original number (ec_orriga). A flagged row instead records the
                            ' original number it points to, which it takes from ec_misura1.
                            If strFamigliaProdotto = PDB_FamigliaConfezioni Then
                                dtrEC("xx_hhrigaconfezionenuova") = NTSCInt(dtrEC("ec_riga"))
                                dtrEC("xx_hhrigaconfezioneoriginale") = NTSCInt(dtrEC("ec_orriga"))
                            Else
                                If NTSCStr(dtrEC("ec_hhflrigaconf")) = "S" Then
                                    dtrEC("xx_hhrigaconfezioneoriginale") = NTSCInt(dtrEC("ec_misura1"))
                                End If
                            End If
                        End If
                    Next
                    ' AcceptChanges commits the xx_ values before Copy, so the snapshot holds
                    ' them. The second pass then searches this snapshot while it writes ec_misura1
                    ' on the live table.
                    dttEC.AcceptChanges()
                    dttEC_COPY = dttEC.Copy

                    For Each dtrEC As DataRow In dttEC.Rows
                        Dim strFamigliaProdotto As String
                        strFamigliaProdotto = ""
                        PDB_vCampo(strDittaCorrente, "artico", "ar_famprod", String.Format("ar_codart = {0}", CStrSQL(dtrEC("ec_codart"))), strFamigliaProdotto)
                        If (Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA04)) AndAlso (Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA10)) AndAlso (Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA22)) Then
                            If (NTSCStr(dtrEC("ec_hhflrigaconf")) = "S") AndAlso (NTSCInt(dtrEC("xx_hhrigaconfezioneoriginale")) > 0) Then
                                For Each dtrECoriginale As DataRow In dttEC_COPY.Rows
                                    'Stesso numero di riga originale
                                    If (NTSCInt(dtrEC("xx_hhrigaconfezioneoriginale")) = NTSCInt(dtrECoriginale("xx_hhrigaconfezioneoriginale"))) AndAlso (NTSCInt(dtrECoriginale("xx_hhrigaconfezionenuova")) > 0) Then
                                        'trovato
                                        dtrEC("ec_misura1") = NTSCInt(dtrECoriginale("xx_hhrigaconfezionenuova"))
                                        ' The first matching packaging row in the copy wins.
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    Next
                End If
                ' Runs for every document type, so dttEC leaves this method with all row changes
                ' accepted.
                dttEC.AcceptChanges()
            Catch ex1 As Exception
                GestErr(ex1, Me, "")
            End Try
        End If
        Return bOk
    End Function
    ''' <summary>
    ''' Copies the "forma" article fields from the source row (mm_) to the new body row (ec_). Any
    ''' exception is handled by GestErr while bOk keeps the base result.
    ''' </summary>
    Public Overrides Function ScriviRigaNota_Pers(ByRef dtrNew As System.Data.DataRow, ByRef dtrOld As System.Data.DataRow) As Boolean
        Dim bOk As Boolean

        bOk = MyBase.ScriviRigaNota_Pers(dtrNew, dtrOld)
        If bOk Then
            Try
                'Articoli forma
                dtrNew("ec_codhhcn") = dtrOld("mm_codhhcn")
                dtrNew("ec_hhdescont") = dtrOld("mm_hhdescont")
                dtrNew("ec_hhdisbase") = dtrOld("mm_hhdisbase")
                dtrNew("ec_hhstarmaf") = dtrOld("mm_hhstarmaf")
                dtrNew("ec_hhcalo") = dtrOld("mm_hhcalo")
                dtrNew("ec_hhcapacita") = dtrOld("mm_hhcapacita")
                dtrNew("ec_hhcuvee") = dtrOld("mm_hhcuvee")
                dtrNew("ec_hhstarfriz") = dtrOld("mm_hhstarfriz")
                dtrNew("ec_hhstarspum") = dtrOld("mm_hhstarspum")
                dtrNew("ec_hhstarfriz") = dtrOld("mm_hhstarfriz")
                dtrNew("ec_hhstarmcr") = dtrOld("mm_hhstarmcr")
                dtrNew("ec_hhnatcolli") = dtrOld("mm_hhnatcolli")
                dtrNew("ec_hhmanip") = dtrOld("mm_hhmanip")
                dtrNew("ec_hhzonavit") = dtrOld("mm_hhzonavit")
                dtrNew("ec_hhmanip") = dtrOld("mm_hhmanip")
                dtrNew("ec_hhparmcr") = dtrOld("mm_hhparmcr")
                dtrNew("ec_hhvasca") = dtrOld("mm_hhvasca")
                dtrNew("ec_hhelencovasi") = dtrOld("mm_hhelencovasi")
                dtrNew("ec_hhalcolpot") = dtrOld("mm_hhalcolpot")
                dtrNew("ec_hhalcoleff") = dtrOld("mm_hhalcoleff")
                dtrNew("ec_hhalcoltot") = dtrOld("mm_hhalcoltot")
                dtrNew("ec_hhfltelematico") = dtrOld("mm_hhfltelematico")
                dtrNew("ec_hhrifrigatpbf") = dtrOld("mm_hhrifrigatpbf")

            Catch ex1 As Exception
                GestErr(ex1, Me, "")
            End Try
        End If
        ScriviRigaNota_Pers = bOk
    End Function

    ''' <summary>
    ''' Returns PDB_ADDEBITOVUOTI when the header customer (et_conto) has an_vuoti = "S", and
    ''' PDB_VUOTIDEPOSITO otherwise. It falls back to PDB_VUOTIDEPOSITO when the customer lookup
    ''' does not return exactly one row or when an exception is handled.
    ''' </summary>
    Public Overridable Function TestClienteVuoti() As String
        Dim strClienteVuoti As String, nConto As Integer
        Dim dsCliente As DataSet

        strClienteVuoti = CLFVEBOLL.PDB_VUOTIDEPOSITO
        nConto = 0

        Try
            nConto = NTSCInt(dttET.Rows(0)("et_conto"))
            dsCliente = Nothing
            oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "ANAGRA", dsCliente, False, String.Format("an_conto = {0}", nConto))
            ' Both zero and several matching customers leave the default in place.
            If dsCliente.Tables(0).Rows.Count = 1 Then
                If NTSCStr(dsCliente.Tables(0).Rows(0)("an_vuoti")) = "S" Then
                    strClienteVuoti = CLFVEBOLL.PDB_ADDEBITOVUOTI
                Else
                    strClienteVuoti = CLFVEBOLL.PDB_VUOTIDEPOSITO
                End If
            End If
        Catch ex1 As Exception
            GestErr(ex1, Me, "")
        End Try

        Return strClienteVuoti
    End Function
    ''' <summary>
    ''' After the base creates the document, clears VuotiResiMod and sets et_codhhtd from a column
    ''' of the TABHHDIBE row with tb_coddibe = 1, chosen by document type. It then clears
    ''' et_codhhod, resets the xx_ transport fields of every header row and releases dttETC_PREC.
    ''' </summary>
    Public Overrides Function NuovoDocumento(strDitta As String, strTipoDoc As String, nAnno As Integer, strSerie As String, lNumdoc As Integer, strModello As String) As Boolean
        Dim bOk As Boolean
        Dim strTabDestD As String
        Dim dsEnt As DataSet, strWhere As String

        bOk = MyBase.NuovoDocumento(strDitta, strTipoDoc, nAnno, strSerie, lNumdoc, strModello)
        If bOk Then
            Try
                VuotiResiMod.Clear()
                'Dalla bolla in partenza al documento di trasporto
                'Dalla fattura immediata di vendita (A B C E) e non (J L M N T U W Z) ai Doc Trasporto

                strTabDestD = ""
                ' For example, type "B" reads column tb_codddtem. Any type not listed leaves
                ' strTabDestD empty, so et_codhhtd keeps whatever the base set.
                Select Case strTipoDoc
                    Case "A"
                        strTabDestD = "tb_codfiem"
                    Case "B"
                        strTabDestD = "tb_codddtem"
                    Case "C"
                        strTabDestD = "tb_codcorem"
                    Case "E"
                        strTabDestD = "tb_codnadem"
                    Case "J"
                        strTabDestD = "tb_codnacri" 'Nota accredito su Cliente
                    Case "L"
                        strTabDestD = "tb_codfiri" 'Fattura reso immediato 
                    Case "M"
                        strTabDestD = "tb_codddtri"  'D.d.T reso non fatturato
                    Case "N"
                        strTabDestD = "tb_codnacem"  'Nota Accredito Vendita
                    Case "T"
                        strTabDestD = "tb_codcp"
                    Case "U"
                        strTabDestD = "tb_codsp"
                    Case "W"
                        strTabDestD = "tb_codnp"
                    Case "Z"
                        strTabDestD = "tb_codbmi"
                    Case Else
                        strTabDestD = ""
                End Select

                ' This string comparison is true for any non-empty column name.
                If strTabDestD > "" Then
                    dsEnt = Nothing
                    strWhere = "tb_coddibe = 1"
                    oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABHHDIBE", dsEnt, False, strWhere, "tb_coddibe")
                    ' et_codhhtd is written only when exactly one setup row with code 1 exists.
                    If dsEnt.Tables(0).Rows.Count = 1 Then
                        dttET.Rows(0)("et_codhhtd") = dsEnt.Tables(0).Rows(0).Item(strTabDestD)
                    End If
                End If
                dttET.Rows(0)("et_codhhod") = ""

                'Pulire tutti i sottodocumenti della fattura
                For Each dtrDoc As DataRow In dttET.Rows
                    With dtrDoc
                        .Item("xx_hhalffat") = " "
                        .Item("xx_hhnumfat") = ""
                        ' The date field is reset by parsing the fixed text 01/01/1900 through
                        ' NTSCDate.
                        .Item("xx_hhdatacalce") = NTSCDate("01/01/1900")
                        .Item("xx_hhcons1") = " "
                        .Item("xx_hhcons2") = " "
                        .Item("xx_hhcons3") = " "
                        .Item("xx_hhdurata") = " "
                        .Item("xx_hhfirma") = " "
                        .Item("xx_hhcittasped") = " "
                        .Item("xx_hhaltridati") = " "
                        .Item("xx_hhnumeroarc") = ""
                        ' The values below are fixed defaults that do not depend on the document
                        ' type or the customer, so every new document starts from the same
                        ' transport settings.
                        .Item("xx_hhumtrasporto") = "D"
                        .Item("xx_hhduratatrasporto") = 5
                        .Item("xx_hhresponsabile") = 1
                        .Item("xx_hhtrasportomod") = 3
                        .Item("xx_hhtrasportopiva") = ""
                        .Item("xx_hhtrasportodenominazione") = ""
                        .Item("xx_hhtrasportoindirizzo") = ""
                        .Item("xx_hhtrasportoncivico") = ""
                        .Item("xx_hhtrasportocap") = ""
                        .Item("xx_hhtrasportocitta") = ""
                        .Item("xx_hhtrasportolingua") = "it"
                        .Item("xx_hhtipologiaspeditore") = 1
                        .Item("xx_hhtrasportounita") = 2
                        .Item("xx_hhtrasportotarga") = ""
                        .Item("xx_hhesitospedizione") = 0
                    End With
                Next
                ' Setting dttETC_PREC to Nothing means no table from before this call stays
                ' referenced by the new document.
                dttETC_PREC = Nothing
            Catch ex1 As Exception
                GestErr(ex1, Me, "")
                ' After GestErr handles the exception, the method still returns True.
                bOk = True
            End Try
        End If
        NuovoDocumento = bOk
    End Function
End Class
