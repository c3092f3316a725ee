' Stand-in for the host ERP's row commands of its sales-document form (FRMVEBOLL): delete the
' current row, import an order or another document's rows picked in a zoom (the entity's
' ImportaOrdine, ImportaDocumento). Written from the calls in src/.

Partial Public Class FRMVEBOLL
  Public WithEvents tlbCancellaRiga As NTSBarButtonItem
  Public WithEvents tlbImportaOrdini As NTSBarButtonItem
  Public WithEvents tlbImportaDocumento As NTSBarButtonItem

  Private Sub InitializeComponentRighe()
    tlbCancellaRiga = Bottone("tlbCancellaRiga", "Cancella riga", Keys.F8)
    tlbMnuRecord.ItemLinks.Add(tlbCancellaRiga)
    tlbImportaOrdini = Bottone("tlbImportaOrdini", "Importa ordine")
    tlbImportaDocumento = Bottone("tlbImportaDocumento", "Importa righe nota prelievo")
    For Each b As DevExpress.XtraBars.BarItem In New DevExpress.XtraBars.BarItem() {tlbImportaOrdini, tlbImportaDocumento}
      tlbMain.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(b))
    Next
  End Sub

  ''' <summary>Deletes the current row when the entity allows it, then tells the entity (RecordSalva with the deleted row).</summary>
  Public Overridable Sub tlbCancellaRiga_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancellaRiga.ItemClick
    Dim dtrVirtual As DataRow = Nothing
    If oCleBoll.dttEC Is Nothing OrElse Not oCleBoll.CorpoTestPreCancella(dcBollRighe.Position) Then Return
    If grvRighe.NTSDeleteRigaCorrente(dcBollRighe, True, dtrVirtual) Then oCleBoll.RecordSalva(dcBollRighe.Position, True, dtrVirtual)
  End Sub

  ''' <summary>
  ''' The zoom lists the documents of type strTipo of the account in the open document's year; the
  ''' one picked is imported (same series) by importa.
  ''' </summary>
  Private Sub ImportaDaZoom(ByVal strZoom As String, ByVal strTipo As String, ByVal importa As Func(Of String, Integer, String, Integer, Boolean))
    If oCleBoll.dttET Is Nothing Then Return
    Dim drT As DataRow = oCleBoll.dttET.Rows(0)
    Dim keyPar As New CLE__CLDP With {.strTipo = strTipo, .nAnno = CLN__STD.NTSCInt(drT("et_anno")), .lContoCF = CLN__STD.NTSCInt(drT("et_conto"))}
    NTSZOOM.strIn = ""
    NTSZOOM.ZoomStrIn(strZoom, DittaCorrente, keyPar)
    If NTSZOOM.strIn = "" Then Return
    If Not importa(strTipo, keyPar.nAnno, CLN__STD.NTSCStr(drT("et_serie")), CLN__STD.NTSCInt(NTSZOOM.strIn)) Then oApp.MsgBoxErr("Importazione non eseguita.")
  End Sub

  ''' <summary>Imports a customer order (type R) of the document's account.</summary>
  Public Overridable Sub tlbImportaOrdini_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImportaOrdini.ItemClick
    ImportaDaZoom("ZOOMTESTORD", "R", AddressOf oCleBoll.ImportaOrdine)
  End Sub

  ''' <summary>Imports the rows of a picking note (type W) of the document's account.</summary>
  Public Overridable Sub tlbImportaDocumento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImportaDocumento.ItemClick
    ImportaDaZoom("ZOOMTESTMAG", "W", AddressOf oCleBoll.ImportaDocumento)
  End Sub
End Class
