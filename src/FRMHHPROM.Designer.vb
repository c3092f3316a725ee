Partial Class FRMHHPROM
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents grPromo As SytaVan.NTSGrid
    Public WithEvents grvPromo As SytaVan.NTSGridView
    Public WithEvents mpr_tipork As SytaVan.NTSGridColumn
    Public WithEvents mpr_anno As SytaVan.NTSGridColumn
    Public WithEvents mpr_serie As SytaVan.NTSGridColumn
    Public WithEvents mpr_numdoc As SytaVan.NTSGridColumn
    Public WithEvents mpr_punti As SytaVan.NTSGridColumn
    Public WithEvents lbDocumento As SytaVan.NTSLabel
    Public WithEvents lbImponibile As SytaVan.NTSLabel
    Public WithEvents lbPunti As SytaVan.NTSLabel
    Public WithEvents lbTarget As SytaVan.NTSLabel
    Public WithEvents fmPromo As SytaVan.NTSGroupBox
    Public WithEvents edImponibile As SytaVan.NTSTextBoxNum
    Public WithEvents edPunti As SytaVan.NTSTextBoxNum
    Public WithEvents edTarget As SytaVan.NTSTextBoxNum
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMHHPROM))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.grPromo = New SytaVan.NTSGrid()
        Me.grvPromo = New SytaVan.NTSGridView()
        Me.fmPromo = New SytaVan.NTSGroupBox()
        Me.mpr_tipork = New SytaVan.NTSGridColumn()
        Me.mpr_anno = New SytaVan.NTSGridColumn()
        Me.mpr_serie = New SytaVan.NTSGridColumn()
        Me.mpr_numdoc = New SytaVan.NTSGridColumn()
        Me.mpr_punti = New SytaVan.NTSGridColumn()
        Me.lbDocumento = New SytaVan.NTSLabel()
        Me.lbImponibile = New SytaVan.NTSLabel()
        Me.lbPunti = New SytaVan.NTSLabel()
        Me.lbTarget = New SytaVan.NTSLabel()
        Me.edImponibile = New SytaVan.NTSTextBoxNum()
        Me.edPunti = New SytaVan.NTSTextBoxNum()
        Me.edTarget = New SytaVan.NTSTextBoxNum()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edImponibile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPunti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTarget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPromo.SuspendLayout()
        Me.SuspendLayout()
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbZoom, Me.tlbSalva, Me.tlbRipristina, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 17
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci, True)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.Id = 2
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.Id = 13
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'grPromo
        '
        '
        'grPromo.EmbeddedNavigator
        '
        Me.grPromo.EmbeddedNavigator.Name = ""
        Me.grPromo.Location = New System.Drawing.Point(5, 82)
        Me.grPromo.MainView = Me.grvPromo
        Me.grPromo.Name = "grPromo"
        Me.grPromo.Size = New System.Drawing.Size(659, 300)
        Me.grPromo.TabIndex = 5
        Me.grPromo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvPromo})
        '
        'grvPromo
        '
        Me.grvPromo.ActiveFilterEnabled = False
        Me.grvPromo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.mpr_tipork, Me.mpr_anno, Me.mpr_serie, Me.mpr_numdoc, Me.mpr_punti})
        Me.grvPromo.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvPromo.Enabled = True
        Me.grvPromo.GridControl = Me.grPromo
        Me.grvPromo.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvPromo.Name = "grvPromo"
        Me.grvPromo.NTSAllowDelete = True
        Me.grvPromo.NTSAllowInsert = True
        Me.grvPromo.NTSAllowUpdate = True
        Me.grvPromo.NTSMenuContext = Nothing
        Me.grvPromo.OptionsCustomization.AllowRowSizing = True
        Me.grvPromo.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvPromo.OptionsNavigation.UseTabKey = False
        Me.grvPromo.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvPromo.OptionsView.ColumnAutoWidth = False
        Me.grvPromo.OptionsView.EnableAppearanceEvenRow = True
        Me.grvPromo.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvPromo.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvPromo.OptionsView.ShowGroupPanel = False
        Me.grvPromo.RowHeight = 16
        '
        'mpr_tipork
        '
        Me.mpr_tipork.AppearanceCell.Options.UseBackColor = True
        Me.mpr_tipork.AppearanceCell.Options.UseTextOptions = True
        Me.mpr_tipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mpr_tipork.Caption = "Tipo"
        Me.mpr_tipork.Enabled = True
        Me.mpr_tipork.FieldName = "mpr_tipork"
        Me.mpr_tipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mpr_tipork.Name = "mpr_tipork"
        Me.mpr_tipork.NTSRepositoryComboBox = Nothing
        Me.mpr_tipork.NTSRepositoryItemCheck = Nothing
        Me.mpr_tipork.NTSRepositoryItemText = Nothing
        Me.mpr_tipork.OptionsColumn.AllowEdit = True
        Me.mpr_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mpr_tipork.OptionsColumn.ReadOnly = False
        Me.mpr_tipork.OptionsFilter.AllowFilter = False
        Me.mpr_tipork.Visible = True
        Me.mpr_tipork.VisibleIndex = 0
        '
        'mpr_anno
        '
        Me.mpr_anno.AppearanceCell.Options.UseBackColor = True
        Me.mpr_anno.AppearanceCell.Options.UseTextOptions = True
        Me.mpr_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mpr_anno.Caption = "Anno"
        Me.mpr_anno.Enabled = True
        Me.mpr_anno.FieldName = "mpr_anno"
        Me.mpr_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mpr_anno.Name = "mpr_anno"
        Me.mpr_anno.NTSRepositoryComboBox = Nothing
        Me.mpr_anno.NTSRepositoryItemCheck = Nothing
        Me.mpr_anno.NTSRepositoryItemText = Nothing
        Me.mpr_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mpr_anno.OptionsFilter.AllowFilter = False
        Me.mpr_anno.Visible = True
        Me.mpr_anno.VisibleIndex = 1
        Me.mpr_anno.Width = 70
        '
        'mpr_serie
        '
        Me.mpr_serie.AppearanceCell.Options.UseBackColor = True
        Me.mpr_serie.AppearanceCell.Options.UseTextOptions = True
        Me.mpr_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mpr_serie.Caption = "Serie"
        Me.mpr_serie.Enabled = True
        Me.mpr_serie.FieldName = "mpr_serie"
        Me.mpr_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mpr_serie.Name = "mpr_serie"
        Me.mpr_serie.NTSRepositoryComboBox = Nothing
        Me.mpr_serie.NTSRepositoryItemCheck = Nothing
        Me.mpr_serie.NTSRepositoryItemText = Nothing
        Me.mpr_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mpr_serie.OptionsFilter.AllowFilter = False
        Me.mpr_serie.Visible = True
        Me.mpr_serie.VisibleIndex = 2
        Me.mpr_serie.Width = 70
        '
        'mpr_numdoc
        '
        Me.mpr_numdoc.AppearanceCell.Options.UseBackColor = True
        Me.mpr_numdoc.AppearanceCell.Options.UseTextOptions = True
        Me.mpr_numdoc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mpr_numdoc.Caption = "Numero"
        Me.mpr_numdoc.Enabled = True
        Me.mpr_numdoc.FieldName = "mpr_numdoc"
        Me.mpr_numdoc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mpr_numdoc.Name = "mpr_numdoc"
        Me.mpr_numdoc.NTSRepositoryComboBox = Nothing
        Me.mpr_numdoc.NTSRepositoryItemCheck = Nothing
        Me.mpr_numdoc.NTSRepositoryItemText = Nothing
        Me.mpr_numdoc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mpr_numdoc.OptionsFilter.AllowFilter = False
        Me.mpr_numdoc.Visible = True
        Me.mpr_numdoc.VisibleIndex = 3
        Me.mpr_numdoc.Width = 70
        '
        'mpr_punti
        '
        Me.mpr_punti.AppearanceCell.Options.UseBackColor = True
        Me.mpr_punti.AppearanceCell.Options.UseTextOptions = True
        Me.mpr_punti.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mpr_punti.Caption = "Punti"
        Me.mpr_punti.Enabled = True
        Me.mpr_punti.FieldName = "mpr_punti"
        Me.mpr_punti.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mpr_punti.Name = "mpr_punti"
        Me.mpr_punti.NTSRepositoryComboBox = Nothing
        Me.mpr_punti.NTSRepositoryItemCheck = Nothing
        Me.mpr_punti.NTSRepositoryItemText = Nothing
        Me.mpr_punti.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mpr_punti.OptionsFilter.AllowFilter = False
        Me.mpr_punti.Visible = True
        Me.mpr_punti.VisibleIndex = 4
        Me.mpr_punti.Width = 70
        '
        'lbDocumento
        '
        Me.lbDocumento.AutoSize = True
        Me.lbDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lbDocumento.Location = New System.Drawing.Point(5, 26)
        Me.lbDocumento.Name = "lbDocumento"
        Me.lbDocumento.NTSDbField = ""
        Me.lbDocumento.Size = New System.Drawing.Size(83, 13)
        Me.lbDocumento.TabIndex = 10
        Me.lbDocumento.Text = ""
        '
        'edImponibile
        '
        Me.edImponibile.Cursor = System.Windows.Forms.Cursors.Default
        Me.edImponibile.Location = New System.Drawing.Point(564, 48)
        Me.edImponibile.Name = "edImponibile"
        Me.edImponibile.NTSDbField = ""
        Me.edImponibile.NTSForzaVisZoom = False
        Me.edImponibile.NTSOldValue = ""
        Me.edImponibile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edImponibile.Properties.MaxLength = 65536
        Me.edImponibile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edImponibile.Size = New System.Drawing.Size(100, 20)
        Me.edImponibile.TabIndex = 15
        '
        'edPunti
        '
        Me.edPunti.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPunti.Enabled = False
        Me.edPunti.Location = New System.Drawing.Point(90, 48)
        Me.edPunti.Name = "edPunti"
        Me.edPunti.NTSDbField = ""
        Me.edPunti.NTSFormat = "0"
        Me.edPunti.NTSForzaVisZoom = False
        Me.edPunti.NTSOldValue = ""
        Me.edPunti.Properties.Appearance.Options.UseTextOptions = True
        Me.edPunti.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPunti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPunti.Properties.MaxLength = 65536
        Me.edPunti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPunti.Size = New System.Drawing.Size(100, 20)
        Me.edPunti.TabIndex = 13
        '
        'edTarget
        '
        Me.edTarget.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTarget.Enabled = False
        Me.edTarget.Location = New System.Drawing.Point(360, 48)
        Me.edTarget.Name = "edTarget"
        Me.edTarget.NTSDbField = ""
        Me.edTarget.NTSFormat = "0"
        Me.edTarget.NTSForzaVisZoom = False
        Me.edTarget.NTSOldValue = ""
        Me.edTarget.Properties.Appearance.Options.UseTextOptions = True
        Me.edTarget.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTarget.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTarget.Properties.MaxLength = 65536
        Me.edTarget.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTarget.Size = New System.Drawing.Size(100, 20)
        Me.edTarget.TabIndex = 13
        '
        'lbImponibile
        '
        Me.lbImponibile.AutoSize = True
        Me.lbImponibile.BackColor = System.Drawing.Color.Transparent
        Me.lbImponibile.Location = New System.Drawing.Point(500, 51)
        Me.lbImponibile.Name = "lbImponibile"
        Me.lbImponibile.NTSDbField = ""
        Me.lbImponibile.Size = New System.Drawing.Size(92, 13)
        Me.lbImponibile.TabIndex = 11
        Me.lbImponibile.Text = "Imponibile"
        '
        'lbPunti
        '
        Me.lbPunti.AutoSize = True
        Me.lbPunti.BackColor = System.Drawing.Color.Transparent
        Me.lbPunti.Location = New System.Drawing.Point(5, 51)
        Me.lbPunti.Name = "lbPunti"
        Me.lbPunti.NTSDbField = ""
        Me.lbPunti.Size = New System.Drawing.Size(83, 13)
        Me.lbPunti.TabIndex = 10
        Me.lbPunti.Text = "Totale punti"
        '
        'lbTarget
        '
        Me.lbTarget.AutoSize = True
        Me.lbTarget.BackColor = System.Drawing.Color.Transparent
        Me.lbTarget.Location = New System.Drawing.Point(250, 51)
        Me.lbTarget.Name = "lbTarget"
        Me.lbTarget.NTSDbField = ""
        Me.lbTarget.Size = New System.Drawing.Size(83, 13)
        Me.lbTarget.TabIndex = 10
        Me.lbTarget.Text = "Punti necessari"
        '
        'fmPromo
        '
        Me.fmPromo.AllowDrop = True
        Me.fmPromo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPromo.Appearance.Options.UseBackColor = True
        Me.fmPromo.Controls.Add(Me.edImponibile)
        Me.fmPromo.Controls.Add(Me.edPunti)
        Me.fmPromo.Controls.Add(Me.edTarget)
        Me.fmPromo.Controls.Add(Me.lbImponibile)
        Me.fmPromo.Controls.Add(Me.lbPunti)
        Me.fmPromo.Controls.Add(Me.lbDocumento)
        Me.fmPromo.Controls.Add(Me.lbTarget)
        Me.fmPromo.Controls.Add(Me.grPromo)
        Me.fmPromo.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmPromo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmPromo.Location = New System.Drawing.Point(0, 200)
        Me.fmPromo.Name = "fmPromo"
        Me.fmPromo.Size = New System.Drawing.Size(669, 237)
        Me.fmPromo.TabIndex = 7
        Me.fmPromo.Text = "Dettaglio promozioni"
        '
        'FRMHHPROM
        '
        Me.ClientSize = New System.Drawing.Size(669, 437)
        Me.Controls.Add(Me.fmPromo)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMHHPROM"
        Me.NTSLastControlFocussed = Me.grPromo
        Me.Text = "Promozioni a punti"
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grPromo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvPromo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edImponibile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPunti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTarget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPromo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPromo.ResumeLayout(False)
        Me.fmPromo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
