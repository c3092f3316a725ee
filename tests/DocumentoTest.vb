' New, save, open, duplicate and delete a document through FROVEBOLL, CLFVEBOLL and
' CLHVEBOLL; the host's column hooks.
Public Class DocumentoTest
  Private ReadOnly amb As New Ambiente
  Private ReadOnly frm As FROVEBOLL

  Public Sub New()
    ' General-data row 1 links DDT type 5 and invoice type 6, so a new note takes type 5 and its
    ' description.
    amb.Esegui("INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_codddtem, tb_codfiem) VALUES ('PROVA', 1, 5, 6);
      INSERT INTO tabhhtd (codditt, tb_codhhtd, tb_deshhtd) VALUES ('PROVA', 5, 'DDT vini'), ('PROVA', 6, 'Fattura vini');
      INSERT INTO anagra (codditt, an_conto, an_descr1, an_indir, an_cap, an_citta, an_stato) VALUES ('PROVA', 1001, 'Enoteca Rossi', 'Via Roma 1', '37100', 'Verona', 'I');
      INSERT INTO tabstat (tb_codstat, tb_desstat, tb_siglacee) VALUES ('I', 'Italia', 'IT');
      INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis) VALUES ('PROVA', 'VINO1', 'Valpolicella 0,75', 'BT');")
    frm = amb.ApriBolla()
  End Sub

  Private Sub NuovaBolla()
    frm.cbTipoDoc.SelectedValue = "B"
    frm.tlbNuovo.PerformClick()
  End Sub

  <Fact>
  Public Sub NuovoDocumentoPrendeIDefaultDelModulo()
    NuovaBolla()
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    Assert.Equal(5, CInt(dr("et_codhhtd")))
    Assert.Equal("DDT vini", dr("xx_codhhtd"))
    ' Transport mode 3 and language "it" are set before any customer is chosen.
    Assert.Equal(3, CInt(dr("xx_hhtrasportomod")))
    Assert.Equal("it", dr("xx_hhtrasportolingua"))
    Assert.Empty(amb.oApp.Messaggi)
  End Sub

  <Fact>
  Public Sub SalvaRiapreDuplicaECancella()
    NuovaBolla()
    frm.edEt_conto.NTSTextDB = "1001"
    ' The plate is bound to an xx_ field of the header; it is stored in the separate testhhdaa
    ' table, as the query below shows.
    frm.cePageEAD.edxx_hhtrasportotarga.NTSTextDB = "AB123CD"
    frm.grvRighe.NTSNuovo("")
    frm.grvRighe.FocusedColumn = frm.ec_codart
    frm.grvRighe.SetFocusedValue("VINO1")
    frm.grvRighe.FocusedColumn = frm.ec_quant
    frm.grvRighe.SetFocusedValue(12)
    ' The second row has an article but no quantity and is still saved, so two movmag rows are
    ' counted.
    frm.grvRighe.NTSNuovo("")
    frm.grvRighe.FocusedColumn = frm.ec_codart
    frm.grvRighe.SetFocusedValue("VINO1")
    Assert.True(frm.Salva(False, False))
    Dim nNum As Integer = CInt(frm.oCleBoll.dttET.Rows(0)("et_numdoc"))
    Assert.Equal(2L, CLng(amb.Valore("SELECT count(*) FROM movmag WHERE mm_tipork = 'B' AND mm_riga IN (1, 2)")))
    Assert.Equal("AB123CD", amb.Valore("SELECT tm_hhtrasportotarga FROM testhhdaa WHERE tm_hhtipork = 'B' AND tm_hhnumdoc = " & nNum))

    ' The client flag, the account and an accise state with no description are set straight in the
    ' database, so reopening shows the client's name and an empty state description.
    amb.Esegui("UPDATE testmag SET tm_hhcommittente = 'S', tm_hhcontocommit = 1001; UPDATE testhhdaa SET tm_hhstatoaccisa = 'XX'")
    Dim frm2 As FROVEBOLL = amb.ApriBolla()
    frm2.cbTipoDoc.SelectedValue = "B"
    frm2.edNumDoc.Text = nNum.ToString
    frm2.tlbApri.PerformClick()
    Assert.Equal("AB123CD", frm2.oCleBoll.dttET.Rows(0)("xx_hhtrasportotarga"))
    Assert.Equal({"Enoteca Rossi", ""}, {"xx_hhcontocommit", "xx_hhdesstatoaccisa"}.Select(Function(c) frm2.oCleBoll.dttET.Rows(0)(c).ToString))
    Assert.Equal("AB123CD", frm2.cePageEAD.edxx_hhtrasportotarga.Text)
    Assert.Equal("DDT vini", frm2.oCleBoll.dttET.Rows(0)("xx_codhhtd"))
    Assert.Equal(2, frm2.oCleBoll.dttEC.Rows.Count)
    Assert.Empty(amb.oApp.Messaggi)
    ' the only change, one row's quantity, is written
    frm2.grvRighe.FocusedRowHandle = 0
    frm2.grvRighe.FocusedColumn = frm2.ec_quant
    ' Only the first row's quantity changes, from 12 to 11.
    frm2.grvRighe.SetFocusedValue(11)
    Assert.True(frm2.Salva(False, False))
    Assert.Equal(11D, CDec(amb.Valore("SELECT mm_quant FROM movmag WHERE mm_riga = 1 AND mm_numdoc = " & nNum)))

    ' The ARC number, the DAA and the telematic flag are set on the open document so that the copy
    ' can be seen to reset them.
    frm2.oCleBoll.dttET.Rows(0)("xx_hhnumeroarc") = "21ITABC0000000000001A"
    frm2.oCleBoll.dttET.Rows(0)("et_hhdaa") = "7/26"
    frm2.oCleBoll.dttEC.Rows(0)("ec_hhfltelematico") = "S"
    frm2.tlbDuplica.PerformClick()
    Assert.True(frm2.oCleBoll.bNew)
    Assert.Equal("", frm2.oCleBoll.dttET.Rows(0)("xx_hhnumeroarc"))
    ' The copy's DAA is a single space, not empty.
    Assert.Equal(" ", frm2.oCleBoll.dttET.Rows(0)("et_hhdaa"))
    Assert.Equal("N", frm2.oCleBoll.dttEC.Rows(0)("ec_hhfltelematico"))
    Assert.True(frm2.Salva(False, False))
    ' Saving the copy adds a second header: the original and the duplicate.
    Assert.Equal(2L, CLng(amb.Valore("SELECT count(*) FROM testmag")))

    ' Related empties and promotion rows use the same key as the first note (current year, series
    ' ' ', number nNum), so deleting the note must remove them too.
    amb.Esegui("INSERT INTO movhhvuo (codditt, mvv_tipork, mvv_anno, mvv_serie, mvv_numdoc, mvv_tipo, mvv_codart, mvv_conto) VALUES ('PROVA', 'B', " & Today.Year & ", ' ', " & nNum & ", 'C', 'CASSA', 1001);
      INSERT INTO movhhpromo (codditt, mpr_conto, mpr_tipork, mpr_anno, mpr_serie, mpr_numdoc, mpr_punti) VALUES ('PROVA', 1001, 'B', " & Today.Year & ", ' ', " & nNum & ", 10)")
    ' frm still holds the first note, so this deletes nNum, answering Yes to its confirmation.
    frm.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.tlbCancella.PerformClick()
    For Each strTab As String In {"testmag WHERE tm_numdoc", "testhhdaa WHERE tm_hhnumdoc", "movhhvuo WHERE mvv_numdoc", "movhhpromo WHERE mpr_numdoc"}
      Assert.Equal(0L, CLng(amb.Valore("SELECT count(*) FROM " & strTab & " = " & nNum)))
    Next
    ' The duplicate's testhhdaa row is left in place.
    Assert.Equal(1L, CLng(amb.Valore("SELECT count(*) FROM testhhdaa")))
  End Sub

  <Fact>
  Public Sub UnValoreRifiutatoDalControlloNonEntra()
    NuovaBolla()
    ' Account 999 is not in anagra, so the control refuses it: both the row and the field stay 0,
    ' and one message is recorded.
    frm.edEt_conto.NTSTextDB = "999"
    Assert.Equal(0, CInt(frm.oCleBoll.dttET.Rows(0)("et_conto")))
    Assert.Equal("0", frm.edEt_conto.Text)
    Assert.Single(amb.oApp.Messaggi)
  End Sub
End Class
