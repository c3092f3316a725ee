' J5, J6, J7: the header typed in FROVEBOLL: customer and destination give the e-AD data, the
' module's checks accept or refuse codes, the committente flag and the pages follow the document.
Public Class TestataTest
  Private ReadOnly amb As New Ambiente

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

  Private Function NuovaBolla(ByVal strTipo As String) As FROVEBOLL
    Dim frm As FROVEBOLL = amb.ApriBolla()
    frm.cbTipoDoc.SelectedValue = strTipo
    frm.tlbNuovo.PerformClick()
    Return frm
  End Function

  Private Shared ReadOnly vCampiEAD() As String = {"xx_hhtipodestinazione", "xx_hhtipomessaggio", "xx_hhcertificatoesenzione", "xx_hhufficiodestinazione",
    "xx_hhstatoaccisa", "xx_hhdesstatoaccisa", "xx_hhaccisa", "xx_hhdestdenominazione", "xx_hhdestindirizzo", "xx_hhdestcap", "xx_hhdestcitta",
    "xx_hhdeststato", "xx_hhdestlingua", "xx_hhaccisa2", "xx_hhluogodestdenominazione", "xx_hhluogodestcitta", "xx_hhluogodeststato", "xx_hhluogodestlingua"}

  Private Shared Function DatiEAD(ByVal dr As DataRow) As String
    Return String.Join("|", vCampiEAD.Select(Function(c) CLN__STD.NTSCStr(dr(c))))
  End Function

  <Fact>
  Public Sub ClienteEDestinazioneRiportanoIDatiEAD()
    Dim frm As FROVEBOLL = NuovaBolla("B")
    Dim dr As DataRow = frm.oCleBoll.dttET.Rows(0)
    frm.edEt_conto.NTSTextDB = "1001"
    Assert.Equal("1|2|ESENZ-7|DE000123|D|Germania|DE00000000002|Deposito fiscale Huber|Lagerweg 5|80999|Muenchen|D|de|DE00000000001|Weinhaus Huber|Muenchen|D|de", DatiEAD(dr))
    Assert.Equal("Deposito fiscale Huber", frm.cePageEAD.edDestinatarioDenominazione.Text)

    ' The destination is the place of delivery; the destinee stays the customer's EAD destination.
    frm.edEt_coddest.NTSTextDB = "3"
    Dim strDaDestinazione As String = DatiEAD(dr)
    Assert.Equal("1|2|ESENZ-7|DE000123|D|Germania|DE00000000002|Deposito fiscale Huber|Lagerweg 5|80999|Muenchen|D|de|FR00000000003|Negozio Huber|Strasbourg|F|de", strDaDestinazione)

    ' "Reread customer": nothing on a no, the same data as choosing the destination on a yes.
    dr("xx_hhdestdenominazione") = ""
    frm.cePageEAD.cmdEADRileggiCliente.PerformClick()
    Assert.Equal("", dr("xx_hhdestdenominazione"))
    amb.oApp.RisposteTest.Enqueue(DialogResult.Yes)
    frm.cePageEAD.cmdEADRileggiCliente.PerformClick()
    Assert.Equal(strDaDestinazione, DatiEAD(dr))

    ' Once the ARC number is there, neither the customer nor the destination changes the data.
    dr("xx_hhnumeroarc") = "21ITABC0000000000001A"
    frm.edEt_coddest.NTSTextDB = "2"
    frm.edEt_conto.NTSTextDB = "1002"
    Assert.Equal(1002, CInt(dr("et_conto")))
    Assert.Equal(strDaDestinazione, DatiEAD(dr))
    Assert.Equal(2, amb.oApp.Messaggi.Count)
  End Sub
End Class
