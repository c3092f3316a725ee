' J9-J15: the document rows in FROVEBOLL's grid: wine data, containers, tanks, TPBF settings,
' gift packs, order import and zooms.
Public Class RigheTest
  Private ReadOnly amb As New Ambiente
  Private ReadOnly frm As FROVEBOLL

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
        ('PROVA', 'MOSTO', 'Mosto', 'LT', 0, 0, 0, '03', '2', 0, 0, 0, 0, 0);")
    frm = amb.ApriBolla()
    frm.cbTipoDoc.SelectedValue = "B"
    frm.tlbNuovo.PerformClick()
    frm.edEt_conto.NTSTextDB = "1001"
  End Sub

  Private Sub Cella(ByVal col As NTSGridColumn, ByVal oValore As Object)
    frm.grvRighe.FocusedColumn = col
    frm.grvRighe.SetFocusedValue(oValore)
  End Sub

  <Fact>
  Public Sub ArticoloPortaDatiVinoEImpostazioneTPBF()
    frm.edEt_tipobf.NTSTextDB = "40"
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "SFUSO")
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal(12.5D, CDec(dr("ec_hhalcoleff")))
    Assert.Equal(13D, CDec(dr("ec_hhalcolpot")))
    Assert.Equal(13.5D, CDec(dr("ec_hhalcoltot")))
    Assert.Equal(0.995D, CDec(dr("ec_hhmassavol")))
    Assert.Equal(7, CInt(dr("ec_hhvasca")))
    Assert.Equal(";7;", dr("ec_hhelencovasi"))
    Assert.Equal(10, CInt(dr("ec_causale")))
    Assert.Equal(1, CInt(dr("ec_hhrifrigatpbf")))
    Assert.Equal("+", dr("xx_hhcalcolotpbf"))
    Assert.False(frm.tlbTotaliTPBF.Enabled)
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub ContenitoreDaQuantitaEPeso()
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "BOTT")
    Cella(frm.ec_colli, 2)
    Cella(frm.ec_codhhcn, 3)
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal("Cartone da 6", dr("ec_hhdescont"))
    Assert.Equal(12D, CDec(dr("ec_quant")))
    Cella(frm.ec_colli, 4)
    Assert.Equal(24D, CDec(dr("ec_quant")))
    Assert.True(frm.Salva(False, False))
    Assert.Equal(24D + 4 * 1.5D, CDec(frm.oCleBoll.dttET.Rows(0)("et_peso")))
    Assert.Equal(30D, CDec(amb.Valore("SELECT tm_peso FROM testmag")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub VascheInElenco()
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "BOTT")
    Cella(frm.ec_hhvasca, 7)
    Cella(frm.ec_hhvasca, 12)
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal(";7;12;", dr("ec_hhelencovasi"))
    Cella(frm.ec_hhelencovasi, "")
    Assert.Equal(0, CInt(dr("ec_hhvasca")))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub RigheErrateRifiutate()
    amb.Esegui("UPDATE tabhhtpbf SET tbf_vasca = 'S' WHERE tbf_riga = 1")
    frm.edEt_tipobf.NTSTextDB = "40"
    frm.grvRighe.NTSNuovo("")
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Cella(frm.ec_codart, "ALTRO")
    Cella(frm.ec_codart, "MOSTO")
    Assert.Equal("", dr("ec_codart").ToString.Trim)
    Cella(frm.ec_codart, "BOTT")
    Cella(frm.ec_codhhcn, 99)
    Cella(frm.ec_hhvasca, 99)
    Cella(frm.ec_hhelencovasi, "7;")
    Cella(frm.ec_hhelencovasi, ";7")
    Assert.Equal(0, CInt(dr("ec_codhhcn")))
    Assert.Equal(0, CInt(dr("ec_hhvasca")))
    Assert.Equal("", dr("ec_hhelencovasi"))
    frm.grvRighe.FocusedColumn = frm.ec_quant
    Assert.False(frm.Salva(False, False))
    Assert.Same(frm.ec_hhvasca, frm.grvRighe.FocusedColumn)
    Assert.Equal({"Codice articolo non appartenente alla categoria richiesta.", "Codice articolo con stato fisico non ammesso.",
                  "Codice contenitore inesistente.", "Codice vasca inesistente.", "L'elenco delle vasche deve iniziare con un punto e virgola",
                  "L'elenco delle vasche deve terminare con un punto e virgola", "Il registro telematico richiede l'indicazione della vasca."}, amb.oApp.Messaggi)
    Assert.Equal(0L, CLng(amb.Valore("SELECT count(*) FROM testmag")))
  End Sub

  <Fact>
  Public Sub ImpostazioniTPBFESequenza()
    amb.Esegui("INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_riga, tbf_descr, tbf_codcaum) VALUES ('PROVA', 40, 3, 'Travaso', 12)")
    frm.edEt_tipobf.NTSTextDB = "40"
    frm.tsBoll.SelectedTabPage = frm.TabPage2
    Assert.Equal("Scarico sfuso - Categorie: 1-3 - Stato fisico: 1 Sfuso", frm.lbImpostazioniTPBF.Text)
    frm.grvRighe.NTSNuovo("")
    Cella(frm.ec_codart, "SFUSO")
    Cella(frm.ec_quant, 995)
    frm.grvRighe.NTSNuovo("")
    Assert.Equal("Carico bottiglie - Più righe", frm.lbImpostazioniTPBF.Text)
    Cella(frm.ec_codart, "BOTT")
    Dim dr As DataRow = frm.grvRighe.NTSGetCurrentDataRow
    Assert.Equal(11, CInt(dr("ec_causale")))
    frm.tlbTotaliTPBF.PerformClick()
    Assert.Equal(0D, CDec(dr("ec_quant")))
    Assert.Single(amb.oApp.Messaggi)
    frm.oCleBoll.dttEC.Rows(0)("ec_quant") = 1492.5D
    frm.tlbTotaliTPBF.PerformClick()
    Assert.Equal(2000D, CDec(dr("ec_quant")))
    frm.grvRighe.NTSNuovo("")
    Assert.Equal("Carico bottiglie - Più righe", frm.lbImpostazioniTPBF.Text)
    frm.cmdCambiaSequenzaTPBF.PerformClick()
    Assert.Equal("Travaso", frm.lbImpostazioniTPBF.Text)
    Assert.Equal(3, frm.oCleBoll.dttEC.Rows.Count)
  End Sub
End Class
