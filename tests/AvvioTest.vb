' The programs as the start opens them.
Public Class AvvioTest
  <Fact>
  Public Sub BollaSenzaChiaveMostraIlMessaggioESiChiude()
    ' Each fact builds its own Ambiente, which drops and recreates the test database, so no rows
    ' or recorded messages carry over from another test.
    Dim amb As New Ambiente
    Dim frm As FROVEBOLL = amb.ApriBolla()
    Assert.IsType(Of CLFVEBOLL)(frm.oCleBoll)
    Assert.IsType(Of CLHVEBOLL)(frm.oCleBoll.oCldBoll)
    frm.Show()
    ' Showing the form starts its activation; Attendi returns once the form has disposed itself or
    ' after ten seconds, so the next assertion tells a self-close from a timeout.
    Ambiente.Attendi(Function() frm.IsDisposed)
    Assert.True(frm.IsDisposed)
    Assert.Contains(amb.oApp.Messaggi, Function(m) m.StartsWith("Modulo 15gradi non attivato"))
  End Sub

  <Fact>
  Public Sub ScalettaImpostaLeColonneDelVinoENascondeRegistriEntrando()
    Dim amb As New Ambiente
    Dim frm As FROVESCAL = CType(amb.oMenu.RunChild("BNVESCAL", False), FROVESCAL)
    Assert.Equal("Grado alcol tot.", frm.ec_hhalcoltot.Caption)
    Assert.Equal("Nr. partita MCR", frm.ec_hhparmcr.Caption)
    Assert.True(frm.ec_hhstarimb.Visible)
    frm.Show()
    ' Focus moving into the rows grid is what hides the register columns; the wait polls for up to
    ' five seconds.
    frm.ActiveControl = frm.grRighe
    Ambiente.Attendi(Function() Not frm.ec_hhstarimb.Visible, 5)
    Assert.False(frm.ec_hhstarimb.Visible)
    Assert.False(frm.ec_hhparmcr.Visible)
    frm.Close()
  End Sub
End Class
