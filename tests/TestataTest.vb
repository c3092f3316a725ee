' The header typed in FROVEBOLL: customer and destination give the e-AD data, the
' module's checks accept or refuse codes, the committente flag and the pages follow the document.
Public Class TestataTest
  ''' <summary>
  ''' A fresh Ambiente for each test. No form is opened here; each test opens its own through
  ''' NuovaBolla.
  ''' </summary>
  Private ReadOnly amb As New Ambiente

  ''' <summary>
  ''' Seeds three states with their EU codes and a foreign customer 1001 full of e-AD data, whose
  ''' an_hhdestinead is 2. Adds a domestic customer 1002 without such data. Adds two destinations of
  ''' 1001, 2 in Germany and 3 in France, each with its own excise code.
  ''' </summary>
  Public Sub New()
    amb.Esegui("INSERT INTO tabstat (tb_codstat, tb_desstat, tb_siglacee) VALUES ('I', 'Italia', 'IT'), ('D', 'Germania', 'DE'), ('F', 'Francia', 'FR');
      INSERT INTO anagra (codditt, an_conto, an_tipo, an_descr1, an_indir, an_cap, an_citta, an_stato, an_hhaccisa, an_hhtipodestinazione, an_hhtipomessaggio,
        an_hhcertificatoesenzione, an_hhufficiodestinazione, an_hhstatoaccisa, an_hhdestinead) VALUES
        ('PROVA', 1001, 'C', 'Weinhaus Huber', 'Hauptstrasse 1', '80331', 'Muenchen', 'D', 'DE00000000001', 1, 2, 'ESENZ-7', 'DE000123', 'D', 2),
        ('PROVA', 1002, 'C', 'Enoteca Rossi', 'Via Roma 1', '37100', 'Verona', 'I', '', 0, 0, '', '', '', 0);
      INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest, dd_inddest, dd_capdest, dd_locdest, dd_stato, dd_hhaccisa) VALUES
        ('PROVA', 1001, 2, 'Deposito fiscale Huber', 'Lagerweg 5', '80999', 'Muenchen', 'D', 'DE00000000002'),
        ('PROVA', 1001, 3, 'Negozio Huber', 'Rue Haute 9', '67000', 'Strasbourg', 'F', 'FR00000000003');")
  End Sub

  ''' <summary>
  ''' The type is chosen before New so the new document takes it. Each call opens a separate form,
  ''' which the pages test relies on after writing settings.
  ''' </summary>
  Private Function NuovaBolla(ByVal strTipo As String) As FROVEBOLL
    Dim frm As FROVEBOLL = amb.ApriBolla()
    frm.cbTipoDoc.SelectedValue = strTipo
    frm.tlbNuovo.PerformClick()
    Return frm
  End Function

  ''' <summary>
  ''' The eighteen e-AD header fields in a fixed order, so a single string comparison checks them
  ''' all.
  ''' </summary>
  Private Shared ReadOnly vCampiEAD() As String = {"xx_hhtipodestinazione", "xx_hhtipomessaggio", "xx_hhcertificatoesenzione", "xx_hhufficiodestinazione",
    "xx_hhstatoaccisa", "xx_hhdesstatoaccisa", "xx_hhaccisa", "xx_hhdestdenominazione", "xx_hhdestindirizzo", "xx_hhdestcap", "xx_hhdestcitta",
    "xx_hhdeststato", "xx_hhdestlingua", "xx_hhaccisa2", "xx_hhluogodestdenominazione", "xx_hhluogodestcitta", "xx_hhluogodeststato", "xx_hhluogodestlingua"}

  ''' <summary>
  ''' Converts each field with NTSCStr and joins the results with "|", so a changed field shows as
  ''' one changed segment.
  ''' </summary>
  Private Shared Function DatiEAD(ByVal dr As DataRow) As String
    Return String.Join("|", vCampiEAD.Select(Function(c) CLN__STD.NTSCStr(dr(c))))
  End Function

  <Fact>
  Public Sub ClienteEDestinazioneRiportanoIDatiEAD()
    Dim frm As FROVEBOLL = NuovaBolla("B")
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    frm.edEt_conto.NTSTextDB = "1001"
    ' From the customer come destination type 1, message type 2, the certificate, the office, and
    ' state D with its description. The excise code, name and address are those of destination 2,
    ' the one an_hhdestinead picks. The last five segments are the customer itself as place of
    ' delivery.
    Assert.Equal("1|2|ESENZ-7|DE000123|D|Germania|DE00000000002|Deposito fiscale Huber|Lagerweg 5|80999|Muenchen|D|de|DE00000000001|Weinhaus Huber|Muenchen|D|de", DatiEAD(dr))
    Assert.Equal("Deposito fiscale Huber", frm.cePageEAD.edDestinatarioDenominazione.Text)
    ' Writing a language code into the row updates its combo: "es" shows as Spagnolo. The
    ' transport and place languages show Italiano and Tedesco.
    dr("xx_hhdestlingua") = "es"
    Assert.Equal({"Italiano", "Spagnolo", "Tedesco"}, {frm.cePageEAD.cbxx_hhtrasportolingua.Text, frm.cePageEAD.cbDestinatarioLinguaDescrizioni.Text, frm.cePageEAD.cbLuogoDestinazioneLinguaDescrizioni.Text})

    ' The destination is the place of delivery; the destinee stays the customer's EAD destination.
    frm.edEt_coddest.NTSTextDB = "3"
    ' Only the last five segments change, to destination 3's excise code, name, city and state F.
    ' The destinee part and both languages stay as they were.
    Dim strDaDestinazione As String = DatiEAD(dr)
    Assert.Equal("1|2|ESENZ-7|DE000123|D|Germania|DE00000000002|Deposito fiscale Huber|Lagerweg 5|80999|Muenchen|D|de|FR00000000003|Negozio Huber|Strasbourg|F|de", strDaDestinazione)

    ' "Reread customer": nothing on a no, the same data as choosing the destination on a yes.
    dr("xx_hhdestdenominazione") = ""
    ' With no answer queued, the question behaves as the no case, and the cleared name stays
    ' empty.
    frm.cePageEAD.cmdEADRileggiCliente.PerformClick()
    Assert.Equal("", dr("xx_hhdestdenominazione"))
    ' Answering yes rebuilds the data exactly as choosing destination 3 did, refilling the cleared
    ' name.
    amb.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.cePageEAD.cmdEADRileggiCliente.PerformClick()
    Assert.Equal(strDaDestinazione, DatiEAD(dr))

    ' Once the ARC number is there, neither the customer nor the destination changes the data.
    dr("xx_hhnumeroarc") = "21ITABC0000000000001A"
    ' Destination 2 and customer 1002 are both accepted, and the account does change to 1002. The
    ' e-AD string still equals the one from destination 3.
    frm.edEt_coddest.NTSTextDB = "2"
    frm.edEt_conto.NTSTextDB = "1002"
    Assert.Equal(1002, CInt(dr("et_conto")))
    Assert.Equal(strDaDestinazione, DatiEAD(dr))
    ' The whole test raises two messages.
    Assert.Equal(2, amb.oApp.Messaggi.Count)
  End Sub
  <Fact>
  Public Sub ControlliDiTestataAccettanoERifiutano()
    ' PDB_ControlloBio turns on the organic checks. 4001 has no organic flags, 4002 is organic
    ' with dates 30 days ahead, and 3001 has partial organic data and is the supplier of carrier
    ' 3. The testmag row already holds DA1 and DAA1.
    amb.Esegui("INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_ControlloBio', '-1');
      INSERT INTO anagra (codditt, an_conto, an_tipo, an_descr1, an_indir, an_cap, an_citta, an_pariva) VALUES
        ('PROVA', 3001, 'F', 'Trasporti Neri srl', 'Via Po 4', '10100', 'Torino', 'IT01234567890'),
        ('PROVA', 4001, 'F', 'Vigneto senza bio', '', '', '', ''), ('PROVA', 4002, 'F', 'Vigneto bio', '', '', '', '');
      INSERT INTO anaext (codditt, ax_conto, ax_check1, ax_check2, ax_combo3, ax_data1, ax_data2) VALUES
        ('PROVA', 4001, 'N', 'N', '', NULL, NULL), ('PROVA', 4002, 'S', 'S', 'ICEA', CURRENT_DATE + 30, CURRENT_DATE + 30), ('PROVA', 3001, 'S', 'N', 'A', NULL, NULL);
      INSERT INTO tabvett (codditt, tb_codvett, tb_desvett, tb_codforn) VALUES ('PROVA', 3, 'Trasporti Neri', 3001);
      INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_hhda, tm_hhdaa) VALUES ('PROVA', 'B', 2024, ' ', 7, 'DA1', 'DAA1');")
    Dim frm As FROVEBOLL = NuovaBolla("B")
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    Dim msg As List(Of String) = amb.oApp.Messaggi

    ' The counterpart typed is kept: a new account takes it back even after the field was cleared.
    frm.edEt_hhaggcontrop.NTSTextDB = "12"
    frm.edEt_conto.NTSTextDB = "4002"
    frm.edEt_hhaggcontrop.NTSTextDB = "0"
    Assert.Empty(msg)
    ' Organic checks: not in the organic list asks (no refuses, yes accepts); incomplete data warns.
    frm.edEt_conto.NTSTextDB = "4001"
    ' With no queued answer, 4001 is refused and the account stays 4002. Answering yes lets it
    ' through.
    Assert.Equal(4002, CInt(dr("et_conto")))
    amb.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.edEt_conto.NTSTextDB = "4001"
    Assert.Equal(4001, CInt(dr("et_conto")))
    ' The new account brings back the counterpart 12 typed before the field was cleared.
    Assert.Equal(12, CInt(dr("et_hhaggcontrop")))
    frm.edEt_conto.NTSTextDB = "3001"
    Assert.Equal(3001, CInt(dr("et_conto")))
    ' 3001 is accepted, but its partial organic data add a warning as the sixth message.
    Assert.Equal(6, msg.Count)
    Assert.StartsWith("Fornitore Bio con organismo", msg(5))
    msg.Clear()

    ' Carrier: its supplier's data fill the empty transport fields.
    frm.edEt_vettor.NTSTextDB = "3"
    ' Each transport field is filled from supplier 3001: name, address, VAT number, postcode and
    ' city.
    Assert.Equal("Trasporti Neri|Via Po 4|IT01234567890|10100|Torino", String.Join("|", {"denominazione", "indirizzo", "piva", "cap", "citta"}.Select(Function(c) dr("xx_hhtrasporto" & c))))

    ' DA and DAA numbers of another document are refused; new ones are kept.
    frm.cePageCMR.edEt_hhda.NTSTextDB = "DA1"
    frm.cePageEAD.edEt_hhdaa.NTSTextDB = "DAA1"
    ' The refused numbers leave both fields blank, together two spaces. DA2 and DAA2 are unused,
    ' so they are kept.
    Assert.Equal("  ", CStr(dr("et_hhda")) & CStr(dr("et_hhdaa")))
    frm.cePageCMR.edEt_hhda.NTSTextDB = "DA2"
    frm.cePageEAD.edEt_hhdaa.NTSTextDB = "DAA2"
    Assert.Equal("DA2DAA2", CStr(dr("et_hhda")) & CStr(dr("et_hhdaa")))

    ' The closing date may not come before the departure.
    dr("et_dtiniz") = Today
    ' With departure set to today, the day before is refused and the date stays null; today itself
    ' is accepted.
    frm.cePageEAD.edxx_hhdatachiusura.NTSTextDB = Today.AddDays(-1).ToShortDateString
    Assert.True(IsDBNull(dr("xx_hhdatachiusura")))
    frm.cePageEAD.edxx_hhdatachiusura.NTSTextDB = Today.ToShortDateString
    Assert.Equal(Today, CDate(dr("xx_hhdatachiusura")))
    ' The used numbers name the existing document between bars as type, year, blank series and
    ' number.
    Assert.Equal({"Numero DA già utilizzato nel documento: |B, 2024,  , 7|.", "Numero DAA già utilizzato nel documento: |B, 2024,  , 7|.",
                  "Data di chiusura inferiore alla data di partenza."}, msg)
  End Sub
  <Fact>
  Public Sub CodiciSconosciutiSottocontiECodiciVuoti()
    amb.Esegui("INSERT INTO anagra (codditt, an_conto, an_tipo, an_descr1) VALUES ('PROVA', 2001, 'C', 'Cantina Bianchi'), ('PROVA', 2002, 'S', 'Sottoconto');
      INSERT INTO tabhhtd (codditt, tb_codhhtd, tb_deshhtd) VALUES ('PROVA', 5, 'DDT vini');
      INSERT INTO tabhhod (codditt, tb_codhhod, tb_deshhod) VALUES ('PROVA', 1, 'Deroga vendita');")
    Dim frm As FROVEBOLL = NuovaBolla("B")
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    Dim msg As List(Of String) = amb.oApp.Messaggi

    ' Committente: known account described; unknown or sub-account refused; 0 clears the description.
    frm.ckEt_hhcommittente.Checked = True
    ' The flag was set first, since the field is disabled without it. 2001 is accepted; 9999 is
    ' unknown and 2002 is a sub-account, so both are refused and 2001 with its description
    ' remains.
    For Each strConto As String In {"2001", "9999", "2002"}
      frm.edEt_hhcontocommit.NTSTextDB = strConto
    Next
    Assert.Equal("2001 Cantina Bianchi", dr("et_hhcontocommit").ToString & " " & frm.lbXx_hhcontocommit.Text)
    frm.edEt_hhcontocommit.NTSTextDB = "0"
    ' 0 is accepted and clears the description.
    Assert.Equal("", dr("xx_hhcontocommit"))

    ' The three states: upper-cased and described; an unknown one refused; blank clears the description.
    For Each strCol As String In {"statoaccisa", "deststato", "luogodeststato"}
      ' Written straight into the row, "i" becomes "I" and takes the Italia description. "XX" is
      ' then refused and "I" stays, for each of the three state fields.
      dr("xx_hh" & strCol) = "i"
      dr("xx_hh" & strCol) = "XX"
      Assert.Equal("I", dr("xx_hh" & strCol))
    Next
    Assert.Equal("Italia|Italia|Italia", String.Join("|", frm.cePageEAD.lbXx_hhstatoaccisa.Text, dr("xx_hhdesdeststato"), dr("xx_hhdesluogodeststato")))
    ' Blanking the three editors clears all three descriptions without any message.
    frm.cePageEAD.edAn_hhstatoaccisa.NTSTextDB = ""
    frm.cePageEAD.edDestinatarioStato.NTSTextDB = ""
    frm.cePageEAD.edLuogoDestinazioneStato.NTSTextDB = ""
    Assert.Equal("||", String.Join("|", dr("xx_hhdesstatoaccisa"), dr("xx_hhdesdeststato"), dr("xx_hhdesluogodeststato")))

    ' Document code and derogation code: described; unknown refused; 0 clears or gives the base rule.
    dr("et_codhhtd") = 5
    ' The document code is written into the row and the derogation through its editor. In both
    ' cases 99 is refused, and the accepted 5 and 1 keep their descriptions.
    dr("et_codhhtd") = 99
    frm.edEt_codhhod.NTSTextDB = "1"
    frm.edEt_codhhod.NTSTextDB = "99"
    Assert.Equal("5 DDT vini 1 Deroga vendita", String.Join(" ", dr("et_codhhtd"), dr("xx_codhhtd"), dr("et_codhhod"), frm.lbXx_codhhod.Text))
    ' Document code 0 clears its description, while derogation 0 is described as "regola base".
    dr("et_codhhtd") = 0
    frm.edEt_codhhod.NTSTextDB = "0"
    Assert.Equal("|regola base", dr("xx_codhhtd").ToString & "|" & dr("xx_codhhod").ToString)

    ' Seven messages, in the order of the refusals above.
    Assert.Equal({"Attenzione!" & vbCrLf & "Conto committente '|9999|' non corretto.", "Attenzione!" & vbCrLf & "Il conto destinazione '|2002|' non può far parte dei Sottoconti.",
                  "Codice stato estero per calcolo accisa inesistente", "Codice stato estero destinatario EAD inesistente", "Codice stato estero luogo destinazione EAD inesistente",
                  "Codice documento 15Gradi inesistente", "Codice obbligo deroga inesistente"}, msg)
  End Sub
  <Fact>
  Public Sub CommittenteEPagineSeguonoIlDocumento()
    Dim frm As FROVEBOLL = NuovaBolla("B")
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    ' The committente account is editable only while the flag is set.
    Assert.False(frm.edEt_hhcontocommit.Enabled)
    frm.ckEt_hhcommittente.Checked = True
    Assert.True(frm.edEt_hhcontocommit.Enabled)
    frm.edEt_hhcontocommit.NTSTextDB = "1002"
    Assert.Equal("S Enoteca Rossi", dr("et_hhcommittente").ToString & " " & dr("xx_hhcontocommit").ToString)
    ' Unchecking sets the flag back to N and the account to 0, and empties the description.
    frm.ckEt_hhcommittente.Checked = False
    Assert.False(frm.edEt_hhcontocommit.Enabled)
    Assert.Equal("N 0 ", String.Join(" ", dr("et_hhcommittente"), dr("et_hhcontocommit"), dr("xx_hhcontocommit")))

    ' Pages: EAD for A, B, L, M; DA/CMR with its option; Vuoti with its option for the module's types.
    Dim Pagine As Func(Of FROVEBOLL, String) = Function(f) String.Join(" ", f.TabPageEAD.PageVisible, f.TabPageCMR.PageVisible, f.TabPageVuoti.PageVisible)
    ' Visibility of the EAD, CMR and Vuoti pages in that order. With neither option set, a B shows
    ' only EAD.
    Assert.Equal("True False False", Pagine(frm))
    ' After the options are written, a newly opened B shows all three pages, a C only Vuoti, and a
    ' T none.
    amb.Esegui("INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_AttivaCMR', '-1'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_AttivaVuoti', '-1')")
    Assert.Equal("True True True", Pagine(NuovaBolla("B")))
    Assert.Equal("False False True", Pagine(NuovaBolla("C")))
    Assert.Equal("False False False", Pagine(NuovaBolla("T")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub
End Class
