' The document rows in FROVEBOLL's grid: wine data, containers, tanks, TPBF settings,
' gift packs, order import and zooms.
Public Class RigheTest
  ''' <summary>
  ''' A fresh Ambiente for each test, since xUnit builds a new instance of the class for every test
  ''' method, so the rows seeded in the constructor never carry over from one test to the next.
  ''' </summary>
  Private ReadOnly amb As New Ambiente
  ''' <summary>
  ''' The form every test drives. The constructor leaves it on a new document of type B for account
  ''' 1001.
  ''' </summary>
  Private ReadOnly frm As FROVEBOLL

  ''' <summary>
  ''' Seeds one customer and tanks 7 and 12. Adds container 3 with 6 pieces weighing 1.5 each, the
  ''' two-row TPBF setting 40, and wine articles with alcohol and mass data. Adds a gift pack CESTO
  ''' whose bill of materials lists OLIO, PASTA and BOTT, priced on list 1. PDB_CampoVascaArticolo
  ''' names the added column ar_vascadef, so SFUSO's default tank is 7.
  ''' </summary>
  Public Sub New()
    amb.Esegui("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES ('PROVA', 1001, 'Enoteca Rossi');
      ALTER TABLE artico ADD COLUMN ar_vascadef integer NOT NULL DEFAULT 0;
      INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_CampoVascaArticolo', 'ar_vascadef');
      INSERT INTO tabhhva (codditt, tb_codhhva, tb_deshhva) VALUES ('PROVA', 7, 'Vasca 7'), ('PROVA', 12, 'Vasca 12');
      INSERT INTO tabhhsf (codditt, tb_codhhsf, tb_deshhsf) VALUES ('PROVA', '1', 'Sfuso');
      INSERT INTO tabhhcn (codditt, tb_codhhcn, tb_deshhcn, tb_pezzi, tb_peso) VALUES ('PROVA', 3, 'Cartone da 6', 6, 1.5);
      INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_riga, tbf_descr, tbf_codcaum, tbf_calcolo, tbf_tipoop, tbf_elehhct, tbf_codhhsf) VALUES
        ('PROVA', 40, 1, 'Scarico sfuso', 10, '+', '0', '1-3', '1'),
        ('PROVA', 40, 2, 'Carico bottiglie', 11, '=', '1', '', '');
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_conver, ar_qtacon2, ar_pesolor, ar_hhcodcategoria, ar_hhcodstatofisico, ar_hhgradalcpot, ar_hhgradalc, ar_hhgradalctot, ar_hhmassavolumica, ar_vascadef) VALUES
        ('PROVA', 'SFUSO', 'Rosso sfuso', 'LT', 0, 0, 1, '02', '1', 13, 12.5, 13.5, 0.9950, 7),
        ('PROVA', 'BOTT', 'Rosso 0,75', 'CT', 4.5, 6, 1, '', '', 0, 12.5, 0, 0, 0),
        ('PROVA', 'ALTRO', 'Altra categoria', 'LT', 0, 0, 0, '07', '1', 0, 0, 0, 0, 0),
        ('PROVA', 'MOSTO', 'Mosto', 'LT', 0, 0, 0, '03', '2', 0, 0, 0, 0, 0);
      INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_FamigliaConfezioni', 'CONF'),
        ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_ArticoloIVA04', 'IVA04'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_ArticoloIVA10', 'IVA10'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_ArticoloIVA22', 'IVA22');
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_famprod, ar_codiva) VALUES ('PROVA', 'CESTO', 'Cesto regalo', 'CONF', 0), ('PROVA', 'OLIO', 'Olio', '', 1004),
        ('PROVA', 'PASTA', 'Pasta', '', 1010), ('PROVA', 'IVA04', 'Quota IVA 4%', '', 1004), ('PROVA', 'IVA10', 'Quota IVA 10%', '', 1010), ('PROVA', 'IVA22', 'Quota IVA 22%', '', 1022);
      INSERT INTO distbase (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES ('PROVA', 'CESTO', 1, 'OLIO', 1), ('PROVA', 'CESTO', 2, 'PASTA', 2), ('PROVA', 'CESTO', 3, 'BOTT', 1);
      INSERT INTO listini (codditt, lc_codart, lc_listino, lc_prezzo) VALUES ('PROVA', 'OLIO', 1, 5), ('PROVA', 'PASTA', 1, 2.5), ('PROVA', 'BOTT', 1, 10);")
    ' The type is chosen before New so the new document is a B. The account is typed afterwards,
    ' into the header that New created.
    frm = amb.ApriBolla()
    frm.cbTipoDoc.SelectedValue = "B"
    frm.tlbNuovo.PerformClick()
    frm.edEt_conto.NTSTextDB = "1001"
  End Sub

  ''' <summary>
  ''' Focuses the column and sets the value through the grid view rather than writing the DataRow,
  ''' so the form's column checks and fill-ins run. A refused value leaves the cell as it was.
  ''' </summary>
  Private Sub Cella(ByVal col As NTSGridColumn, ByVal oValore As Object)
    frm.grvRighe.FocusedColumn = col
    frm.grvRighe.SetFocusedValue(oValore)
  End Sub

  <Fact>
  Public Sub ArticoloPortaDatiVinoEImpostazioneTPBF()
    ' The TPBF code goes in before the row is created, so the new row takes the setting of TPBF
    ' row 1.
    frm.edEt_tipobf.NTSTextDB = "40"
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "SFUSO")
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    ' Effective, potential and total alcohol and the mass are SFUSO's ar_hhgradalc 12.5,
    ' ar_hhgradalcpot 13, ar_hhgradalctot 13.5 and ar_hhmassavolumica 0.995.
    Assert.Equal(12.5D, CDec(dr("ec_hhalcoleff")))
    Assert.Equal(13D, CDec(dr("ec_hhalcolpot")))
    Assert.Equal(13.5D, CDec(dr("ec_hhalcoltot")))
    Assert.Equal(0.995D, CDec(dr("ec_hhmassavol")))
    ' 7 is read from ar_vascadef, the column named by PDB_CampoVascaArticolo. The tank list gets
    ' the same code wrapped in semicolons.
    Assert.Equal(7, CInt(dr("ec_hhvasca")))
    Assert.Equal(";7;", dr("ec_hhelencovasi"))
    ' Causal 10, row reference 1 and sign "+" are TPBF row 1's tbf_codcaum, tbf_riga and
    ' tbf_calcolo.
    Assert.Equal(10, CInt(dr("ec_causale")))
    Assert.Equal(1, CInt(dr("ec_hhrifrigatpbf")))
    Assert.Equal("+", dr("xx_hhcalcolotpbf"))
    ' On a "+" row the totals button stays disabled; ImpostazioniTPBFESequenza uses it on the "="
    ' row.
    Assert.False(frm.tlbTotaliTPBF.Enabled)
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "BOTT")
    ' 0.75 equals BOTT's ar_conver 4.5 divided by its ar_qtacon2 6.
    Assert.Equal(0.75D, CDec(frm.grvRighe.NTSGetCurrentDataRow("ec_hhcapacita")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub ContenitoreDaQuantitaEPeso()
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "BOTT")
    ' Packages are typed before the container. Once container 3 gives 6 pieces per package, 2
    ' packages become quantity 12.
    Cella(frm.ec_colli, 2)
    Cella(frm.ec_codhhcn, 3)
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal("Cartone da 6", dr("ec_hhdescont"))
    Assert.Equal(12D, CDec(dr("ec_quant")))
    ' Changing the packages while the container is already set recomputes the quantity: 4 x 6 =
    ' 24.
    Cella(frm.ec_colli, 4)
    Assert.Equal(24D, CDec(dr("ec_quant")))
    Assert.True(frm.Salva(False, False))
    ' 30 is the 24 units at BOTT's ar_pesolor of 1, plus 4 cartons at tb_peso 1.5. The header
    ' saved in testmag carries the same weight.
    Assert.Equal(24D + 4 * 1.5D, CDec(frm.oCleBoll.dttET.Rows(0)("et_peso")))
    Assert.Equal(30D, CDec(amb.Valore("SELECT tm_peso FROM testmag")))
    ' Container 0 is accepted and empties the description instead of being refused as unknown.
    Cella(frm.ec_codhhcn, 0)
    Assert.Equal("", dr("ec_hhdescont"))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub VascheInElenco()
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "BOTT")
    ' A second tank is appended to the list rather than replacing the first, so the list keeps
    ' entry order.
    Cella(frm.ec_hhvasca, 7)
    Cella(frm.ec_hhvasca, 12)
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal(";7;12;", dr("ec_hhelencovasi"))
    ' An empty list is accepted and resets the single tank to 0.
    Cella(frm.ec_hhelencovasi, "")
    Assert.Equal(0, CInt(dr("ec_hhvasca")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub RigheErrateRifiutate()
    ' Setting tbf_vasca on TPBF row 1 makes a tank mandatory at save for rows under that setting.
    amb.Esegui("UPDATE tabhhtpbf SET tbf_vasca = 'S', tbf_codhhct = '12' WHERE tbf_riga = 1")
    frm.edEt_tipobf.NTSTextDB = "40"
    frm.grvRighe.NTSNuovo("")
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    ' ALTRO's category 07 lies outside tbf_elehhct 1-3, and MOSTO's physical state 2 differs from
    ' tbf_codhhsf 1. Both are refused, so the code stays blank.
    Cella(frm.ec_codart, "ALTRO")
    Cella(frm.ec_codart, "MOSTO")
    Assert.Equal("", dr("ec_codart").ToString.Trim)
    Cella(frm.ec_codart, "BOTT")
    ' Unknown container and tank codes are each refused, and so are lists missing the leading or
    ' the trailing semicolon. The fields keep their earlier values: 0, 0 and an empty list.
    Cella(frm.ec_codhhcn, 99)
    Cella(frm.ec_hhvasca, 99)
    Cella(frm.ec_hhelencovasi, "7;")
    Cella(frm.ec_hhelencovasi, ";7")
    Assert.Equal(0, CInt(dr("ec_codhhcn")))
    Assert.Equal(0, CInt(dr("ec_hhvasca")))
    Assert.Equal("", dr("ec_hhelencovasi"))
    ' Focus is parked on the quantity so the next assertion proves the failed save moved it to the
    ' tank column.
    frm.grvRighe.FocusedColumn = frm.ec_quant
    Assert.False(frm.Salva(False, False))
    Assert.Same(frm.ec_hhvasca, frm.grvRighe.FocusedColumn)
    ' One message per refusal, in the order the values were typed, then the save's message about
    ' the missing tank.
    Assert.Equal({"Codice articolo non appartenente alla categoria richiesta.", "Codice articolo con stato fisico non ammesso.",
                  "Codice contenitore inesistente.", "Codice vasca inesistente.", "L'elenco delle vasche deve iniziare con un punto e virgola",
                  "L'elenco delle vasche deve terminare con un punto e virgola", "Il registro telematico richiede l'indicazione della vasca."}, amb.oApp.Messaggi)
    ' The refused save writes no header row.
    Assert.Equal(0L, CLng(amb.Valore("SELECT count(*) FROM testmag")))
  End Sub

  <Fact>
  Public Sub ImpostazioniTPBFESequenza()
    ' Like row 2, tbf_tipoop 1 shows as "Più righe" in the label. tbf_vasca adds "Vasca".
    amb.Esegui("INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_riga, tbf_descr, tbf_codcaum, tbf_vasca, tbf_tipoop) VALUES ('PROVA', 40, 3, 'Travaso', 12, 'S', '1')")
    frm.edEt_tipobf.NTSTextDB = "40"
    ' The label on the rows page describes the setting the next row will take. For row 1 it lists
    ' the categories and the physical state with its description.
    frm.tsBoll.SelectedTabPage = frm.TabPage2
    Assert.Equal("Scarico sfuso - Categorie: 1-3 - Stato fisico: 1 Sfuso", frm.lbImpostazioniTPBF.Text)
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "SFUSO")
    Cella(frm.ec_quant, 995)
    ' After a row under TPBF row 1, the next row moves on to TPBF row 2.
    frm.grvRighe.NTSNuovo("")
    Assert.Equal("Carico bottiglie - Più righe", frm.lbImpostazioniTPBF.Text)
    Cella(frm.ec_codart, "BOTT")
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal(11, CInt(dr("ec_causale")))
    ' While the SFUSO row holds 995, the first click on this "=" row leaves quantity 0 and raises
    ' one message.
    frm.tlbTotaliTPBF.PerformClick()
    Assert.Equal(0D, CDec(dr("ec_quant")))
    Assert.Single(amb.oApp.Messaggi)
    ' Written straight into the table, bypassing the grid checks; only the totals button reads it.
    frm.oCleBoll.dttEC.Rows(0)("ec_quant") = 1492.5D
    frm.tlbTotaliTPBF.PerformClick()
    ' 2000 matches 1492.5 divided by SFUSO's mass 0.995, which gives 1500, then divided by BOTT's
    ' capacity 0.75.
    Assert.Equal(2000D, CDec(dr("ec_quant")))
    ' A "Più righe" setting repeats, so a further row stays on TPBF row 2 until the sequence is
    ' changed.
    frm.grvRighe.NTSNuovo("")
    Assert.Equal("Carico bottiglie - Più righe", frm.lbImpostazioniTPBF.Text)
    ' Changing the sequence moves the current empty row to TPBF row 3 without adding a row: SFUSO,
    ' BOTT and the new one.
    frm.cmdCambiaSequenzaTPBF.PerformClick()
    Assert.Equal("Travaso - Più righe - Vasca", frm.lbImpostazioniTPBF.Text)
    Assert.Equal(3, frm.oCleBoll.dttEC.Rows.Count)
    ' The bottles' row, confirmed again, keeps its own setting, which asks no tank.
    Cella(frm.ec_codart, "SFUSO")
    frm.grvRighe.FocusedRowHandle = 1
    Cella(frm.ec_quant, 6)
    frm.grvRighe.FocusedRowHandle = 0
    ' The save passes because SFUSO's default tank 7 meets row 3's tank demand. It adds no message
    ' beyond the one from the first totals click.
    Assert.True(frm.Salva(False, False))
    Assert.Single(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub ConfezioneRegaloConRigheIVA()
    ' CESTO belongs to family CONF, the one PDB_FamigliaConfezioni names, so it is handled as a
    ' gift pack.
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "CESTO")
    Cella(frm.ec_quant, 2)
    Cella(frm.ec_prezzo, 15)
    ' A new row after the pack is a new row: the pack is confirmed, split and the rows reordered.
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "OLIO")
    Assert.True(frm.Salva(False, False))
    Dim dtt As DataTable = frm.oCleBoll.dttEC
    ' After the save the table holds the pack row, three VAT quota rows and OLIO. Sorting the
    ' codes keeps the check independent of row order.
    Assert.Equal({"CESTO", "IVA04", "IVA10", "IVA22", "OLIO"}, dtt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ec_codart"))).OrderBy(Function(c) c))
    ' The amounts match splitting the pack value 2 x 15 = 30 by the components' list-1 values.
    ' OLIO 5 and PASTA 2 x 2.5 = 5 get 7.5 each, and BOTT 10 gets 15, on the quota articles the
    ' PDB_ArticoloIVA settings name. Generated rows carry an OrangeRed row colour.
    For Each r As String() In {New String() {"IVA04", "7.5"}, New String() {"IVA10", "7.5"}, New String() {"IVA22", "15"}}
      Dim dr As DataRow = dtt.Select("ec_codart = '" & r(0) & "'")(0)
      Assert.Equal(CDec(r(1)), CDec(dr("ec_prezzo")))
      Assert.Equal(1D, CDec(dr("ec_misura1")))
      Assert.Equal(Drawing.Color.OrangeRed.ToArgb, CInt(dr("backcolor_ec_riga")))
    Next
    ' The pack's price and value (2 x 15) move to ec_misura2 and ec_misura3.
    Assert.Equal({0D, 15D, 30D}, {"ec_prezzo", "ec_misura2", "ec_misura3"}.Select(Function(c) CDec(dtt.Select("ec_codart = 'CESTO'")(0)(c))))
    ' 30 is the sum of the quota rows, 7.5 + 7.5 + 15, which equals the pack's value.
    Assert.Equal(30D, CDec(frm.oCleBoll.dttET.Rows(0)("et_totmerce")))
    ' Five stock movements, one for each saved row.
    Assert.Equal(5L, CLng(amb.Valore("SELECT count(*) FROM movmag")))
    Assert.Equal("ec_riga", frm.dcBollRighe.Sort)

    ' Deleting the pack row also removes its three quota rows, leaving only OLIO. The next save
    ' drops their movements.
    frm.grvRighe.FocusedRowHandle = frm.dcBollRighe.Find("ec_codart", "CESTO")
    frm.tlbCancellaRiga.PerformClick()
    Assert.Equal("OLIO", Assert.Single(dtt.Rows.Cast(Of DataRow))("ec_codart"))
    Assert.True(frm.Salva(False, False))
    Assert.Equal(1L, CLng(amb.Valore("SELECT count(*) FROM movmag")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub ImportaOrdineERigheDiNota()
    ' The current year is used so the order, the source document and the saved document share one
    ' year.
    Dim nAnno As Integer = Today.Year
    amb.Esegui(String.Format("INSERT INTO testord (codditt, td_tipork, td_anno, td_numord, td_conto, td_hhprogdis, td_hhseqdis, td_hhannodis) VALUES ('PROVA', 'R', {0}, 5, 1001, 12, 3, {0});
      INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_numord, mo_riga, mo_codart, mo_quant, mo_colli, mo_prezzo, mo_misura1, mo_prriga, mo_codhhcn, mo_hhfldisbase, mo_hhflrigaconf) VALUES
        ('PROVA', 'R', {0}, 5, 1, 'CESTO', 1, 0, 0, 0, 0, 0, 'S', 'N'), ('PROVA', 'R', {0}, 5, 2, 'IVA04', 1, 0, 7.5, 1, 0, 0, 'N', 'S'),
        ('PROVA', 'R', {0}, 5, 3, 'IVA22', 1, 0, 15, 1, 0, 0, 'N', 'S'), ('PROVA', 'R', {0}, 5, 4, 'BOTT', 10, 2, 6, 0, 0, 3, 'N', 'N'),
        ('PROVA', 'R', {0}, 5, 5, 'SFUSO', 100, 0, 2, 0, 1, 0, 'N', 'N');
      INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_numdoc, tm_conto) VALUES ('PROVA', 'W', {0}, 8, 1001);
      INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_hhalcoleff, mm_hhvasca, mm_hhelencovasi, mm_codhhcn) VALUES ('PROVA', 'W', {0}, 8, 1, 'SFUSO', 50, 11, 12, ';12;', 3)", nAnno))
    ' Before the import, a SFUSO row with tank 12 and loss 2 is saved as row 1 of the document.
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "SFUSO")
    Cella(frm.ec_hhvasca, 12)
    Cella(frm.ec_hhcalo, 2)
    Assert.True(frm.Salva(False, False))

    ' The queued "5" is what the order zoom returns, picking order 5.
    NTSZOOM.SceltaTest.Enqueue("5")
    frm.tlbImportaOrdini.PerformClick()
    Dim dttEC As DataTable = frm.oCleBoll.dttEC
    ' One saved row plus the five order rows.
    Assert.Equal(6, dttEC.Rows.Count)
    ' The header takes the order's three td_hh dispatch fields.
    Assert.Equal({12, 3, nAnno}, {"et_hhprogdis", "et_hhseqdis", "et_hhannodis"}.Select(Function(c) CInt(frm.oCleBoll.dttET.Rows(0)(c))))
    Dim drPacco As DataRow = dttEC.Select("ec_codart = 'CESTO'")(0)
    ' The pack becomes document row 2, after the existing row. It is linked to order 5 row 1 and
    ' keeps the flag from mo_hhfldisbase.
    Assert.Equal({2, 5, 1}, {"ec_riga", "ec_ornum", "ec_orriga"}.Select(Function(c) CInt(drPacco(c))))
    Assert.Equal("S", drPacco("ec_hhdisbase"))
    For Each dr As DataRow In dttEC.Select("ec_codart LIKE 'IVA*'")
      ' The quota rows arrive with ec_misura1 2, though the order stores 1, and keep the flag from
      ' mo_hhflrigaconf.
      Assert.Equal(2D, CDec(dr("ec_misura1")))
      Assert.Equal("S", dr("ec_hhflrigaconf"))
    Next
    ' BOTT keeps container 3 and quantity 10 from the order.
    Assert.Equal({"3", "10"}, {"ec_codhhcn", "ec_quant"}.Select(Function(c) CInt(dttEC.Select("ec_codart = 'BOTT'")(0)(c)).ToString))
    Dim drSfuso As DataRow = dttEC.Select("ec_codart = 'SFUSO' AND ec_ornum = 5")(0)
    ' The imported SFUSO row shows the same tank 12 and loss 2 as the row saved earlier, not the
    ' article's default tank 7. It shows the article's alcohol 12.50.
    Assert.Equal({"12", "2", "12.50"}, {"ec_hhvasca", "ec_hhcalo", "ec_hhalcoleff"}.Select(Function(c) drSfuso(c).ToString))

    ' "8" picks document W 8. The new last row copies alcohol 11, tank 12, the list and container
    ' 3 from that document's movement rather than from the article.
    NTSZOOM.SceltaTest.Enqueue("8")
    frm.tlbImportaDocumento.PerformClick()
    Dim drNota As DataRow = dttEC.Rows(dttEC.Rows.Count - 1)
    Assert.Equal({"SFUSO", "11.00", "12", ";12;", "3"}, {"ec_codart", "ec_hhalcoleff", "ec_hhvasca", "ec_hhelencovasi", "ec_codhhcn"}.Select(Function(c) drNota(c).ToString))
    Assert.True(frm.Salva(False, False))
    ' Seven type B movements: the first row, the five imported rows and the one from document 8.
    Assert.Equal(7L, CLng(amb.Valore("SELECT count(*) FROM movmag WHERE mm_tipork = 'B'")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub ZoomArticoloLottoECommittente()
    amb.Esegui("INSERT INTO lotti (codditt, lo_codart, lo_lotto) VALUES ('PROVA', 'SFUSO', 'L1'), ('PROVA', 'SFUSO', 'L2');
      INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES ('PROVA', 2002, 'Cantina Bianchi')")
    frm.edEt_tipobf.NTSTextDB = "40"
    frm.grvRighe.NTSNuovo("")
    ' The grid is made the active control so the toolbar zoom acts on its focused column.
    frm.ActiveControl = frm.grRighe.dgvRighe
    frm.grvRighe.FocusedColumn = frm.ec_codart
    ' ALTRO, outside the TPBF categories, is refused through the zoom just as when typed.
    NTSZOOM.SceltaTest.Enqueue("ALTRO")
    frm.tlbZoom.PerformClick()
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal("", dr("ec_codart").ToString.Trim)
    NTSZOOM.SceltaTest.Enqueue("SFUSO")
    frm.tlbZoom.PerformClick()
    Assert.Equal("SFUSO", dr("ec_codart"))
    ' Taken through the zoom, the article still gets TPBF row 1's causal 10.
    Assert.Equal(10, CInt(dr("ec_causale")))
    ' On the lot column the zoom offers lots, and the choice L2 lands in xxo_lottox.
    frm.grvRighe.FocusedColumn = frm.xxo_lottox
    NTSZOOM.SceltaTest.Enqueue("L2")
    frm.tlbZoom.PerformClick()
    Assert.Equal("L2", dr("xxo_lottox"))

    ' Making the header field active turns the same toolbar zoom to the committente account.
    frm.ActiveControl = frm.edEt_hhcontocommit
    NTSZOOM.SceltaTest.Enqueue("2002")
    frm.tlbZoom.PerformClick()
    Assert.Equal(2002, CInt(frm.oCleBoll.dttET.Rows(0)("et_hhcontocommit")))
    Assert.Equal("Cantina Bianchi", frm.oCleBoll.dttET.Rows(0)("xx_hhcontocommit"))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub
End Class
