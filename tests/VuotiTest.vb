' The empties slots built at totals and shown on the Vuoti page, returned empties typed
' there, the deposit, the empties movements; through FROVEBOLL, NTSHHCVUO, CLFVEBOLL, CLHVEBOLL.
Public Class VuotiTest
  Private ReadOnly amb As New Ambiente
  Private frm As FROVEBOLL

  ' Customer 1001 is charged for empties and holds 6 crates; VINO6 is a crate of six bottles whose
  ' bottles are found one level further down (BT075 -> BOTT).
  Public Sub New()
    amb.Esegui("INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES
        ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_AttivaVuoti', '-1'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_ArticoloCauzione', 'CAUZ'),
        ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_CauzioneSuSpese', '-1'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_ControlloVuotiResi', '-1'),
        ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_LogControlloVuoti', '0');
      INSERT INTO anagra (codditt, an_conto, an_descr1, an_vuoti) VALUES ('PROVA', 1001, 'Enoteca Rossi', 'S');
      INSERT INTO salhhvuo (codditt, sv_conto, sv_codart, sv_consegnati_sto, sv_resi_sto, sv_consegnati, sv_resi) VALUES ('PROVA', 1001, 'CASSA', 10, 4, 3, 3);
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_hhvuoto) VALUES ('PROVA', 'VINO6', 'Cassa 6 bottiglie', 'N'),
        ('PROVA', 'BT075', 'Bottiglia 0,75 piena', 'N'), ('PROVA', 'VINO', 'Vino sfuso', 'N'), ('PROVA', 'CAUZ', 'Cauzione vuoti', 'N'),
        ('PROVA', 'CASSA', 'Cassa vuota', 'S'), ('PROVA', 'BOTT', 'Bottiglia vuota', 'S');
      INSERT INTO distbase (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES ('PROVA', 'VINO6', 1, 'BT075', 6),
        ('PROVA', 'VINO6', 2, 'CASSA', 1), ('PROVA', 'BT075', 1, 'BOTT', 1), ('PROVA', 'BT075', 2, 'VINO', 0.75);
      INSERT INTO listini (codditt, lc_codart, lc_listino, lc_prezzo) VALUES ('PROVA', 'VINO6', 1, 30), ('PROVA', 'CASSA', 1, 5), ('PROVA', 'BOTT', 1, 0.2);
      INSERT INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf, tb_hhgestvuoti) VALUES ('PROVA', 1, 'DDT con vuoti', 'S'), ('PROVA', 2, 'DDT vuoti differiti', 'D');")
    frm = amb.ApriBolla()
  End Sub

  Private Sub Opzione(ByVal strNome As String, ByVal strValore As String)
    amb.Esegui("UPDATE settings SET se_valore = '" & strValore & "' WHERE se_nome = '" & strNome & "'")
  End Sub

  ''' <summary>A new document of the customer with two crates typed on the rows page, then the Vuoti page.</summary>
  Private Sub NuovoDocumentoSuVuoti(ByVal strTipo As String, Optional ByVal strTipobf As String = "1")
    frm.cbTipoDoc.SelectedValue = strTipo
    frm.tlbNuovo.PerformClick()
    frm.edEt_conto.NTSTextDB = "1001"
    frm.edEt_tipobf.NTSTextDB = strTipobf
    frm.tsBoll.SelectedTabPage = frm.TabPage2
    frm.grvRighe.NTSNuovo("")
    frm.grvRighe.FocusedColumn = frm.ec_codart
    frm.grvRighe.SetFocusedValue("VINO6")
    frm.grvRighe.FocusedColumn = frm.ec_quant
    frm.grvRighe.SetFocusedValue(2)
    frm.tsBoll.SelectedTabPage = frm.TabPageVuoti
  End Sub

  Private Function Pagina(ByVal strCampo As String, ByVal nSlot As Integer) As String
    Return frm.cePageVuoti.Controls.Find(strCampo & nSlot, True)(0).Text
  End Function

  Private Function Qta(ByVal d As Decimal) As String
    Return d.ToString(amb.oApp.FormatQta)
  End Function

  Private Function Cauzioni() As DataRow()
    Return frm.oCleBoll.dttEC.Select("ec_codart = 'CAUZ'")
  End Function

  <Fact>
  Public Sub IlCastellettoSiCostruisceAiTotaliESiVedeNellaPaginaVuoti()
    NuovoDocumentoSuVuoti("B")
    Assert.Equal("Vuoti addebitati", frm.cePageVuoti.lbXx_vuotideposito.Text)
    Assert.Equal({"CASSA", "Cassa vuota", Qta(6), Qta(2), Qta(8), (8 * 5D).ToString(amb.oApp.FormatImporti)},
                 {Pagina("lbTm_hhvuoto", 1), Pagina("lbTm_hhdesvuoto", 1), Pagina("lbTm_hhprecvuoto", 1), Pagina("lbTm_hhconsvuoto", 1), Pagina("lbXx_saldoQ", 1), Pagina("lbXx_saldoV", 1)})
    ' The bottles come from the second level of the bill of materials: 2 crates x 6.
    Assert.Equal({"BOTT", Qta(0), Qta(12)}, {Pagina("lbTm_hhvuoto", 2), Pagina("lbTm_hhprecvuoto", 2), Pagina("lbTm_hhconsvuoto", 2)})
    Assert.Equal("", Pagina("lbTm_hhvuoto", 3))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub IlResoOltreIlSaldoERifiutatoAltrimentiEntraNelloSlot()
    NuovoDocumentoSuVuoti("B")
    frm.cePageVuoti.edTm_hhresovuoto1.NTSTextDB = "9"
    Assert.Equal({"Quantità resi superiore al saldo. Impossibile confermare."}, amb.oApp.Messaggi)
    Assert.Equal(0D, CDec(frm.oCleBoll.dttETC.Rows(0)("tm_hhresovuoto1")))
    Assert.Equal("0", frm.cePageVuoti.edTm_hhresovuoto1.Text)

    frm.cePageVuoti.edTm_hhresovuoto1.NTSTextDB = "8"
    Assert.Equal(8D, CDec(frm.oCleBoll.dttETC.Rows(0)("tm_hhresovuoto1")))
    Assert.Equal(8, CType(frm.oCleBoll, CLFVEBOLL).VuotiResiMod("CASSA"))
    Assert.Equal(Qta(0), Pagina("lbXx_saldoQ", 1))
    Assert.Single(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub LaCauzioneVaSuUnaRigaCheSiRinnovaAiTotali()
    Opzione("PDB_CauzioneSuSpese", "0")
    NuovoDocumentoSuVuoti("B")
    Assert.Equal(2 * 5D + 12 * 0.2D, CDec(Assert.Single(Cauzioni())("ec_prezzo")))
    frm.cePageVuoti.edTm_hhresovuoto1.NTSTextDB = "8"
    frm.tsBoll.SelectedTabPage = frm.TabPage1
    ' The old deposit row goes (ELIMINACAU) and one with the credit for the returned crates comes.
    Assert.Equal(2 * 5D - 8 * 5D + 12 * 0.2D, CDec(Assert.Single(Cauzioni())("ec_prezzo")))
    ' Saved, the document is shown again: its saved deposit row is replaced the same way.
    Assert.True(frm.Salva(False, False))
    Assert.Equal(2 * 5D - 8 * 5D + 12 * 0.2D, CDec(Assert.Single(Cauzioni())("ec_prezzo")))
    Assert.Equal(2, frm.oCleBoll.dttEC.Rows.Count)
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub CauzioneSuSpeseConIlSegnoDellaNotaDiAccreditoEArticoloMancante()
    ' A credit note records no delivered empties: the 3 crates returned are credited, as a positive amount.
    NuovoDocumentoSuVuoti("N")
    Assert.Equal({"CASSA", Qta(6), Qta(0), ""}, {Pagina("lbTm_hhvuoto", 1), Pagina("lbTm_hhprecvuoto", 1), Pagina("lbTm_hhconsvuoto", 1), Pagina("lbTm_hhvuoto", 2)})
    frm.cePageVuoti.edTm_hhresovuoto1.NTSTextDB = "3"
    frm.tsBoll.SelectedTabPage = frm.TabPage1
    Assert.Equal("Cauzioni", frm.edEt_bolli.NTSCaption)
    Assert.Equal("S", frm.oCleBoll.dttET.Rows(0)("et_flboll"))
    Assert.Equal(3 * 5D, CDec(frm.oCleBoll.dttET.Rows(0)("et_bolli")))
    Assert.Empty(amb.oApp.Messaggi)

    Opzione("PDB_CauzioneSuSpese", "0")
    Opzione("PDB_ArticoloCauzione", "NESSUNO")
    frm = amb.ApriBolla()
    NuovoDocumentoSuVuoti("B")
    Assert.Empty(Cauzioni())
    Assert.Contains(amb.oApp.Messaggi, Function(s) s.StartsWith("Codice articolo cauzione non trovato."))
  End Sub

  Private Function Movimenti(ByVal nNumdoc As Integer) As String
    Return CStr(amb.Valore("SELECT coalesce(string_agg(mvv_tipo || ' ' || mvv_codart || ' ' || mvv_quant::numeric(9,2) || ' ' || mvv_prezzo::numeric(9,2) || ' ' || mvv_tiporkfat || mvv_numfat, ', ' ORDER BY mvv_tipo, mvv_codart), '') FROM movhhvuo WHERE mvv_anno = " & Today.Year & " AND mvv_numdoc = " & nNumdoc))
  End Function

  <Fact>
  Public Sub SalvandoSiScrivonoIMovimentiVuotiCancellandoSiTolgono()
    Opzione("PDB_LogControlloVuoti", "-1")
    NuovoDocumentoSuVuoti("A")
    frm.cePageVuoti.edTm_hhresovuoto1.NTSTextDB = "3"
    Assert.True(frm.Salva(False, False))
    Dim nNum As Integer = CInt(frm.oCleBoll.dttET.Rows(0)("et_numdoc"))
    ' An invoice is its own invoice reference.
    Assert.Equal(String.Format("C BOTT 12.00 0.20 A{0}, C CASSA 2.00 5.00 A{0}, R CASSA 3.00 5.00 A{0}", nNum), Movimenti(nNum))
    Dim strLog As String = IO.File.ReadAllText(IO.Path.Combine(amb.oApp.RptDir, "LogVuoti.txt"))
    Assert.Contains("INSERT INTO movhhvuo", strLog)
    ' The empties rebuilt when the saved document is shown again are no change: not written again.
    Assert.True(frm.Salva(False, False))
    Assert.Equal(strLog, IO.File.ReadAllText(IO.Path.Combine(amb.oApp.RptDir, "LogVuoti.txt")))
    ' The saved movements are in the balance, and the document shown again takes its own out.
    Assert.Equal(5D, CDec(amb.Valore("SELECT sv_consegnati_sto - sv_resi_sto + sv_consegnati - sv_resi FROM salhhvuo WHERE sv_codart = 'CASSA'")))
    Dim rwC As DataRow = frm.oCleBoll.dttETC.Rows(0)
    Dim nSlot As Integer = Enumerable.Range(1, 60).First(Function(i) CStr(rwC("tm_hhvuoto" & i)) = "CASSA")
    Assert.Equal(6D, CDec(rwC("tm_hhprecvuoto" & nSlot)))
    Assert.Empty(amb.oApp.Messaggi)

    amb.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.tlbCancella.PerformClick()
    Assert.Equal(0L, CLng(amb.Valore("SELECT count(*) FROM movhhvuo")))
    Assert.Equal(6D, CDec(amb.Valore("SELECT sv_consegnati_sto - sv_resi_sto + sv_consegnati - sv_resi FROM salhhvuo WHERE sv_codart = 'CASSA'")))

    ' A new delivery note on the same form: its movements are open, not the invoice's.
    NuovoDocumentoSuVuoti("B")
    Assert.True(frm.Salva(False, False))
    Assert.Equal("C BOTT 12.00 0.20 0, C CASSA 2.00 5.00 0", Movimenti(CInt(frm.oCleBoll.dttET.Rows(0)("et_numdoc"))))
  End Sub

  <Fact>
  Public Sub ConVuotiDifferitiSiAddebitaIlDocumentoPrecedenteESiCollegaAlSalvataggio()
    NuovoDocumentoSuVuoti("B", "2")
    Assert.True(frm.Salva(False, False))
    Dim nPrec As Integer = CInt(frm.oCleBoll.dttET.Rows(0)("et_numdoc"))
    Assert.Equal(0D, CDec(frm.oCleBoll.dttET.Rows(0)("et_bolli")))
    ' An older open movement of last year's document of the same number is not charged.
    amb.Esegui(String.Format("INSERT INTO movhhvuo (codditt, mvv_tipork, mvv_anno, mvv_numdoc, mvv_tipo, mvv_codart, mvv_conto, mvv_datdoc, mvv_quant, mvv_prezzo) VALUES ('PROVA', 'B', {0}, {1}, 'C', 'CASSA', 1001, '{0}-01-01', 5, 5)", Today.Year - 1, nPrec))

    frm = amb.ApriBolla()
    NuovoDocumentoSuVuoti("B", "2")
    Assert.Equal(2 * 5D + 12 * 0.2D, CDec(frm.oCleBoll.dttET.Rows(0)("et_bolli")))
    Assert.True(frm.Salva(False, False))
    Dim nNum As Integer = CInt(frm.oCleBoll.dttET.Rows(0)("et_numdoc"))
    Assert.Equal(String.Format("C BOTT 12.00 0.20 B{0}, C CASSA 2.00 5.00 B{0}", nNum), Movimenti(nPrec))
    Assert.Equal("C BOTT 12.00 0.20 0, C CASSA 2.00 5.00 0", Movimenti(nNum))

    ' Deleting the document opens the previous one's movements again.
    amb.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.tlbCancella.PerformClick()
    Assert.Equal("C BOTT 12.00 0.20 0, C CASSA 2.00 5.00 0", Movimenti(nPrec))
    Assert.Equal("", Movimenti(nNum))
    Assert.Equal({"Cancellare il documento?"}, amb.oApp.Messaggi)
  End Sub
End Class
