' Stand-in for the host ERP's sales-document form (FRMVEBOLL, program BNVEBOLL) and its form
' BNVESCAL (FRMVESCAL): header fields bound to TESTA, the rows grid bound to CORPO, the pages, the
' toolbar and the document commands (new, open, save, delete, duplicate, zoom). Written from the
' calls in src/.

Public Class FRMVEBOLL
  Inherits FRM__CHIL

  Public oCleBoll As CLEVEBOLL
  Public oCallParams As CLE__CLDP
  Public dcBoll As New BindingSource
  Public dcBollRighe As New BindingSource
  Public bInLoadDoc As Boolean
  Private bPrimaAttivazione As Boolean = True

  Public WithEvents NtsBarManager1 As NTSBarManager
  Public WithEvents tlbMain As NTSBar
  Public WithEvents tlbNuovo As NTSBarButtonItem
  Public WithEvents tlbApri As NTSBarButtonItem
  Public WithEvents tlbSalva As NTSBarButtonItem
  Public WithEvents tlbCancella As NTSBarButtonItem
  Public WithEvents tlbDuplica As NTSBarButtonItem
  Public WithEvents tlbZoom As NTSBarButtonItem
  Public WithEvents tlbRiordinarighe As NTSBarButtonItem
  Public WithEvents tlbEsci As NTSBarButtonItem
  Public WithEvents tlbMnuRecord As NTSBarSubItem

  Public WithEvents pnTop As NTSPanel
  Public WithEvents cbTipoDoc As NTSComboBox
  Public WithEvents edAnno As NTSTextBoxNum
  Public WithEvents edSerie As NTSTextBoxStr
  Public WithEvents edNumDoc As NTSTextBoxNum
  Public WithEvents tsBoll As NTSTabControl
  Public WithEvents TabPage1 As NTSTabPage
  Public WithEvents TabPage2 As NTSTabPage
  Public WithEvents flBoll As NTSFlowLayoutPanel
  Public WithEvents fmTestata As NTSGroupBox
  Public WithEvents edEt_conto As NTSTextBoxNum
  Public WithEvents edEt_coddest As NTSTextBoxNum
  Public WithEvents edEt_datdoc As NTSTextBoxData
  Public WithEvents edEt_magaz As NTSTextBoxNum
  Public WithEvents edEt_listino As NTSTextBoxNum
  Public WithEvents edEt_tipobf As NTSTextBoxNum
  Public WithEvents edEt_causale As NTSTextBoxNum
  Public WithEvents edEt_vettor As NTSTextBoxNum
  Public WithEvents edEt_datpar As NTSTextBoxData
  Public WithEvents edEt_bolli As NTSTextBoxNum
  Public WithEvents edEt_peso As NTSTextBoxNum
  Public WithEvents edEt_totmerce As NTSTextBoxNum
  Public WithEvents grRighe As NTSGrid
  Public WithEvents grvRighe As NTSGridView
  Public WithEvents pnWingBottom As NTSPanel
  Public WithEvents ec_riga As NTSGridColumn
  Public WithEvents ec_codart As NTSGridColumn
  Public WithEvents ec_descr As NTSGridColumn
  Public WithEvents ec_causale As NTSGridColumn
  Public WithEvents ec_matric As NTSGridColumn
  Public WithEvents xxo_lottox As NTSGridColumn
  Public WithEvents ec_fase As NTSGridColumn
  Public WithEvents ec_colli As NTSGridColumn
  Public WithEvents ec_quant As NTSGridColumn
  Public WithEvents ec_prezzo As NTSGridColumn
  Public WithEvents ec_valore As NTSGridColumn

  Public Sub New()
    AddHandler Load, Sub(s, e) FRMVEBOLL_Load(s, e)
    AddHandler Activated, AddressOf PrimaAttivazione
    ' Without a window manager (Xvfb) a shown form is never activated: it counts as active once shown.
    AddHandler Shown, Sub(s, e) BeginInvoke(New Action(Sub() PrimaAttivazione(Me, EventArgs.Empty)))
  End Sub

  Private Sub PrimaAttivazione(ByVal sender As Object, ByVal e As EventArgs)
    If Not bPrimaAttivazione OrElse IsDisposed Then Return
    bPrimaAttivazione = False
    FRMVEBOLL_ActivatedFirst(sender, e)
  End Sub

  ''' <summary>Prepares the program as the menu opens it: controls, entity and data class.</summary>
  Public Function Init(ByVal menu As CLE__MENU, ByVal param As CLE__CLDP, Optional ByVal strDitta As String = "") As Boolean
    oMenu = menu
    oApp = menu.App
    oCallParams = param
    DittaCorrente = If(strDitta <> "", strDitta, oApp.Ditta)
    InitializeComponent()
    InitEntity()
    Return True
  End Function

  ''' <summary>The entity (CLFVEBOLL when loaded) and its data class (CLHVEBOLL when loaded).</summary>
  Public Overridable Sub InitEntity()
    oCleBoll = CType(oMenu.CreaOggetto("CLEVEBOLL"), CLEVEBOLL)
    oCleBoll.Init(oMenu, DittaCorrente, CType(oMenu.CreaOggetto("CLDVEBOLL"), CLDVEBOLL))
    AddHandler oCleBoll.RemoteEvent, AddressOf GestisciEventiEntity
  End Sub

  Private Function Bottone(ByVal strNome As String, ByVal strCaption As String, Optional ByVal tasto As Keys = Keys.None) As NTSBarButtonItem
    Dim b As New NTSBarButtonItem With {.Name = strNome, .Caption = strCaption, .Id = NtsBarManager1.GetNewItemId()}
    If tasto <> Keys.None Then b.ItemShortcut = New DevExpress.XtraBars.BarShortcut(tasto)
    NtsBarManager1.Items.Add(b)
    Return b
  End Function

  Private Function Campo(Of T As {Control, New})(ByVal strNome As String, ByVal strCaption As String, ByVal oContenitore As Control) As T
    Dim pn As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.LeftToRight, .Margin = New Padding(0)}
    pn.Controls.Add(New NTSLabel With {.Text = strCaption, .Width = 90, .TextAlign = ContentAlignment.MiddleLeft})
    Dim c As New T With {.Name = strNome, .Width = 110}
    pn.Controls.Add(c)
    oContenitore.Controls.Add(pn)
    Return c
  End Function

  Private Function Colonna(ByVal strNome As String, ByVal strCaption As String, ByVal nIndice As Integer) As NTSGridColumn
    Dim c As New NTSGridColumn With {.Name = strNome, .FieldName = strNome, .Caption = strCaption, .VisibleIndex = nIndice}
    grvRighe.Columns.Add(c)
    Return c
  End Function

  Public Overridable Sub InitializeComponent()
    SuspendLayout()
    Text = "BNVEBOLL - Gestione documenti di vendita"
    Size = New Size(1000, 700)
    NtsBarManager1 = New NTSBarManager With {.Form = Me}
    tlbMain = New NTSBar With {.BarName = "tlbMain", .Text = "tlbMain", .DockStyle = DevExpress.XtraBars.BarDockStyle.Top}
    NtsBarManager1.Bars.Add(tlbMain)
    tlbNuovo = Bottone("tlbNuovo", "Nuovo", Keys.F2)
    tlbApri = Bottone("tlbApri", "Apri", Keys.F3)
    tlbSalva = Bottone("tlbSalva", "Salva", Keys.F9)
    tlbCancella = Bottone("tlbCancella", "Cancella", Keys.F4)
    tlbDuplica = Bottone("tlbDuplica", "Duplica")
    tlbZoom = Bottone("tlbZoom", "Zoom", Keys.F5)
    tlbRiordinarighe = Bottone("tlbRiordinarighe", "Riordina righe")
    tlbEsci = Bottone("tlbEsci", "Esci")
    tlbMnuRecord = New NTSBarSubItem With {.Name = "tlbMnuRecord", .Caption = "Record", .Id = NtsBarManager1.GetNewItemId()}
    NtsBarManager1.Items.Add(tlbMnuRecord)
    tlbMnuRecord.ItemLinks.Add(tlbRiordinarighe)
    For Each b As DevExpress.XtraBars.BarItem In New DevExpress.XtraBars.BarItem() {tlbNuovo, tlbApri, tlbSalva, tlbCancella, tlbDuplica, tlbZoom, tlbMnuRecord, tlbEsci}
      tlbMain.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(b))
    Next
    InitializeComponentRighe()

    tsBoll = New NTSTabControl With {.Name = "tsBoll", .Dock = DockStyle.Fill}
    TabPage1 = New NTSTabPage With {.Name = "TabPage1", .Text = "&1 - Testata"}
    TabPage2 = New NTSTabPage With {.Name = "TabPage2", .Text = "&2 - Corpo"}
    tsBoll.TabPages.Add(TabPage1)
    tsBoll.TabPages.Add(TabPage2)

    pnTop = New NTSPanel With {.Name = "pnTop", .Dock = DockStyle.Top, .Height = 30}
    Dim flTop As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
    pnTop.Controls.Add(flTop)
    cbTipoDoc = Campo(Of NTSComboBox)("cbTipoDoc", "Tipo doc.", flTop)
    edAnno = Campo(Of NTSTextBoxNum)("edAnno", "Anno", flTop)
    edSerie = Campo(Of NTSTextBoxStr)("edSerie", "Serie", flTop)
    edNumDoc = Campo(Of NTSTextBoxNum)("edNumDoc", "Numero", flTop)

    flBoll = New NTSFlowLayoutPanel With {.Name = "flBoll", .Dock = DockStyle.Fill, .AutoScroll = True}
    fmTestata = New NTSGroupBox With {.Name = "fmTestata", .Text = "Testata", .Size = New Size(456, 330)}
    Dim flTestata As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
    fmTestata.Controls.Add(flTestata)
    edEt_conto = Campo(Of NTSTextBoxNum)("edEt_conto", "Cliente", flTestata)
    edEt_coddest = Campo(Of NTSTextBoxNum)("edEt_coddest", "Destinazione", flTestata)
    edEt_datdoc = Campo(Of NTSTextBoxData)("edEt_datdoc", "Data doc.", flTestata)
    edEt_magaz = Campo(Of NTSTextBoxNum)("edEt_magaz", "Magazzino", flTestata)
    edEt_listino = Campo(Of NTSTextBoxNum)("edEt_listino", "Listino", flTestata)
    edEt_tipobf = Campo(Of NTSTextBoxNum)("edEt_tipobf", "Tipo bolla/fatt.", flTestata)
    edEt_causale = Campo(Of NTSTextBoxNum)("edEt_causale", "Causale", flTestata)
    edEt_vettor = Campo(Of NTSTextBoxNum)("edEt_vettor", "Vettore", flTestata)
    edEt_datpar = Campo(Of NTSTextBoxData)("edEt_datpar", "Data partenza", flTestata)
    edEt_bolli = Campo(Of NTSTextBoxNum)("edEt_bolli", "Spese bolli", flTestata)
    edEt_peso = Campo(Of NTSTextBoxNum)("edEt_peso", "Peso", flTestata)
    edEt_totmerce = Campo(Of NTSTextBoxNum)("edEt_totmerce", "Tot. merce", flTestata)
    flBoll.Controls.Add(fmTestata)
    TabPage1.Controls.Add(flBoll)

    grRighe = New NTSGrid With {.Name = "grRighe", .Dock = DockStyle.Fill}
    grvRighe = New NTSGridView With {.Name = "grvRighe"}
    grRighe.MainView = grvRighe
    ec_riga = Colonna("ec_riga", "Riga", 0)
    ec_codart = Colonna("ec_codart", "Articolo", 1)
    ec_descr = Colonna("ec_descr", "Descrizione", 2)
    ec_causale = Colonna("ec_causale", "Causale", 3)
    ec_matric = Colonna("ec_matric", "Matricola", 4)
    ec_matric.Visible = False
    xxo_lottox = Colonna("xxo_lottox", "Lotto", 5)
    ec_fase = Colonna("ec_fase", "Fase", 6)
    ec_fase.Visible = False
    ec_colli = Colonna("ec_colli", "Colli", 7)
    ec_quant = Colonna("ec_quant", "Quantita'", 8)
    ec_prezzo = Colonna("ec_prezzo", "Prezzo", 9)
    ec_valore = Colonna("ec_valore", "Valore", 10)
    pnWingBottom = New NTSPanel With {.Name = "pnWingBottom", .Dock = DockStyle.Bottom, .Height = 130}
    TabPage2.Controls.Add(grRighe)
    TabPage2.Controls.Add(pnWingBottom)

    Controls.Add(tsBoll)
    Controls.Add(pnTop)
    ResumeLayout(False)
  End Sub

  Public Overridable Sub InitControls()
    Dim dttTipi As New DataTable
    dttTipi.Columns.Add("cod", GetType(String))
    dttTipi.Columns.Add("val", GetType(String))
    For Each s As String In New String() {"A|Fattura immediata", "B|D.d.T. emesso", "C|Corrispettivo", "E|Nota addebito", "J|Nota accredito", "L|Fattura reso", "M|D.d.T. reso", "N|Nota accredito vendita", "T|Carico produzione", "U|Scarico produzione", "W|Nota prelievo", "Z|Bolla mov. interna"}
      dttTipi.Rows.Add(s.Split("|"c))
    Next
    cbTipoDoc.DataSource = dttTipi
    cbTipoDoc.ValueMember = "cod"
    cbTipoDoc.DisplayMember = "val"
    edAnno.Text = DateTime.Today.Year.ToString
    edSerie.Text = " "
    InitControls_Corpo()
    NtsBarManager1.ForceInitialize()
    SetStato(0, False)
  End Sub

  Public Overridable Sub InitControls_Corpo()
    grvRighe.NTSSetParam(oMenu, "Righe documento")
  End Sub

  ''' <summary>Binds the header fields to TESTA and the rows grid to CORPO of the entity's document.</summary>
  Public Overridable Sub Bindcontrols()
    edEt_conto.NTSDbField = "TESTA.et_conto"
    edEt_coddest.NTSDbField = "TESTA.et_coddest"
    edEt_datdoc.NTSDbField = "TESTA.et_datdoc"
    edEt_magaz.NTSDbField = "TESTA.et_magaz"
    edEt_listino.NTSDbField = "TESTA.et_listino"
    edEt_tipobf.NTSDbField = "TESTA.et_tipobf"
    edEt_causale.NTSDbField = "TESTA.et_causale"
    edEt_vettor.NTSDbField = "TESTA.et_vettor"
    edEt_datpar.NTSDbField = "TESTA.et_datpar"
    edEt_bolli.NTSDbField = "TESTA.et_bolli"
    edEt_peso.NTSDbField = "TESTA.et_peso"
    edEt_totmerce.NTSDbField = "TESTA.et_totmerce"
    If oCleBoll.dsShared IsNot Nothing Then
      dcBoll.DataSource = oCleBoll.dsShared
      dcBoll.DataMember = "TESTA"
      dcBollRighe.DataSource = oCleBoll.dsShared
      dcBollRighe.DataMember = "CORPO"
      grRighe.DataSource = dcBollRighe
    End If
    NTSFormAddDataBinding(dcBoll, Me)
    NTSFormAddDataBinding(dcBollRighe, Me)
  End Sub

  ''' <summary>The document's dataset (dsShared of the entity).</summary>
  Public ReadOnly Property dsBoll As DataSet
    Get
      Return oCleBoll.dsShared
    End Get
  End Property

  Public Overridable Sub grRighe_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles grRighe.Enter
  End Sub

  ''' <summary>Leaving the rows page confirms the current row and computes the document's totals.</summary>
  Public Overridable Sub tsBoll_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tsBoll.SelectedPageChanged
    If e.PrevPage Is TabPage2 AndAlso e.Page IsNot TabPage2 AndAlso oCleBoll.dttET IsNot Nothing Then
      If ConfermaRigaCorrente() Then oCleBoll.CalcolaTotali()
    End If
  End Sub

  Public Overridable Sub grvRighe_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvRighe.NTSFocusedRowChanged
    If e Is Nothing OrElse oCleBoll.dttEC Is Nothing Then Return
    If e.PrevFocusedRowHandle >= 0 AndAlso e.PrevFocusedRowHandle < oCleBoll.dttEC.Rows.Count Then
      Dim dr As DataRow = grvRighe.GetDataRow(e.PrevFocusedRowHandle)
      If dr IsNot Nothing AndAlso dr.RowState <> DataRowState.Unchanged Then oCleBoll.RecordSalva(oCleBoll.dttEC.Rows.IndexOf(dr), False, Nothing)
    End If
  End Sub

  Public Overridable Sub grvRighe_NTSFocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles grvRighe.NTSFocusedColumnChanged
  End Sub

  ''' <summary>Zoom of the focused field.</summary>
  Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
    NTSCallStandardZoom()
  End Sub

  ''' <summary>Entity events: messages and questions (base), focus requests, grid refresh.</summary>
  Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
    MyBase.GestisciEventiEntity(sender, e)
    Select Case e.TipoEvento.Trim
      Case "GRIAGG"
        grRighe.dgvRighe.Refresh()
      Case "SETFOCUS"
        Dim vParti() As String = e.Message.Split("."c)
        If vParti.Length = 2 AndAlso vParti(0).ToLower = "grrighe" Then
          Dim col As DevExpress.XtraGrid.Columns.GridColumn = grvRighe.Columns(vParti(1))
          If col IsNot Nothing Then grvRighe.FocusedColumn = col
          grvRighe.Focus()
        End If
    End Select
  End Sub

  ''' <summary>State 0: no document (only its key can be typed); state 1: a document is open.</summary>
  Public Overridable Sub SetStato(ByVal nStato As Integer, ByVal bRicaricaGctlInStato1 As Boolean)
    Dim bAperto As Boolean = (nStato = 1)
    cbTipoDoc.Enabled = Not bAperto
    edAnno.Enabled = Not bAperto
    edSerie.Enabled = Not bAperto
    edNumDoc.Enabled = Not bAperto
    tsBoll.Enabled = bAperto
    tlbSalva.Enabled = bAperto
    tlbCancella.Enabled = bAperto
    tlbDuplica.Enabled = bAperto
    tlbNuovo.Enabled = Not bAperto
    tlbApri.Enabled = Not bAperto
  End Sub

  Public Overridable Sub FRMVEBOLL_Load(ByVal sender As Object, ByVal e As EventArgs)
  End Sub

  Public Overridable Sub FRMVEBOLL_ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs)
  End Sub

  Private Function TipoDocScelto() As String
    Return CLN__STD.NTSCStr(If(cbTipoDoc.SelectedValue, "B"))
  End Function

  ''' <summary>Shows the document the entity holds: bound, totals computed, state 1.</summary>
  Protected Sub MostraDocumento()
    bInLoadDoc = True
    Try
      NTSFormClearDataBinding(Me)
      Bindcontrols()
      edNumDoc.Text = CLN__STD.NTSCStr(oCleBoll.dttET.Rows(0)("et_numdoc"))
    Finally
      bInLoadDoc = False
    End Try
    ' Once loaded: the entity's events during the totals are handled (a replaced row goes); what
    ' the totals derive is no change of the document.
    Dim bCambiato As Boolean = oCleBoll.RecordIsChanged
    oCleBoll.CalcolaTotali()
    oCleBoll.RecordIsChanged = bCambiato
    SetStato(1, True)
  End Sub

  Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
    If oCleBoll.NuovoDocumento(DittaCorrente, TipoDocScelto(), CLN__STD.NTSCInt(edAnno.Text), If(edSerie.Text, " "), 0, "") Then MostraDocumento()
  End Sub

  Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
    If oCleBoll.ApriDocumento(DittaCorrente, TipoDocScelto(), CLN__STD.NTSCInt(edAnno.Text), If(edSerie.Text, " "), CLN__STD.NTSCInt(edNumDoc.Text)) Then
      MostraDocumento()
    Else
      oApp.MsgBoxErr("Documento inesistente.")
    End If
  End Sub

  ''' <summary>
  ''' Confirms the pending edits (last field, current row), computes the totals and saves the
  ''' document; it stays open. False when the entity refused.
  ''' </summary>
  Public Function Salva(ByVal bChiedi As Boolean, ByVal bChiudi As Boolean) As Boolean
    If oCleBoll.dttET Is Nothing Then Return False
    If Not ConfermaRigaCorrente() Then Return False
    ' A saved document with no change in its header, rows or empties slots is not written again.
    If Not oCleBoll.bNew AndAlso Not oCleBoll.RecordIsChanged AndAlso Not oCleBoll.bHasChangesET Then Return True
    oCleBoll.CalcolaTotali()
    If Not oCleBoll.SalvaDocumento(If(oCleBoll.bNew, "N", "U")) Then Return False
    MostraDocumento()
    Return True
  End Function

  ''' <summary>Ends the pending edits (last field, current row); a new row is confirmed. False when refused.</summary>
  Protected Function ConfermaRigaCorrente() As Boolean
    ValidaLastControl()
    dcBoll.EndEdit()
    dcBollRighe.EndEdit()
    If dcBollRighe.Position >= 0 AndAlso dcBollRighe.Position < oCleBoll.dttEC.Rows.Count Then
      Dim dr As DataRow = grvRighe.GetDataRow(dcBollRighe.Position)
      If dr IsNot Nothing AndAlso dr.RowState = DataRowState.Added AndAlso CLN__STD.NTSCInt(dr("ec_riga")) = 0 Then
        Return oCleBoll.RecordSalva(oCleBoll.dttEC.Rows.IndexOf(dr), False, Nothing)
      End If
    End If
    Return True
  End Function

  Public Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
    Salva(False, False)
  End Sub

  Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
    If oApp.MsgBoxInfoYesNo_DefNo("Cancellare il documento?") <> DialogResult.Yes Then Return
    If oCleBoll.bNew OrElse oCleBoll.SalvaDocumento("D") Then
      NTSFormClearDataBinding(Me)
      SetStato(0, False)
    End If
  End Sub

  Public Overridable Sub tlbDuplica_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDuplica.ItemClick
    With oCleBoll.dttET.Rows(0)
      If oCleBoll.DuplicaDoc(CLN__STD.NTSCStr(.Item("et_tipork")), DateTime.Today.Year, CLN__STD.NTSCStr(.Item("et_serie")), 0, 0, 0, "") Then MostraDocumento()
    End With
  End Sub

  ''' <summary>Puts the rows in the order of their number.</summary>
  Public Overridable Sub tlbRiordinarighe_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRiordinarighe.ItemClick
    Dim dr As DataRow = grvRighe.GetFocusedDataRow()
    dcBollRighe.Sort = "ec_riga"
    ' The focused record stays focused, in its new place.
    If dr IsNot Nothing Then dcBollRighe.Position = dcBollRighe.List.Cast(Of DataRowView).ToList.FindIndex(Function(v) v.Row Is dr)
  End Sub

  Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
    Close()
  End Sub
End Class

''' <summary>The host's form BNVESCAL: a grid of rows whose columns the customisation adds.</summary>
Public Class FRMVESCAL
  Inherits FRM__CHIL
  Public WithEvents grRighe As NTSGrid
  Public WithEvents grvRighe As NTSGridView

  Public Function Init(ByVal menu As CLE__MENU, ByVal param As CLE__CLDP, Optional ByVal strDitta As String = "") As Boolean
    oMenu = menu
    oApp = menu.App
    DittaCorrente = If(strDitta <> "", strDitta, oApp.Ditta)
    InitializeComponent()
    Return True
  End Function

  Public Overridable Sub InitializeComponent()
    Text = "BNVESCAL"
    Size = New Size(900, 500)
    grRighe = New NTSGrid With {.Name = "grRighe", .Dock = DockStyle.Fill}
    grvRighe = New NTSGridView With {.Name = "grvRighe"}
    grRighe.MainView = grvRighe
    Controls.Add(grRighe)
  End Sub

  Public Overridable Sub InitControls()
  End Sub

  Public Overridable Sub Bindcontrols()
    grRighe.RicaricaColonne()
  End Sub
End Class
