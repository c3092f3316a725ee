' Adds "confezione" handling to sales documents and loads per-company options when the document
' register is read. When a line whose article belongs to the configured confezioni family is
' saved, RecordSalva has PDB_TrattaConfezione walk the article's bill of materials and total the
' component values into three VAT buckets. Those totals are rescaled to the line's own value, and
' one linked row is added for each bucket that is not empty. Deleting the line removes those rows.
' Linked rows point back to the parent through ec_misura1 and carry ec_hhflrigaconf = "S", which
' ColoraCelle uses to highlight them, while bTrattaConfezione stops the nested saves of those rows
' from being processed again.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Math
Imports System
Imports SytaVan.CLN__STD
Imports DevExpress.XtraPrinting
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid, DevExpress.XtraGrid.Views.Base, DevExpress.XtraGrid.Columns, DevExpress.XtraGrid.Views.Layout
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLN__STD_FORMNAME

Partial Public Class CLFVEBOLL
    Inherits CLEVEBOLL

    ''' <summary>
    ''' Stores the document type on oCleComm and calls the base read. The options are loaded only if
    ''' the base read succeeds, and any exception while loading them turns the result into False.
    ''' </summary>
    Overrides Function LeggiRegistroDoc(ByVal strTipodoc As String) As Boolean
        oCleComm.strPDBTipoDoc = strTipodoc
        LeggiRegistroDoc = MyBase.LeggiRegistroDoc(strTipodoc)
        If LeggiRegistroDoc Then
            Try
                PDB_ControlloBio = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ControlloBio", "0", " ", "0")
                PDB_AttivaCtrlQta = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_AttivaCtrlQta", "0", " ", "-1")
                PDB_AttivaCtrlProvv = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_AttivaCtrlProvv", "0", " ", "0")
                PDB_AttivaVuoti = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_AttivaVuoti", "0", " ", "0")
                PDB_AttivaCMR = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_AttivaCMR", "0", " ", "0")
                PDB_PromozionePunti = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_PromozionePunti", "0", " ", "0")
                PDB_ArticoloCauzione = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ArticoloCauzione", "", " ", "")
                ' Unlike most options, these pass strTipodoc instead of a blank in the seventh
                ' argument, so they are read per document type.
                PDB_CauzioneSuSpese = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_CauzioneSuSpese", "0", strTipodoc, "0")
                PDB_CalcolaVuotiFigliKit = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_CalcolaVuotiFigliKit", "0", strTipodoc, "0")
                ThrowRemoteEvent(New NTSEventArgs("CAUZIOSPES", "0|"))
                PDB_CampoVascaArticolo = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_CampoVascaArticolo", "", " ", "")
                PDB_TipoBFImb = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BS15HHRI", "Opzioni", ".", "PDB_TipoBollaFattura", "0", " ", "40")
                ' A stored "0" is treated as unset and replaced by "40", the same value as the
                ' default.
                If PDB_TipoBFImb = "0" Then PDB_TipoBFImb = "40"
                PDB_LogControlloVuoti = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_LogControlloVuoti", "", " ", "0")
                ' The log flag is also copied onto oClhBoll.
                oClhBoll.PDB_LogControlloVuoti = PDB_LogControlloVuoti
                PDB_SerieDraftEAD = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_SerieDraftEAD", "", " ", "")
                PDB_TracciatoFase4EAD = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_TracciatoFase4EAD", "", " ", "P")
                PDB_ElencoUMScatole = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BS15TELE", "Opzioni", ".", "UMCartoneScatola", "", " ", "")
                ' Numeric options are converted with NTSCShort or NTSCDec here. The production
                ' percentage defaults to 95 and the frequent-selection days default to 60.
                PDB_MostoConcentratoCC = NTSCShort(oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_MostoConcentratoCC", "0", " ", "0"))
                PDB_MostoConcentratoCS = NTSCShort(oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_MostoConcentratoCS", "0", " ", "0"))
                PDB_MostoConcentratoPercProduzione = NTSCDec(oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_MostoConcentratoPercProduzione", "95", " ", "95"))
                PDB_GiorniSelezioneFrequenti = NTSCShort(oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_GiorniSelezioneFrequenti", "0", " ", "60"))
                PDB_DocumentiSelezioneFrequenti = NTSCShort(oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_DocumentiSelezioneFrequenti", "0", " ", "1"))
                PDB_ControlloVuotiResi = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ControlloVuotiResi", "0", strTipodoc, "0")
                PDB_FamigliaConfezioni = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_FamigliaConfezioni", "", " ", "")
                PDB_ArticoloIVA04 = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ArticoloIVA04", "", " ", "")
                PDB_ArticoloIVA10 = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ArticoloIVA10", "", " ", "")
                PDB_ArticoloIVA22 = oCldBoll.GetSettingBusDitt(strDittaCorrente, "BSVEBOLL", "Opzioni", ".", "PDB_ArticoloIVA22", "", " ", "")
            Catch ex As Exception
                LeggiRegistroDoc = False
                GestErr(ex, Me)
            End Try
        End If
    End Function
    ''' <summary>
    ''' Multiplies the tb_pezzi value of the TABHHCN row for codhhcn by colli. For example, tb_pezzi
    ''' 12 with 3 colli gives 36. A zero code returns 0 without querying, and an error returns 0
    ''' after GestErr.
    ''' </summary>
    Overridable Function PDB_CalcolaQuant(ByVal codhhcn As Short, ByVal colli As Decimal) As Decimal
        PDB_CalcolaQuant = 0
        Dim nPezzi As Integer = 0
        Try
            If codhhcn = 0 Then
                Return 0
            End If
            Dim dsHhcn As DataSet = Nothing
            Dim stringwhere As String = "tb_codhhcn = " & codhhcn
            oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABHHCN", dsHhcn, False, stringwhere)

            ' The quantity is set only when exactly one row matches. No match or several matches
            ' leave the result at 0.
            If dsHhcn.Tables(0).Rows.Count() = 1 Then
                nPezzi = NTSCInt(dsHhcn.Tables(0).Rows(0).Item("tb_pezzi"))
                PDB_CalcolaQuant = nPezzi * colli
            End If

        Catch ex As Exception
            GestErr(ex, Me)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Saves the row through the base class first, then post-processes confezione lines. On delete
    ''' it removes their linked VAT rows; otherwise it rebuilds them and moves the parent's price
    ''' out of the amount fields.
    ''' </summary>
    Public Overrides Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As System.Data.DataRow) As Boolean
        RecordSalva = MyBase.RecordSalva(nRow, bDelete, dtrDeleted)
        Dim strOrTipo As String = ""
        Dim nOrAnno As Integer = 0
        Dim strOrSerie As String = ""
        Dim nOrNum As Integer = 0
        Dim nOrRiga As Integer = 0
        Dim strTmp As String = ""
        Dim nQtaDisimp As Decimal = 0
        Dim nColDisimp As Decimal = 0
        Dim nValDisimp As Decimal = 0
        Try
            ' Post-processing requires all of the following: the base save succeeded, the row
            ' index is valid, the type matches the sales pattern, et_codese is 0, the row is not
            ' an import of order lines, and no confezione is already being processed. That last
            ' check is what stops the nested saves issued by PDB_AggiungeRigaIVA.
            If RecordSalva AndAlso nRow > -1 AndAlso NTSCStr(dttET.Rows(0).Item("et_tipork")) Like PDB_TIPIDOCUMENTOVENDITA AndAlso NTSCInt(dttET.Rows(0).Item("et_codese")) = 0 AndAlso Not bTrattaConfezione AndAlso dttEC.Rows.Count > nRow AndAlso Not bInImportRigheOrd Then
                Dim dtrTmp As DataRow = dttEC.Rows(nRow)
                ' On delete, the row's values are read from dtrDeleted, the row handed in by the
                ' caller.
                If bDelete Then dtrTmp = dtrDeleted
                Dim StrFamProd As String = ""
                PDB_vCampo(strDittaCorrente, "artico", "ar_famprod", "ar_codart = " & CStrSQL(dtrTmp("ec_codart")), StrFamProd)
                ' All three VAT articles must be configured. If any is blank, confezione lines are
                ' saved like ordinary lines.
                If StrFamProd = PDB_FamigliaConfezioni AndAlso Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA04) _
                        AndAlso Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA10) AndAlso Not String.IsNullOrWhiteSpace(PDB_ArticoloIVA22) Then
                    ' The guard is raised before child rows are added, because each of them is
                    ' saved through this same method.
                    bTrattaConfezione = True
                    Dim bScorpo As Boolean = dttET.Rows(0).Item("et_scorpo").ToString() = "S"
                    Dim strCampoValoreTemp As String = "ec_prezzo"
                    If bScorpo Then strCampoValoreTemp = "ec_preziva"
                    If bDelete Then
                        ' Linked rows are found by the parent's ec_riga. The order-link values
                        ' returned by reference are not used on delete.
                        PDB_EliminaRigaIVA(PDB_ArticoloIVA04, NTSCInt(dtrTmp("ec_riga")), strOrTipo, nOrAnno, strOrSerie, nOrNum, nOrRiga, strTmp, nQtaDisimp, nColDisimp, nValDisimp)
                        PDB_EliminaRigaIVA(PDB_ArticoloIVA10, NTSCInt(dtrTmp("ec_riga")), strOrTipo, nOrAnno, strOrSerie, nOrNum, nOrRiga, strTmp, nQtaDisimp, nColDisimp, nValDisimp)
                        PDB_EliminaRigaIVA(PDB_ArticoloIVA22, NTSCInt(dtrTmp("ec_riga")), strOrTipo, nOrAnno, strOrSerie, nOrNum, nOrRiga, strTmp, nQtaDisimp, nColDisimp, nValDisimp)
                    Else
                        ' The outcome of splitting the confezione replaces the save result.
                        RecordSalva = PDB_TrattaConfezione(dtrTmp)
                        ' After splitting, the unit price moves to ec_misura2 and the line value
                        ' to ec_misura3, and the price is zeroed. PDB_TrattaConfezione reads
                        ' ec_misura2 back on later saves. For example, price 10 with quantity 3 is
                        ' stored as ec_misura2 = 10 and price 0, and the next save still uses 10 ×
                        ' 3 = 30.
                        If NTSCDec(dttEC.Rows(nRow).Item(strCampoValoreTemp)) > 0 Then
                            dttEC.Rows(nRow).Item("ec_misura2") = dttEC.Rows(nRow).Item(strCampoValoreTemp)
                            dttEC.Rows(nRow).Item("ec_misura3") = dttEC.Rows(nRow).Item("ec_valore")
                            dttEC.Rows(nRow).Item(strCampoValoreTemp) = 0
                        End If
                    End If
                    bTrattaConfezione = False
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Computes the line's value, splits it across the 04, 10 and 22 buckets from the bill of
    ''' materials, and adds one VAT row per positive bucket. Returns False on the first failed row
    ''' or on an exception.
    ''' </summary>
    Overridable Function PDB_TrattaConfezione(ByVal dtrEC As DataRow) As Boolean
        PDB_TrattaConfezione = True
        Dim strCodiceArt As String = NTSCStr(dtrEC.Item("ec_codart"))
        Dim dQta As Decimal = NTSCDec(dtrEC.Item("ec_quant"))
        Dim dValOriginale As Decimal
        Dim dValOriginale04, dValOriginale10, dValOriginale22 As Decimal
        Dim bScorpo As Boolean = dttET.Rows(0).Item("et_scorpo").ToString() = "S"
        Dim strCampoValoreTemp As String = "ec_prezzo"
        If bScorpo Then strCampoValoreTemp = "ec_preziva"
        Try
            ' A zero price means the price was already moved to ec_misura2 by an earlier save, so
            ' that value is multiplied by the quantity instead.
            If NTSCDec(dtrEC.Item(strCampoValoreTemp)) = 0 Then
                dValOriginale = NTSCDec(dtrEC.Item("ec_misura2")) * NTSCDec(dtrEC.Item("ec_quant"))
            Else
                dValOriginale = NTSCDec(dtrEC.Item(strCampoValoreTemp)) * NTSCDec(dtrEC.Item("ec_quant"))
            End If

            ' The three buckets start at zero and are accumulated by reference, including through
            ' nested confezioni.
            PDB_ScorreDistintaBaseConfezione(strCodiceArt, dQta, dValOriginale04, dValOriginale10, dValOriginale22)
            PDB_ValoreConfezione(dValOriginale, dValOriginale04, dValOriginale10, dValOriginale22)

            ' Each later bucket is added only if the previous additions succeeded. A bucket of
            ' zero or less gets no row.
            If PDB_TrattaConfezione AndAlso dValOriginale04 > 0 Then PDB_TrattaConfezione = PDB_AggiungeRigaIVA(PDB_ArticoloIVA04, dValOriginale04, dtrEC)
            If PDB_TrattaConfezione AndAlso dValOriginale10 > 0 Then PDB_TrattaConfezione = PDB_AggiungeRigaIVA(PDB_ArticoloIVA10, dValOriginale10, dtrEC)
            If PDB_TrattaConfezione AndAlso dValOriginale22 > 0 Then PDB_TrattaConfezione = PDB_AggiungeRigaIVA(PDB_ArticoloIVA22, dValOriginale22, dtrEC)

            ' Raised after the rows are added, so listeners can reorder the document lines.
            ThrowRemoteEvent(New NTSEventArgs("RIORDRIGHE", ""))
        Catch ex As Exception
            GestErr(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds one line of article CodiceArticolo with quantity 1 and price Valore, linked to the
    ''' parent row. It copies the parent's discounts, commissions and ec_stasino, and returns False
    ''' if the new line cannot be saved.
    ''' </summary>
    Overridable Function PDB_AggiungeRigaIVA(ByVal CodiceArticolo As String, ByVal Valore As Decimal, ByVal dtrECPadre As DataRow) As Boolean
        PDB_AggiungeRigaIVA = True
        Dim nRigaNuovaRiga As Integer = 0
        Dim nRigaPadre As Integer = NTSCInt(dtrECPadre.Item("ec_riga"))
        Dim strOrTipo As String = ""
        Dim nOrAnno As Integer = 0
        Dim strOrSerie As String = ""
        Dim nOrNum As Integer = 0
        Dim nOrRiga As Integer = 0
        Dim strSalcon As String = ""
        Dim nQtaDisimp As Decimal = 0
        Dim nColDisimp As Decimal = 0
        Dim nValDisimp As Decimal = 0
        Try
            'Prima di aggiungere elimino se presente
            nRigaNuovaRiga = PDB_EliminaRigaIVA(CodiceArticolo, nRigaPadre, strOrTipo, nOrAnno, strOrSerie, nOrNum, nOrRiga, strSalcon, nQtaDisimp, nColDisimp, nValDisimp)

            Dim dtrRiga As DataRow
            dttEC.Rows.Add(dttEC.NewRow)
            dtrRiga = dttEC.Rows(dttEC.Rows.Count - 1)
            dtrRiga("codditt") = "."
            ' When no previous row existed, ec_riga keeps the new row's default.
            If nRigaNuovaRiga > 0 Then dtrRiga("ec_riga") = nRigaNuovaRiga
            dtrRiga("codditt") = strDittaCorrente
            dtrRiga("ec_codart") = CodiceArticolo
            dtrRiga("ec_colli") = 0
            dtrRiga("ec_quant") = 1
            ' For documents in a foreign currency, the value is also written to ec_prezvalc.
            If NTSCInt(dttET.Rows(0).Item("et_valuta")) > 0 Then dtrRiga("ec_prezvalc") = Valore
            If NTSCStr(dttET.Rows(0).Item("et_scorpo")) = "S" Then
                dtrRiga("ec_preziva") = Valore
            Else
                dtrRiga("ec_prezzo") = Valore
            End If
            dtrRiga("ec_prelist") = 0
            dtrRiga("ec_scont1") = NTSCDec(dtrECPadre.Item("ec_scont1"))
            dtrRiga("ec_scont2") = NTSCDec(dtrECPadre.Item("ec_scont2"))
            dtrRiga("ec_scont3") = NTSCDec(dtrECPadre.Item("ec_scont3"))
            dtrRiga("ec_scont4") = NTSCDec(dtrECPadre.Item("ec_scont4"))
            dtrRiga("ec_scont5") = NTSCDec(dtrECPadre.Item("ec_scont5"))
            dtrRiga("ec_scont6") = NTSCDec(dtrECPadre.Item("ec_scont6"))
            dtrRiga("ec_provv") = NTSCDec(dtrECPadre.Item("ec_provv"))
            dtrRiga("ec_provv2") = NTSCDec(dtrECPadre.Item("ec_provv2"))
            dtrRiga("ec_stasino") = dtrECPadre.Item("ec_stasino")
            ' ec_misura1 holds the parent's line number, which is the key PDB_EliminaRigaIVA
            ' searches on.
            dtrRiga("ec_misura1") = nRigaPadre
            ' The flag drives the highlight in ColoraCelle.
            dtrRiga("ec_hhflrigaconf") = "S"
            ' The order link is restored only when the removed row carried one.
            If nOrNum > 0 Then
                dtrRiga("ec_ortipo") = strOrTipo
                dtrRiga("ec_oranno") = nOrAnno
                dtrRiga("ec_orserie") = strOrSerie
                dtrRiga("ec_ornum") = nOrNum
                dtrRiga("ec_orriga") = nOrRiga
                dtrRiga("ec_salcon") = strSalcon
                dtrRiga("ec_qtadisimp") = nQtaDisimp
                dtrRiga("ec_coldisimp") = nColDisimp
                dtrRiga("ec_valdisimp") = nValDisimp
            End If
            ' The new row is saved through RecordSalva while bTrattaConfezione is set, so it is
            ' not itself treated as a confezione. If the save fails, the row is deleted again.
            If Not RecordSalva(dttEC.Rows.Count - 1, False, Nothing) Then
                dttEC.Rows(dttEC.Rows.Count - 1).Delete()
                PDB_AggiungeRigaIVA = False
            End If
        Catch ex As Exception
            GestErr(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' After the base colouring, marks linked confezione rows by painting their line-number cell
    ''' orange-red.
    ''' </summary>
    Public Overrides Function ColoraCelle(ByVal dtrRow As System.Data.DataRow) As Boolean
        ColoraCelle = MyBase.ColoraCelle(dtrRow)
        Try
            If NTSCStr(dtrRow("ec_hhflrigaconf")) = "S" Then dtrRow("backcolor_ec_riga") = Color.OrangeRed.ToArgb
        Catch ex As Exception
            GestErr(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the first row whose ec_misura1 equals nRiga and whose article matches, and returns
    ''' its ec_riga, or 0 if none matches. If that row is linked to an order, its order fields and
    ''' remaining quantities are passed back by reference.
    ''' </summary>
    Overridable Function PDB_EliminaRigaIVA(ByVal CodiceArticolo As String, ByVal nRiga As Integer _
                                            , ByRef OrTipo As String, ByRef OrAnno As Integer, ByRef OrSerie As String, ByRef OrNum As Integer _
                                            , ByRef OrRiga As Integer, ByRef Salcon As String, ByRef QtaDisimp As Decimal, ByRef ColDisimp As Decimal, ByRef ValDisimp As Decimal) As Integer
        PDB_EliminaRigaIVA = 0
        Try
            For riga As Integer = 0 To dttEC.Rows.Count - 1
                Dim drRiga As DataRow = dttEC.Rows(riga)
                If NTSCInt(drRiga.Item("ec_misura1")) = nRiga AndAlso NTSCStr(drRiga.Item("ec_codart")) = CodiceArticolo Then
                    PDB_EliminaRigaIVA = NTSCInt(dttEC.Rows(riga).Item("ec_riga"))
                    ' When the row has no order link, the by-reference arguments are left
                    ' untouched, so they keep whatever the caller passed in.
                    If NTSCInt(dttEC.Rows(riga).Item("ec_ornum")) > 0 Then
                        OrTipo = NTSCStr(dttEC.Rows(riga).Item("ec_ortipo"))
                        OrAnno = NTSCInt(dttEC.Rows(riga).Item("ec_oranno"))
                        OrSerie = NTSCStr(dttEC.Rows(riga).Item("ec_orserie"))
                        OrNum = NTSCInt(dttEC.Rows(riga).Item("ec_ornum"))
                        OrRiga = NTSCInt(dttEC.Rows(riga).Item("ec_orriga"))
                        Salcon = NTSCStr(dttEC.Rows(riga).Item("ec_salcon"))
                        QtaDisimp = NTSCDec(dttEC.Rows(riga).Item("ec_qtadisimp"))
                        ColDisimp = NTSCDec(dttEC.Rows(riga).Item("ec_coldisimp"))
                        ValDisimp = NTSCDec(dttEC.Rows(riga).Item("ec_valdisimp"))
                    End If
                    dttEC.Rows(riga).Delete()
                    ' AcceptChanges removes the row from the table at once, which shifts the row
                    ' indices. Exit For is therefore needed, because the loop bound was fixed
                    ' before the deletion.
                    dttEC.AcceptChanges()
                    Exit For
                End If
            Next
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Rescales the three bucket totals so they add up to dValOriginale, keeping each bucket's
    ''' share. The 04 and 10 buckets are rounded to the unit-price decimals, and the 22 bucket takes
    ''' the remainder. For example, an original of 100 with buckets 30/20/10 gives 50, then 33.33
    ''' with two decimals, then 16.67.
    ''' </summary>
    Overridable Sub PDB_ValoreConfezione(ByVal dValOriginale As Decimal, ByRef dVal04 As Decimal, ByRef dVal10 As Decimal, ByRef dVal22 As Decimal)
        Dim dSommaIva As Decimal = dVal04 + dVal10 + dVal22
        Dim dPerc04, dPerc10, dPerc22 As Decimal
        dPerc04 = 0
        dPerc10 = 0
        dPerc22 = 0
        Try
            ' Buckets that already sum to the original are left as they are. When every bucket is
            ' zero, no branch divides by the sum.
            If dSommaIva <> dValOriginale Then
                If dVal04 > 0 Then
                    dPerc04 = dVal04 / dSommaIva
                    dVal04 = ArrDbl(dValOriginale * dPerc04, oCldBoll.TrovaNdecSuPrzUn(0))
                End If
                If dVal10 > 0 Then
                    dPerc10 = dVal10 / dSommaIva
                    dVal10 = ArrDbl(dValOriginale * dPerc10, oCldBoll.TrovaNdecSuPrzUn(0))
                End If
                If dVal22 > 0 Then
                    dPerc22 = dVal22 / dSommaIva
                    ' Subtracting the rounded buckets makes the total match exactly. When the 22
                    ' bucket is empty, any rounding difference of the other two buckets remains.
                    dVal22 = dValOriginale - dVal04 - dVal10
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the value of each component of confezione strConfezione into the bucket chosen by the
    ''' component's VAT code. It recurses into components that are themselves confezioni, so totals
    ''' accumulate through the by-reference buckets.
    ''' </summary>
    Overridable Sub PDB_ScorreDistintaBaseConfezione(ByVal strConfezione As String, ByVal dQta As Decimal, ByRef dVal04 As Decimal, ByRef dVal10 As Decimal, ByRef dVal22 As Decimal)
        Dim dtrMD As DataRow
        Dim strFamProd As String = ""
        Dim nCodIva As Short = 0
        Try
            'trovo figli
            Dim dtbFigli, dtbFiglieCollegate As New DataTable
            Dim strErrore As String = ""
            Dim nTotReviso As Integer = 0

            ' Components are looked up for the confezione code and quantity dQta, using the
            ' document date for both date arguments.
            If Not oCleComm.TrattaDbDoc_TrovaFiglieLav(dtbFigli, dtbFiglieCollegate, gstrTipoArtConf, gbUsaFiltroCommessa,
                                                      gbRiportaFasiFantasmi, gbUsaFiltroPadre, strDittaCorrente, strErrore,
                                                      strConfezione, 0, 1, CLN__STD.NTSCDate(dttET.Rows(0).Item("et_datdoc")), 0,
                                                      " ", 0, CLN__STD.NTSCDate(dttET.Rows(0).Item("et_datdoc")),
                                                      dQta, dQta, 0, "", 0, nTotReviso, 0, "N", "", "",
                                                      0, 0, 0, 0, 0,
                                                      False, "", "", 0, 0, "", "", "", "", "", "", "", dtoGestStab.nCodStab) Then
                ' On failure, the buckets are left unchanged, and an error message is raised only
                ' when one was returned.
                If strErrore <> "" Then ThrowRemoteEvent(New NTSEventArgs("", strErrore))
            Else
                For Each dtrMD In dtbFigli.Rows
                    strFamProd = ""
                    Dim condWhere As String = "ar_codart=" & CStrSQL(dtrMD.Item("md_codfigli"))
                    PDB_vCampo(strDittaCorrente, "ARTICO", "ar_famprod", condWhere, strFamProd)
                    ' A nested confezione is expanded with its own component quantity from
                    ' md_quant.
                    If strFamProd = PDB_FamigliaConfezioni Then
                        PDB_ScorreDistintaBaseConfezione(NTSCStr(dtrMD.Item("md_codfigli")), NTSCDec(dtrMD.Item("md_quant")), dVal04, dVal10, dVal22)
                    Else
                        PDB_vCampo(strDittaCorrente, "ARTICO", "ar_codiva", condWhere, nCodIva)
                        ' Code 1004 feeds the 04 bucket and 1010 feeds the 10 bucket. Every other
                        ' code, including a missing one read as 0, falls into the 22 bucket.
                        Select Case nCodIva
                            Case 1004
                                dVal04 += PDB_CalcolaValore(dtrMD)
                            Case 1010
                                dVal10 += PDB_CalcolaValore(dtrMD)
                            Case Else
                                dVal22 += PDB_CalcolaValore(dtrMD)
                        End Select
                    End If
                Next
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

End Class
