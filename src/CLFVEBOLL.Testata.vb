' Partial class that adds e-AD support to the document's header logic. CaricaRigheEAD turns the
' document rows in dttEC into IE815C item lines for an IE815xml file, reading article data through
' oCldBoll and the packaging type from PDB_dsEAD. The BeforeColUpdate handlers run when header
' columns change, and the Overrides ones run the base check first. Accepted changes trigger
' supplier organic checks, load type settings into dsImpostazioneTPBF, or fill blank transport
' fields in dttET from the carrier. Duplicate DA or DAA numbers and closing dates before the start
' date are rejected by setting ProposedValue back to the row's current value.
Imports SytaVan.CLN__STD
Imports BusinessLogic
Imports System.Linq

Partial Public Class CLFVEBOLL
  Inherits CLEVEBOLL

  ''' <summary>
  ''' Adds one IE815C line per document row whose article has a category and a CPA matching
  ''' "W[2-3]00", which means W200 or W300. Other rows are skipped silently. PDB_dsEAD must already
  ''' hold a TABHHDIBE table with at least one row. An exception stops the loop at that row, and
  ''' lines already added stay in the list.
  ''' </summary>
  Public Overridable Sub CaricaRigheEAD(fileXML As IE815xml)
    Try
      Dim dsDati As DataSet = New DataSet
      For Each rigaDoc As DataRow In dttEC.Rows
        ' Only row 0 of the result is read afterwards. If the article code has no ARTICO row,
        ' indexing fails and the catch below ends the whole loop.
        oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "ARTICO", dsDati, False, "ar_codart=" & CStrSQL(rigaDoc("ec_codart")))
        If NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcodcategoria")).Trim > "" Then
          If NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcpa")) Like "W[2-3]00" Then
            Dim oIE815C As IE815C = New IE815C
            oIE815C.CODICEART = NTSCStr(rigaDoc("ec_codart"))
            oIE815C.CPA = NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcpa"))
            ' Dots are stripped from the nomenclature code, so "2204.21.10" becomes "22042110".
            oIE815C.NC = NTSCStr(dsDati.Tables(0).Rows(0)("ar_codnomc")).Replace(".", "")
            oIE815C.TARIC = NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhtaric"))
            oIE815C.CADD = NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcadd"))
            oIE815C.CAPACITA = PDB_CalcolaCapacitaLitri(dsDati.Tables(0).Rows(0))
            If NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcodDOPIGP")) > "" Then
              ' With a DOP/IGP code set, the commercial description comes from TABHHDI through
              ' PDB_vCampo's output argument. Otherwise it is the document row's description.
              PDB_vCampo(strDittaCorrente, "TABHHDI", "tb_deshhdi", String.Format("tb_codhhdi={0}", CStrSQL(dsDati.Tables(0).Rows(0)("ar_hhcodDOPIGP"))), oIE815C.DESCRICOMM)
            Else
              oIE815C.DESCRICOMM = NTSCStr(rigaDoc("ec_descr"))
            End If
            oIE815C.GRADOALCOLICO = NTSCDec(dsDati.Tables(0).Rows(0)("ar_hhgradalc"))
            Dim qtaArt As Decimal = NTSCDec(rigaDoc("ec_quant"))
            ' Quantities in a box unit from PDB_ElencoUMScatole are converted to pieces when the
            ' conversion factor exceeds 1. For example, 5 boxes with ar_qtacon2 = 6 give qtaArt =
            ' 30. The unit must match a list entry exactly.
            If NTSCDec(dsDati.Tables(0).Rows(0)("ar_qtacon2")) > 1 AndAlso PDB_ElencoUMScatole.Split(";"c).Contains(NTSCStr(dsDati.Tables(0).Rows(0)("ar_unmis"))) Then qtaArt = NTSCDec(rigaDoc("ec_quant")) * NTSCDec(dsDati.Tables(0).Rows(0)("ar_qtacon2"))
            ' Gross weight uses the unconverted document quantity, for example 5 × 8.5 = 42.5.
            oIE815C.PESOLORDO = NTSCDec(rigaDoc("ec_quant")) * NTSCDec(dsDati.Tables(0).Rows(0)("ar_pesolor"))
            ' Net weight, and therefore QUANTITA, is converted pieces times litres per piece, for
            ' example 30 × 0.75 = 22.5.
            oIE815C.PESONETTO = qtaArt * oIE815C.CAPACITA
            oIE815C.QUANTITA = oIE815C.PESONETTO
            oIE815C.QUANTITALOGISTICA = qtaArt
            oIE815C.ARTICOLO.CADD = oIE815C.CADD
            oIE815C.ARTICOLO.CAPACITA = oIE815C.CAPACITA
            oIE815C.ARTICOLO.CODICE = oIE815C.CODICEART
            ' The packaging code is the same for every line, taken from row 0 of TABHHDIBE.
            oIE815C.ARTICOLO.CODICE_T010 = NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_tipoimballaggio"))
            ' Physical state code "1" maps to "S". Any other value, including empty, maps to "N".
            If NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcodstatofisico")) = "1" Then
              oIE815C.ARTICOLO.CODICE_TA16 = "S"
            Else
              oIE815C.ARTICOLO.CODICE_TA16 = "N"
            End If
            oIE815C.ARTICOLO.CPA = oIE815C.CPA
            oIE815C.ARTICOLO.DENSITA = Decimal.Zero
            oIE815C.ARTICOLO.DESCRIZIONE = oIE815C.DESCRICOMM
            oIE815C.ARTICOLO.EBACCHUS = NTSCStr(dsDati.Tables(0).Rows(0)("ar_hhcodebacchus"))
            oIE815C.ARTICOLO.GRADO = oIE815C.GRADOALCOLICO
            oIE815C.ARTICOLO.NC = oIE815C.NC
            oIE815C.ARTICOLO.PESOLORDO = NTSCDec(dsDati.Tables(0).Rows(0)("ar_pesolor"))
            oIE815C.ARTICOLO.PESONETTO = oIE815C.CAPACITA
            oIE815C.ARTICOLO.TARIC = oIE815C.TARIC
            oIE815C.ARTICOLO.TIPOARTICOLO = "V"
            oIE815C.ARTICOLO.TIPOQUALITA = "1"
            oIE815C.ARTICOLO.UM_LOGISTICA = NTSCStr(dsDati.Tables(0).Rows(0)("ar_unmis"))
            oIE815C.IE815M.TIPOIMBALLAGGIO = NTSCStr(PDB_dsEAD.Tables("TABHHDIBE").Rows(0)("tb_tipoimballaggio"))
            ' The package count is the converted quantity passed through NTSCInt.
            oIE815C.IE815M.NUMIMBALLAGGI = NTSCInt(qtaArt)
            fileXML.EAD.ElencoIE815C.Add(oIE815C)
          End If
        End If
      Next

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try

  End Sub
  ''' <summary>
  ''' Runs when the header account changes. et_hhaggcontrop is set only if the base check accepted.
  ''' Organic checks run only when PDB_ControlloBio is on and the account's an_tipo is "F".
  ''' </summary>
  Public Overrides Function BeforeColUpdate_TESTA_et_contoSTD(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
    Dim bRetVal As Boolean = MyBase.BeforeColUpdate_TESTA_et_contoSTD(sender, e)
    Dim strCol As String = "N"
    Dim dtScadValCon As DateTime = Today
    Dim dtScadGiustBio As DateTime = Today
    Dim blnCategoriaSel As Boolean = False
    ' Slots 0–9 start at "N", and only 0–8 are loaded later. Slot 9 therefore stays "N", so only
    ' ax_check2 through ax_check10 decide whether a category is selected.
    Dim vstrElencoCheck(10) As String
    Dim strTipoSogBio As String = "F"
    Dim strOrganismoCheck As String = ""
    Try
      If bRetVal Then e.Row("et_hhaggcontrop") = lAgControp
      If bRetVal And PDB_ControlloBio Then
        For i As Integer = 0 To 9
          vstrElencoCheck(i) = "N"
        Next

        strTipoSogBio = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAGRA", "an_tipo", "an_conto=" & NTSCInt(e.ProposedValue)))

        If strTipoSogBio = "F" Then
          strCol = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check1", "ax_conto=" & NTSCInt(e.ProposedValue)))
          ' For a supplier not flagged in the organic list, the user's yes/no answer replaces the
          ' result. "YES" keeps the change, anything else rejects it.
          If strCol = "N" Then
            Dim evntDomanda As New NTSEventArgs("MSG_YESNO", oApp.Tr(Me, 127794731647431475, "Fornitore non inserito in Elenco Fornitori Bio, complilare estensioni anagrafiche. Proderere comunque?"))
            ThrowRemoteEvent(evntDomanda)
            bRetVal = (evntDomanda.RetValue = "YES")
          End If

          ' Values of ax_check1 other than "N" or "S" skip both the question and the detailed
          ' checks.
          If strCol = "S" Then
            dtScadValCon = NTSCDate(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_data1", "ax_conto=" & NTSCInt(e.ProposedValue))) 'DataValidita
            dtScadGiustBio = NTSCDate(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_data2", "ax_conto=" & NTSCInt(e.ProposedValue))) 'DataDocumento
            vstrElencoCheck(0) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check2", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(1) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check3", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(2) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check4", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(3) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check5", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(4) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check6", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(5) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check7", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(6) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check8", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(7) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check9", "ax_conto=" & NTSCInt(e.ProposedValue)))
            vstrElencoCheck(8) = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_check10", "ax_conto=" & NTSCInt(e.ProposedValue)))
            For i As Integer = 0 To 9
              ' Any value other than "N", even an empty one, counts as a selected category.
              If vstrElencoCheck(i) <> "N" Then blnCategoriaSel = True
            Next
            strOrganismoCheck = NTSCStr(CType(oCldBoll, CLHVEBOLL).GetCampoTabella("ANAEXT", "ax_combo3", "ax_conto=" & NTSCInt(e.ProposedValue)))

            ' The four messages below only warn; none of them changes bRetVal. A date equal to
            ' today passes.
            If dtScadValCon < Today Then
              ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con data validità conformità scaduta o non impostata"))
            End If
            If dtScadGiustBio < Today Then
              ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con data documento giustificativo scaduta o non impostata"))
            End If
            If Not blnCategoriaSel Then
              ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con categoria prodotti forniti non impostata"))
            End If
            ' An empty organism code, or "A", is reported as not set.
            If strOrganismoCheck.Trim() = "" Or strOrganismoCheck.Trim() = "A" Then
              ThrowRemoteEvent(New NTSEventArgs("", "Fornitore Bio con organismo di controllo non impostato"))
            End If
          End If
        End If
      End If
    Catch ex As Exception
      ' Any failure while reading supplier data rejects the new account.
      bRetVal = False
      GestErr(ex, Me, "")
    End Try
    Return bRetVal
  End Function
  ''' <summary>
  ''' Reloads dsImpostazioneTPBF with the TABHHTPBF row for the current company and the proposed
  ''' type. The read's result becomes the return value, and the row pointer is reset to 0 so later
  ''' code reads the first loaded setting.
  ''' </summary>
  Public Overrides Function BeforeColUpdate_TESTA_et_tipobf(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim bRetVal As Boolean = MyBase.BeforeColUpdate_TESTA_et_tipobf(sender, e)
    If bRetVal Then
      Try
        bRetVal = oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABHHTPBF", dsImpostazioneTPBF, False,
                                          String.Format("codditt = {0} AND tbf_codtpbf = {1}", CStrSQL(strDittaCorrente), NTSCShort(e.ProposedValue)), "tbf_codtpbf")
        PDB_RigaImpostazioneTPBF = 0
      Catch ex As Exception
        bRetVal = False
        GestErr(ex, Me, "")
      End Try
    End If
    Return bRetVal
  End Function
  ''' <summary>
  ''' For a positive carrier code that matches exactly one TABVETT row, fills only the transport
  ''' fields in the header row that are blank. Values already entered are never overwritten.
  ''' </summary>
  Public Overrides Function BeforeColUpdate_TESTA_et_vettor(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) As Boolean
    Dim bRetVal As Boolean = MyBase.BeforeColUpdate_TESTA_et_vettor(sender, e)
    If bRetVal Then
      If NTSCShort(e.ProposedValue) > 0 Then
        Dim dsDati As DataSet = Nothing
        Dim vstrWhere As String
        vstrWhere = "tb_codvett = " & NTSCShort(e.ProposedValue).ToString
        oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "TABVETT", dsDati, False, vstrWhere)
        If dsDati.Tables(0).Rows.Count = 1 Then
          If NTSCStr(dttET.Rows(0).Item("xx_hhtrasportodenominazione")).Trim = "" Then
            dttET.Rows(0).Item("xx_hhtrasportodenominazione") = NTSCStr(dsDati.Tables(0).Rows(0)("tb_desvett"))
          End If
          ' A carrier with no linked supplier supplies only the address, from tb_desvet2.
          ' Otherwise address, VAT number, postcode and city come from the supplier's ANAGRA row,
          ' if exactly one matches.
          If NTSCInt(dsDati.Tables(0).Rows(0)("tb_codforn")) = 0 Then
            If NTSCStr(dttET.Rows(0).Item("xx_hhtrasportoindirizzo")).Trim = "" Then
              dttET.Rows(0).Item("xx_hhtrasportoindirizzo") = NTSCStr(dsDati.Tables(0).Rows(0)("tb_desvet2"))
            End If
          Else
            Dim dsForn As DataSet = Nothing
            Dim vstrWhere1 As String
            vstrWhere1 = "an_conto = " & NTSCInt(dsDati.Tables(0).Rows(0)("tb_codforn")).ToString
            oCldBoll.LeggiTabellaSemplice(strDittaCorrente, "ANAGRA", dsForn, False, vstrWhere1)
            If dsForn.Tables(0).Rows.Count = 1 Then

              If NTSCStr(dttET.Rows(0).Item("xx_hhtrasportoindirizzo")).Trim = "" Then
                dttET.Rows(0).Item("xx_hhtrasportoindirizzo") = NTSCStr(dsForn.Tables(0).Rows(0)("an_indir"))
              End If

              If NTSCStr(dttET.Rows(0).Item("xx_hhtrasportopiva")).Trim = "" Then
                dttET.Rows(0).Item("xx_hhtrasportopiva") = NTSCStr(dsForn.Tables(0).Rows(0)("an_pariva"))
              End If

              If NTSCStr(dttET.Rows(0).Item("xx_hhtrasportocap")).Trim = "" Then
                dttET.Rows(0).Item("xx_hhtrasportocap") = NTSCStr(dsForn.Tables(0).Rows(0)("an_cap"))
              End If

              If NTSCStr(dttET.Rows(0).Item("xx_hhtrasportocitta")).Trim = "" Then
                dttET.Rows(0).Item("xx_hhtrasportocitta") = NTSCStr(dsForn.Tables(0).Rows(0)("an_citta"))
              End If
            End If
          End If

        End If
      End If


      Try

      Catch ex As Exception
        bRetVal = False
        GestErr(ex, Me, "")
      End Try
    End If
    Return bRetVal
  End Function
  ''' <summary>
  ''' Checks only non-empty values that differ from the current one, so re-entering the same number
  ''' is not flagged. Whitespace-only values are still checked here.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_TESTA_et_hhda(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    Dim dtTemp As DataTable
    Try
      If NTSCStr(e.ProposedValue) > "" AndAlso NTSCStr(e.ProposedValue) <> NTSCStr(e.Row.Item(e.Column.ColumnName)) Then
        dtTemp = Nothing
        ' EsisteDocDA reports whether another document already uses this DA number and returns its
        ' key in dtTemp for the message.
        If CType(oCldBoll, CLHVEBOLL).EsisteDocDA(strDittaCorrente, NTSCStr(dttET.Rows(0).Item("et_tipork")), NTSCInt(dttET.Rows(0).Item("et_anno")), NTSCStr(dttET.Rows(0).Item("et_serie")), NTSCInt(dttET.Rows(0).Item("et_numdoc")), NTSCStr(e.ProposedValue), dtTemp) Then
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222101562745, "Numero DA già utilizzato nel documento: |" & dtTemp.Rows(0).Item("tm_tipork").ToString & ", " & dtTemp.Rows(0).Item("tm_anno").ToString & ", " & dtTemp.Rows(0).Item("tm_serie").ToString & ", " & dtTemp.Rows(0).Item("tm_numdoc").ToString & "|.")))
          ' Restoring the current value discards the duplicate number while leaving the row
          ' otherwise editable.
          e.ProposedValue = e.Row.Item(e.Column.ColumnName)
        End If
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try

  End Sub
  ''' <summary>
  ''' Same duplicate check for the DAA number. Here whitespace-only values are ignored.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_TESTA_et_hhdaa(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    Dim dtTemp As DataTable
    Try
      If Not String.IsNullOrWhiteSpace(NTSCStr(e.ProposedValue)) AndAlso NTSCStr(e.ProposedValue) <> NTSCStr(e.Row.Item(e.Column.ColumnName)) Then
        dtTemp = Nothing
        If CType(oCldBoll, CLHVEBOLL).EsisteDocDAA(strDittaCorrente, NTSCStr(dttET.Rows(0).Item("et_tipork")), NTSCInt(dttET.Rows(0).Item("et_anno")), NTSCStr(dttET.Rows(0).Item("et_serie")), NTSCInt(dttET.Rows(0).Item("et_numdoc")), NTSCStr(e.ProposedValue), dtTemp) Then
          ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222101563481, "Numero DAA già utilizzato nel documento: |" & dtTemp.Rows(0).Item("tm_tipork").ToString & ", " & dtTemp.Rows(0).Item("tm_anno").ToString & ", " & dtTemp.Rows(0).Item("tm_serie").ToString & ", " & dtTemp.Rows(0).Item("tm_numdoc").ToString & "|.")))
          e.ProposedValue = e.Row.Item(e.Column.ColumnName)
        End If
      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try

  End Sub
  ''' <summary>
  ''' Dates not after 01/01/1900 are accepted as empty. A closing date equal to et_dtiniz is
  ''' accepted, and only strictly earlier dates are reverted before the message is shown.
  ''' </summary>
  Public Overridable Sub BeforeColUpdate_TESTA_xx_hhdatachiusura(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
    Try
      If NTSCDate(e.ProposedValue) > NTSCDate("01/01/1900") AndAlso NTSCDate(e.ProposedValue) < NTSCDate(dttET.Rows(0).Item("et_dtiniz")) Then
        e.ProposedValue = e.Row.Item(e.Column.ColumnName)
        ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 127791222104751481, "Data di chiusura inferiore alla data di partenza.")))
      End If
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub
End Class
