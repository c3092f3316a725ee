' The dialogs FROVEBOLL opens from its toolbar (frequent items, must concentrate,
' reclassification, sparkling-wine declaration) and after a save (promotion points).
Imports System.IO

Public Class DialoghiTest
  Private ReadOnly amb As New Ambiente
  Private ReadOnly frm As FROVEBOLL

  Public Sub New()
    ' The two PDB_MostoConcentrato settings give the causals 10 and 20 that the must-concentrate
    ' dialog shows prefilled, with their descriptions taken from tabcaum.
    amb.Esegui("INSERT INTO anagra (codditt, an_conto, an_descr1) VALUES ('PROVA', 1001, 'Enoteca Rossi');
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis) VALUES ('PROVA', 'MF', 'Mosto fermo', 'LT'), ('PROVA', 'MC', 'Mosto concentrato', 'LT'),
        ('PROVA', 'VB', 'Vino base', 'LT'), ('PROVA', 'SP', 'Spumante', 'LT'), ('PROVA', 'VINO1', 'Valpolicella', 'BT'), ('PROVA', 'VINO2', 'Soave', 'BT'), ('PROVA', 'VINO3', 'Bardolino', 'BT');
      INSERT INTO tabcaum (codditt, tb_codcaum, tb_descaum, tb_scacli) VALUES ('PROVA', 10, 'Carico', 0), ('PROVA', 20, 'Scarico', 1);
      INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_MostoConcentratoCC', '10'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_MostoConcentratoCS', '20');")
    ' Each fact gets one FROVEBOLL, built as the menu builds it, on a database with these
    ' articles, causals and settings already present.
    frm = amb.ApriBolla()
  End Sub

  Private Sub NuovaBolla()
    ' Every document here is a delivery note of type "B" for customer 1001, which the dialogs read
    ' from the header.
    frm.cbTipoDoc.SelectedValue = "B"
    frm.tlbNuovo.PerformClick()
    frm.edEt_conto.NTSTextDB = "1001"
  End Sub

  ''' <summary>
  ''' Presses strBottone (of FROVEBOLL's record menu, or its save) and, once the modal dialog T it
  ''' opens is shown, runs azione in it; the dialog is then closed if still open.
  ''' </summary>
  Private Sub NelDialogo(Of T As Form)(ByVal strBottone As String, ByVal azione As Action(Of T))
    ' Buttons are looked up by name, so a renamed toolbar item fails here with no matching element
    ' instead of opening the wrong dialog.
    Dim btn As DevExpress.XtraBars.BarItem = frm.tlbMnuRecord.ItemLinks.Concat({frm.tlbSalva}).First(Function(b) b.Name = strBottone)
    Dim exErr As Exception = Nothing, bAperto As Boolean = False
    ' A Windows Forms timer ticks on the UI thread, and it keeps ticking inside the modal loop
    ' that PerformClick enters, which is the only way the action can reach the dialog before the
    ' click returns.
    Using tmr As New Timer With {.Interval = 50}
      AddHandler tmr.Tick, Sub()
                             Dim dlg As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                             ' Ticks before the dialog exists or becomes visible do nothing, so
                             ' the action never runs on a half-built form.
                             If dlg Is Nothing OrElse Not dlg.Visible Then Return
                             ' Stopping first keeps a later tick from running the action a second
                             ' time while it is still in progress.
                             tmr.Stop()
                             bAperto = True
                             Try
                               ' An assertion failing inside the modal loop is caught and kept
                               ' instead of being thrown through the dialog's message pump.
                               azione(dlg)
                             Catch ex As Exception
                               exErr = ex
                             End Try
                             ' The action may already have closed the dialog, for example through
                             ' its own save or exit button; otherwise it is closed here so that
                             ' PerformClick can return.
                             If Not dlg.IsDisposed AndAlso dlg.Visible Then dlg.Close()
                           End Sub
      tmr.Start()
      btn.PerformClick()
    End Using
    ' The kept failure is thrown only after the click has returned, wrapped so the original
    ' assertion stays as the inner exception.
    If exErr IsNot Nothing Then Throw New Exception("Nel dialogo", exErr)
    ' This catches a button that returned without ever showing a dialog of type T.
    Assert.True(bAperto, strBottone & ": il dialogo non si è aperto")
  End Sub

  Private Shared Function Valori(ByVal dr As DataRow, ParamArray vColonne() As String) As String
    ' Strings are kept as they are and other values are formatted as decimals with at most two
    ' places, so 316.0 gives "316" and 12.5 gives "12.5"; the values are joined with "|".
    Return String.Join("|", vColonne.Select(Function(c) If(TypeOf dr(c) Is String, dr(c).ToString, CDec(dr(c)).ToString("0.##"))))
  End Function

  <Fact>
  Public Sub FrequentiDiventanoRighe()
    ' The destination filter is stored as -1, meaning on, and two documents per article are asked
    ' for.
    amb.Esegui("INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest) VALUES ('PROVA', 1001, 2, 'Sede di Verona');
      INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'RECENT', 'PDB_FiltroFrequentiDestinazione', '-1'), ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_DocumentiSelezioneFrequenti', '2')")
    ' Four notes: VINO1 10 and 20 days ago to destination 2, VINO2 15 days ago with no
    ' destination, and VINO3 100 days ago to destination 2.
    For Each v In {(101, -10, 2, "VINO1", 6), (102, -20, 2, "VINO1", 3), (103, -15, 0, "VINO2", 12), (104, -100, 2, "VINO3", 1)}
      amb.Esegui(String.Format("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_numdoc, tm_datdoc, tm_conto, tm_coddest) VALUES ('PROVA', 'B', 2000, {0}, '{1:yyyy-MM-dd}', 1001, {2});
        INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_causale) VALUES ('PROVA', 'B', 2000, {0}, 1, '{3}', {4}, 20);
        INSERT INTO keymag (codditt, km_tipork, km_anno, km_numdoc, km_riga, km_codart, km_conto, km_causale, km_aammgg) VALUES ('PROVA', 'B', 2000, {0}, 1, '{3}', 1001, 20, '{1:yyyy-MM-dd}')", v.Item1, Today.AddDays(v.Item2), v.Item3, v.Item4, v.Item5))
    Next
    ' A second VINO1 row on note 102, so one document contributes two rows: 3 and 4.
    amb.Esegui(String.Format("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_causale) VALUES ('PROVA', 'B', 2000, 102, 2, 'VINO1', 4, 20);
      INSERT INTO keymag (codditt, km_tipork, km_anno, km_numdoc, km_riga, km_codart, km_conto, km_causale, km_aammgg) VALUES ('PROVA', 'B', 2000, 102, 2, 'VINO1', 1001, 20, '{0:yyyy-MM-dd}')", Today.AddDays(-20)))
    NuovaBolla()
    ' Destination 2 makes the dialog filter by destination, which leaves VINO2 out because its
    ' note has destination 0.
    frm.edEt_coddest.NTSTextDB = "2"
    NelDialogo(Of FRMHHFREQ)("tlbFrequenti",
      Sub(dlg)
        Dim dtt As DataTable = dlg.ds.Tables("FREQUENTI")
        ' The checkbox starts checked because the stored filter setting is -1.
        Dim ck As NTSCheckBox = CType(dlg.Controls.Find("ckDestinazione", True).Single, NTSCheckBox)
        Assert.True(ck.Checked)
        Assert.Equal({"Enoteca Rossi", "Destinazione: Sede di Verona"}, {"lbCliente", "lbDestinazione"}.Select(Function(n) dlg.Controls.Find(n, True).Single.Text))
        ' the last two documents of each article, within 60 days, with all their rows
        Assert.Equal({"VINO1|3", "VINO1|4", "VINO1|6"}, dtt.Rows.Cast(Of DataRow).Select(Function(r) Valori(r, "fr_codart", "fr_quant")).OrderBy(Function(s) s))
        ' Clearing the filter reloads the table, so dtt must be read again.
        ck.Checked = False
        dtt = dlg.ds.Tables("FREQUENTI")
        ' With no filter the four rows are VINO1's 6, 3 and 4 and VINO2's 12; the first row is
        ' VINO1|6 and the last is VINO2|12.
        Assert.Equal({"VINO1|6", "VINO2|12"}, {0, 3}.Select(Function(i) Valori(dtt.Rows(i), "fr_codart", "fr_quant")))
        Assert.Equal(4, dtt.Rows.Count)
        ' A quantity of 24 is entered on the focused first row (VINO1), then a number of packages
        ' of 2 on the fourth (VINO2); the two rows left untouched must not become document rows.
        dlg.grvFreq.FocusedColumn = dlg.fr_qtaric
        dlg.grvFreq.SetFocusedValue(24)
        dlg.grvFreq.FocusedRowHandle = 3
        dlg.grvFreq.FocusedColumn = dlg.fr_qtariccolli
        dlg.grvFreq.SetFocusedValue(2)
        dlg.tlbEsci.PerformClick()
      End Sub)
    ' Only the two rows given a value became rows: quantity 24 with no packages, and no quantity
    ' with 2 packages.
    Assert.Equal({"VINO1|24|0", "VINO2|0|2"}, frm.oCleBoll.dttEC.Rows.Cast(Of DataRow).Select(Function(r) Valori(r, "ec_codart", "ec_quant", "ec_colli")))
    ' Leaving the dialog with the box cleared stores the filter as "0" in place of -1.
    Assert.Equal("0", amb.Valore("SELECT se_valore FROM settings WHERE se_nome = 'PDB_FiltroFrequentiDestinazione'"))
    Assert.Empty(amb.oApp.Messaggi)

    ' the module's default, one document per article: no row of the older document of VINO1
    amb.Esegui("DELETE FROM settings WHERE se_nome = 'PDB_DocumentiSelezioneFrequenti'")
    ' This answers the delete confirmation that tlbCancella asks, so the note is discarded before
    ' a new one is started.
    amb.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.tlbCancella.PerformClick()
    NuovaBolla()
    NelDialogo(Of FRMHHFREQ)("tlbFrequenti",
      Sub(dlg) Assert.Equal({"VINO1|6", "VINO2|12"}, dlg.ds.Tables("FREQUENTI").Rows.Cast(Of DataRow).Select(Function(r) Valori(r, "fr_codart", "fr_quant")).OrderBy(Function(s) s)))
  End Sub

  <Fact>
  Public Sub MostoConcentratoAggiungeScaricoECarico()
    NuovaBolla()
    NelDialogo(Of FRMHHMOCO)("tlbMostoConcentrato",
      Sub(dlg)
        ' The final "95" is the production percentage the dialog fills in by itself.
        Assert.Equal({"10", "Carico", "20", "Scarico", "95"}, {dlg.edCausaleCarico.Text, dlg.xxCausaleCarico.Text, dlg.edCausaleScarico.Text, dlg.xxCausaleScarico.Text, dlg.edPercentualeProduzione.Text})
        ' The code is typed in lower case; the row written at the end has "MF", so the control
        ' accepts it in any case.
        dlg.edMostoFermo.NTSTextDB = "mf"
        dlg.edMostoConcentrato.NTSTextDB = "MC"
        dlg.edMassaVolMC.NTSTextDB = "2"
        dlg.edQtaProdotta.NTSTextDB = "100"
        dlg.edZucceheriConcentrato.NTSTextDB = "60"
        dlg.edZucceheriMostoFermo.NTSTextDB = "20"
        ' the still must's density is still 0
        dlg.tlbSalva.PerformClick()
        Assert.True(dlg.Visible)
        dlg.edMassaVolMF.NTSTextDB = "1"
        dlg.tlbSalva.PerformClick()
        Assert.False(dlg.Visible)
      End Sub)
    ' The first save is refused with the fill-in message; the second asks to confirm before
    ' writing the rows.
    Assert.Equal({"Compilare tutti i campi prima di procedere.", "Procedere con la scrittura dei movimenti?"}, amb.oApp.Messaggi)
    ' 100 x 60 / 20 = 300 of concentrate needed, at 95% of production: 316 of still must
    Assert.Equal({"MF|316|20|1", "MC|100|10|2"}, frm.oCleBoll.dttEC.Rows.Cast(Of DataRow).Select(Function(r) Valori(r, "ec_codart", "ec_quant", "ec_causale", "ec_hhmassavol")))
  End Sub

  <Fact>
  Public Sub RiclassificazioneConfermataScriveIMovimenti()
    ' TPBF type 40 has its tank flag set to 'S', which is the condition the first save is checked
    ' against.
    amb.Esegui("INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_riga, tbf_descr, tbf_vasca) VALUES ('PROVA', 40, 1, 'Con vasca', 'S')")
    NuovaBolla()
    frm.edEt_tipobf.NTSTextDB = "40"
    NelDialogo(Of FRMHHRICA)("tlbRiclassificazione",
      Sub(dlg)
        For Each v In {(dlg.edCodVinoPrincipale, "mf"), (dlg.edLottoVinoPrincipale, "7"), (dlg.edQtaVinoPrincipale, "100"), (dlg.edCodVinoSecondario, "VB"), (dlg.edLottoVinoSecondario, "8"),
                       (dlg.edQtaVinoSecondario, "20"), (dlg.edCodVinoOttenuto, "MC"), (dlg.edLottoVinoOttenuto, "9"), (dlg.edQtaVinoOttenuto, "120")}
          v.Item1.NTSTextDB = v.Item2
        Next
        ' The document's TPBF setting asks a tank, which the dialog has not: the row is refused.
        dlg.tlbSalva.PerformClick()
        Assert.True(dlg.Visible)
        Assert.Empty(frm.oCleBoll.dttEC.Rows)
        ' Setting the header's type back to 0 drops the tank requirement without closing the
        ' dialog.
        frm.edEt_tipobf.NTSTextDB = "0"
        dlg.tlbSalva.PerformClick()
        Assert.False(dlg.Visible)
        Assert.Equal("Mosto fermo", dlg.xxCodVinoPrincipale.Text)
      End Sub)
    Dim strProcedere As String = "Procedere con la scrittura dei movimenti?"
    ' The confirmation is asked before the tank check, so the refused save still records it, ahead
    ' of the tank message.
    Assert.Equal({strProcedere, "Il registro telematico richiede l'indicazione della vasca.", strProcedere}, amb.oApp.Messaggi)
    ' The main and secondary wines are unloaded with causal 20 and the obtained wine is loaded
    ' with causal 10, each with its lot: 7, 8 and 9.
    Assert.Equal({"MF|100|20|7", "VB|20|20|8", "MC|120|10|9"}, frm.oCleBoll.dttEC.Rows.Cast(Of DataRow).Select(Function(r) Valori(r, "ec_codart", "ec_quant", "ec_causale", "xxo_lottox")))
    Assert.True(frm.Salva(False, False))
    ' Saving the note writes the three movements unchanged, in row order.
    Assert.Equal("MF|20|100 VB|20|20 MC|10|120", amb.Valore("SELECT string_agg(mm_codart || '|' || mm_causale || '|' || mm_quant::int, ' ' ORDER BY mm_riga) FROM movmag"))
  End Sub

  <Fact>
  Public Sub DichiarazioneSpumantizzazioneSalvaEStampa()
    ' Tank 5 holds the base wine; tank 6, with capacity 300, is the syrup tank whose capacity
    ' reaches the print.
    amb.Esegui("INSERT INTO tabhhva (codditt, tb_codhhva, tb_deshhva, tb_capacita) VALUES ('PROVA', 5, 'Vasca 5', 5000), ('PROVA', 6, 'Sciroppo', 300);
      INSERT INTO lotti (codditt, lo_codart, lo_lotto) VALUES ('PROVA', 'VB', 'L1')")
    NuovaBolla()
    NelDialogo(Of FRMHHSPUM)("tlbDichiarazioneSpum",
      Sub(dlg)
        dlg.edCausaleScarico.NTSTextDB = "20"
        dlg.edCausaleCarico.NTSTextDB = "10"
        dlg.edCodVinoPrincipale.NTSTextDB = "VB"
        dlg.edVascaVinoPrincipale.NTSTextDB = "5"
        dlg.edQtaVinoPrincipale.NTSTextDB = "1000"
        ' The zoom opens on the control that has focus, so the lot field is focused first;
        ' NTSZOOM.SceltaTest supplies "L1" as the choice.
        dlg.ActiveControl = dlg.edLottoVinoPrincipale
        NTSZOOM.SceltaTest.Enqueue("L1")
        dlg.tlbZoom.PerformClick()
        ' Adding the product writes the base-wine row into the note at once, before the dialog is
        ' saved.
        dlg.cmdAggiungiProdotto.PerformClick()
        Assert.Equal("L1", frm.oCleBoll.dttEC.Rows(0)("xxo_lottox"))
        dlg.edGradoTotale.NTSTextDB = "11"
        dlg.edGrammiHL.NTSTextDB = "24"
        ' 1000 litres at 11 degrees, 24 g/Hl of sucrose: 1000 + 24 x 0.6 = 1014 litres at 12.5
        Assert.Equal({11000D, 24D, 1014D, 12.5D}, {dlg.edMontegradiTotale, dlg.edSaccarosioTotale, dlg.edQtaVinoOttenuto, dlg.edGradoVinoOttenuto}.Select(Function(ed) CLN__STD.NTSCDec(ed.Text)))
        dlg.edCodVinoOttenuto.NTSTextDB = "SP"
        dlg.edVascaSciroppo.NTSTextDB = "6"
        dlg.edNumDichiarazione.NTSTextDB = "7"
        dlg.tlbSalva.PerformClick()
      End Sub)
    Assert.Equal({"Procedere con la scrittura dei movimenti?"}, amb.oApp.Messaggi)
    Dim nNum As Integer = CInt(frm.oCleBoll.dttET.Rows(0)("et_numdoc"))
    ' Base wine is unloaded with causal 20 from tank 5 (1000); the sparkling wine is loaded with
    ' causal 10 and no tank (1014).
    Assert.Equal("VB|20|5|1000 SP|10|0|1014", amb.Valore("SELECT string_agg(mm_codart || '|' || mm_causale || '|' || mm_hhvasca || '|' || mm_quant::int, ' ' ORDER BY mm_riga) FROM movmag WHERE mm_numdoc = " & nNum))
    ' tm_numpar takes the declaration number 7, and the reference is a fixed text for the method.
    Assert.Equal("7 CLASSICO CON FERMENTAZIONE IN BOTTIGLIA", amb.Valore("SELECT tm_numpar || ' ' || tm_riferim FROM testmag WHERE tm_numdoc = " & nNum))
    ' The print is written as a text file in RptDir; Single requires exactly one BS15SPUM_ file.
    Dim strStampa As String = File.ReadAllText(Directory.GetFiles(amb.oApp.RptDir, "BS15SPUM_*.txt").Single)
    ' These are regular expressions: "\}" matches a literal brace, and "[.,]" accepts either
    ' decimal separator, depending on the culture; the 300 is tank 6's capacity.
    For Each strAtteso As String In {"mm_numdoc\} = " & nNum & " AND", "mm_causale\} = 20 AND", "VINOOTTENUTO = 'Spumante'", "LITRIOTTENUTI = '1014[.,]000'", "NUMVASCASCIROPPO = '6'", "LITRIVASCASCIROPPO = '300[.,]0+'"}
      Assert.Matches(strAtteso, strStampa)
    Next
  End Sub

  <Fact>
  Public Sub PuntiPromozioneDopoIlSalvataggio()
    ' The promotion flag on the customer and the PDB_PromozionePunti setting make the save open
    ' the points dialog; the anaext value 100 of company PROVA is the target.
    amb.Esegui("UPDATE anagra SET an_hhflpromo = 'S';
      INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore) VALUES ('PROVA', 'BSVEBOLL', 'Opzioni', 'PDB_PromozionePunti', '-1');
      INSERT INTO anaext (codditt, ax_conto, ax_num1) VALUES ('PROVA', 1001, 100), ('ALTRA', 1001, 500);
      INSERT INTO movhhpromo (codditt, mpr_conto, mpr_tipork, mpr_anno, mpr_numdoc, mpr_punti, mpr_flag) VALUES ('PROVA', 1001, 'B', 2000, 1, 40, 'N'), ('PROVA', 1001, 'B', 2000, 2, 50, 'N'), ('PROVA', 1001, 'B', 1999, 9, 70, 'S'), ('ALTRA', 1001, 'B', 2000, 8, 5, 'N')")
    NuovaBolla()
    NelDialogo(Of FRMHHPROM)("tlbSalva",
      Sub(dlg)
        ' 90 = 40 + 50, the open ('N') rows of PROVA; the closed 70 and the other company's 5 are
        ' not counted.
        Assert.Equal({"90", "100"}, {dlg.edPunti.Text, dlg.edTarget.Text})
        dlg.ActiveControl = dlg.grPromo
        dlg.grvPromo.FocusedColumn = dlg.mpr_punti
        dlg.grvPromo.SetFocusedValue(45)
        ' Restore discards the unsaved edit to 45, bringing back the stored 40.
        dlg.tlbRipristina.PerformClick()
        Assert.Equal(40, CInt(dlg.ds.Tables("MOVHHPROMO").Rows(0)("mpr_punti")))
        ' A new row for note 3 with 30 points.
        dlg.grvPromo.NTSNuovo("")
        For Each v In {(dlg.mpr_tipork, CObj("B")), (dlg.mpr_anno, CObj(2000)), (dlg.mpr_numdoc, CObj(3)), (dlg.mpr_punti, CObj(30))}
          dlg.grvPromo.FocusedColumn = v.Item1
          dlg.grvPromo.SetFocusedValue(v.Item2)
        Next
        ' Moving focus off the new row commits it, and the total becomes 40 + 50 + 30 = 120.
        dlg.grvPromo.FocusedRowHandle = 0
        Assert.Equal("120", dlg.edPunti.Text)
      End Sub)
    ' 120 reaches the target of 100, which gives this single warning.
    Assert.Equal({"ATTENZIONE:" & vbCrLf & "Raggiunti i punti necessari per chiudere la promozione."}, amb.oApp.Messaggi)
    ' the rows of another company, and those already closed, are kept as they are
    Assert.Equal("PROVA40 PROVA50 PROVA30 ALTRA5 PROVA70", amb.Valore("SELECT string_agg(codditt || mpr_punti, ' ' ORDER BY mpr_numdoc) FROM movhhpromo WHERE mpr_conto = 1001"))
  End Sub

  <Fact>
  Public Sub DialoghiRifiutanoCodiciSconosciutiECampiMancanti()
    NuovaBolla()
    NelDialogo(Of FRMHHMOCO)("tlbMostoConcentrato",
      Sub(dlg)
        ' An unknown article and an unknown causal are each refused with a message, and the
        ' controls fall back to empty and "0".
        dlg.edMostoFermo.NTSTextDB = "XX"
        dlg.edCausaleCarico.NTSTextDB = "99"
        Assert.Equal({"", "0"}, {dlg.edMostoFermo.Text, dlg.edCausaleCarico.Text})
        dlg.tlbSalva.PerformClick()
        Assert.True(dlg.Visible)
      End Sub)
    NelDialogo(Of FRMHHRICA)("tlbRiclassificazione",
      Sub(dlg)
        dlg.tlbSalva.PerformClick()
        Assert.True(dlg.Visible)
      End Sub)
    amb.Esegui("INSERT INTO tabhhtpbf (codditt, tbf_codtpbf, tbf_riga, tbf_descr, tbf_vasca) VALUES ('PROVA', 40, 1, 'Con vasca', 'S')")
    frm.edEt_tipobf.NTSTextDB = "40"
    NelDialogo(Of FRMHHSPUM)("tlbDichiarazioneSpum",
      Sub(dlg)
        ' Tank 99 does not exist in tabhhva, so the value falls back to 0.
        dlg.edVascaVinoPrincipale.NTSTextDB = "99"
        Assert.Equal("0", dlg.edVascaVinoPrincipale.Text)
        dlg.tlbSalva.PerformClick()
        Assert.True(dlg.Visible)
        ' a base wine without the tank that the document's TPBF setting asks is not added, nor counted
        dlg.edCodVinoPrincipale.NTSTextDB = "VB"
        dlg.edQtaVinoPrincipale.NTSTextDB = "1000"
        dlg.cmdAggiungiProdotto.PerformClick()
        Assert.Empty(frm.oCleBoll.dttEC.Rows)
        Assert.Equal(0D, CLN__STD.NTSCDec(dlg.edLitriTotale.Text))
      End Sub)
    Dim strCompila As String = "Compilare tutti i campi prima di procedere."
    ' In order: the article and causal refusals, the fill-in message of each of the first two
    ' dialogs' saves, the tank refusal, the spumante save, and the product refused for lack of a
    ' tank.
    Assert.Equal({"Codice articolo non corretto", "Codice causale magazzino non corretto", strCompila, strCompila, "Codice vasca non corretto", strCompila, "Il registro telematico richiede l'indicazione della vasca."}, amb.oApp.Messaggi)
    Assert.Empty(frm.oCleBoll.dttEC.Rows)
  End Sub
End Class
