Partial Class FRMHHFREQ
    Inherits FRM__CHIL

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lbDestinazione As NTSLabel
    Friend WithEvents lbCliente As NTSLabel
    Friend WithEvents ckDestinazione As NTSCheckBox

    'Required by the Windows Form Designer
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
    Public WithEvents grFreq As NTSGrid
    Public WithEvents grvFreq As NTSGridView
    Public WithEvents fr_codart As NTSGridColumn
    Public WithEvents fr_descr As NTSGridColumn
    Public WithEvents fr_desint As NTSGridColumn
    Public WithEvents fr_codori As NTSGridColumn
    Public WithEvents fr_data As NTSGridColumn
    Public WithEvents fr_unmis As NTSGridColumn
    Public WithEvents fr_quant As NTSGridColumn
    Public WithEvents fr_qtaric As NTSGridColumn
    Public WithEvents fr_umcolli As NTSGridColumn
    Public WithEvents fr_colli As NTSGridColumn
    Public WithEvents fr_qtariccolli As NTSGridColumn
    Public WithEvents fr_note As NTSGridColumn
    Public WithEvents fr_prezzo As NTSGridColumn
    Public WithEvents fr_scont1 As NTSGridColumn
    Public WithEvents fr_scont2 As NTSGridColumn
    Public WithEvents fr_scont3 As NTSGridColumn
    Public WithEvents fr_scont4 As NTSGridColumn
    Public WithEvents fr_scont5 As NTSGridColumn
    Public WithEvents fr_scont6 As NTSGridColumn
    Public WithEvents fr_stasino As NTSGridColumn
    Public WithEvents fmPromo As NTSGroupBox
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMHHFREQ))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.grFreq = New SytaVan.NTSGrid()
        Me.grvFreq = New SytaVan.NTSGridView()
        Me.fr_codart = New SytaVan.NTSGridColumn()
        Me.fr_descr = New SytaVan.NTSGridColumn()
        Me.fr_desint = New SytaVan.NTSGridColumn()
        Me.fr_codori = New SytaVan.NTSGridColumn()
        Me.fr_data = New SytaVan.NTSGridColumn()
        Me.fr_unmis = New SytaVan.NTSGridColumn()
        Me.fr_quant = New SytaVan.NTSGridColumn()
        Me.fr_qtaric = New SytaVan.NTSGridColumn()
        Me.fr_umcolli = New SytaVan.NTSGridColumn()
        Me.fr_colli = New SytaVan.NTSGridColumn()
        Me.fr_qtariccolli = New SytaVan.NTSGridColumn()
        Me.fr_note = New SytaVan.NTSGridColumn()
        Me.fr_prezzo = New SytaVan.NTSGridColumn()
        Me.fr_scont1 = New SytaVan.NTSGridColumn()
        Me.fr_scont2 = New SytaVan.NTSGridColumn()
        Me.fr_scont3 = New SytaVan.NTSGridColumn()
        Me.fr_scont4 = New SytaVan.NTSGridColumn()
        Me.fr_scont5 = New SytaVan.NTSGridColumn()
        Me.fr_scont6 = New SytaVan.NTSGridColumn()
        Me.fr_stasino = New SytaVan.NTSGridColumn()
        Me.fmPromo = New SytaVan.NTSGroupBox()
        Me.lbDestinazione = New SytaVan.NTSLabel()
        Me.lbCliente = New SytaVan.NTSLabel()
        Me.ckDestinazione = New SytaVan.NTSCheckBox()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPromo.SuspendLayout()
        CType(Me.ckDestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 17
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci, True)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(669, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 437)
        Me.barDockControlBottom.Size = New System.Drawing.Size(669, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 408)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(669, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 408)
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Id = 2
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 13
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'grFreq
        '
        Me.grFreq.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grFreq.Location = New System.Drawing.Point(4, 96)
        Me.grFreq.MainView = Me.grvFreq
        Me.grFreq.Name = "grFreq"
        Me.grFreq.NTSNoRidimensionamentoUltimaColonna = False
        Me.grFreq.Size = New System.Drawing.Size(660, 300)
        Me.grFreq.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvFreq})
        '
        'grvFreq
        '
        Me.grvFreq.ActiveFilterEnabled = False
        Me.grvFreq.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.fr_codart, Me.fr_descr, Me.fr_desint, Me.fr_codori, Me.fr_data, Me.fr_umcolli, Me.fr_colli, Me.fr_qtariccolli, Me.fr_unmis, Me.fr_quant, Me.fr_qtaric, Me.fr_note, Me.fr_prezzo, Me.fr_scont1, Me.fr_scont2, Me.fr_scont3, Me.fr_scont4, Me.fr_scont5, Me.fr_scont6, Me.fr_stasino})
        Me.grvFreq.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvFreq.Enabled = True
        Me.grvFreq.GridControl = Me.grFreq
        Me.grvFreq.Name = "grvFreq"
        Me.grvFreq.OptionsCustomization.AllowRowSizing = True
        Me.grvFreq.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvFreq.OptionsNavigation.UseTabKey = False
        Me.grvFreq.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvFreq.OptionsView.ColumnAutoWidth = False
        Me.grvFreq.OptionsView.EnableAppearanceEvenRow = True
        Me.grvFreq.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvFreq.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvFreq.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvFreq.OptionsView.ShowGroupPanel = False
        '
        'fr_codart
        '
        Me.fr_codart.AppearanceCell.Options.UseBackColor = True
        Me.fr_codart.AppearanceCell.Options.UseTextOptions = True
        Me.fr_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_codart.Caption = "Codice"
        Me.fr_codart.Enabled = True
        Me.fr_codart.FieldName = "fr_codart"
        Me.fr_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_codart.Name = "fr_codart"
        Me.fr_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_codart.OptionsFilter.AllowFilter = False
        Me.fr_codart.Visible = True
        Me.fr_codart.VisibleIndex = 0
        '
        'fr_descr
        '
        Me.fr_descr.AppearanceCell.Options.UseBackColor = True
        Me.fr_descr.AppearanceCell.Options.UseTextOptions = True
        Me.fr_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_descr.Caption = "Descrizione"
        Me.fr_descr.Enabled = True
        Me.fr_descr.FieldName = "fr_descr"
        Me.fr_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_descr.Name = "fr_descr"
        Me.fr_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_descr.OptionsFilter.AllowFilter = False
        Me.fr_descr.Visible = True
        Me.fr_descr.VisibleIndex = 1
        Me.fr_descr.Width = 70
        '
        'fr_desint
        '
        Me.fr_desint.AppearanceCell.Options.UseBackColor = True
        Me.fr_desint.AppearanceCell.Options.UseTextOptions = True
        Me.fr_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_desint.Caption = "Des. int."
        Me.fr_desint.Enabled = True
        Me.fr_desint.FieldName = "fr_desint"
        Me.fr_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_desint.Name = "fr_desint"
        Me.fr_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_desint.OptionsFilter.AllowFilter = False
        Me.fr_desint.Visible = True
        Me.fr_desint.VisibleIndex = 2
        Me.fr_desint.Width = 70
        '
        'fr_codori
        '
        Me.fr_codori.AppearanceCell.Options.UseBackColor = True
        Me.fr_codori.AppearanceCell.Options.UseTextOptions = True
        Me.fr_codori.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_codori.Caption = "Cod. orig."
        Me.fr_codori.Enabled = True
        Me.fr_codori.FieldName = "fr_codori"
        Me.fr_codori.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_codori.Name = "fr_codori"
        Me.fr_codori.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_codori.OptionsFilter.AllowFilter = False
        Me.fr_codori.Visible = True
        Me.fr_codori.VisibleIndex = 3
        Me.fr_codori.Width = 70
        '
        'fr_data
        '
        Me.fr_data.AppearanceCell.Options.UseBackColor = True
        Me.fr_data.AppearanceCell.Options.UseTextOptions = True
        Me.fr_data.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_data.Caption = "Data"
        Me.fr_data.Enabled = True
        Me.fr_data.FieldName = "fr_data"
        Me.fr_data.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_data.Name = "fr_data"
        Me.fr_data.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_data.OptionsFilter.AllowFilter = False
        Me.fr_data.Visible = True
        Me.fr_data.VisibleIndex = 4
        Me.fr_data.Width = 70
        '
        'fr_umcolli
        '
        Me.fr_umcolli.AppearanceCell.Options.UseBackColor = True
        Me.fr_umcolli.AppearanceCell.Options.UseTextOptions = True
        Me.fr_umcolli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_umcolli.Caption = "UM"
        Me.fr_umcolli.Enabled = True
        Me.fr_umcolli.FieldName = "fr_umcolli"
        Me.fr_umcolli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_umcolli.Name = "fr_umcolli"
        Me.fr_umcolli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_umcolli.OptionsFilter.AllowFilter = False
        Me.fr_umcolli.Visible = True
        Me.fr_umcolli.VisibleIndex = 5
        Me.fr_umcolli.Width = 70
        '
        'fr_colli
        '
        Me.fr_colli.AppearanceCell.Options.UseBackColor = True
        Me.fr_colli.AppearanceCell.Options.UseTextOptions = True
        Me.fr_colli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_colli.Caption = "Colli"
        Me.fr_colli.Enabled = True
        Me.fr_colli.FieldName = "fr_colli"
        Me.fr_colli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_colli.Name = "fr_colli"
        Me.fr_colli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_colli.OptionsFilter.AllowFilter = False
        Me.fr_colli.Visible = True
        Me.fr_colli.VisibleIndex = 6
        Me.fr_colli.Width = 70
        '
        'fr_qtariccolli
        '
        Me.fr_qtariccolli.AppearanceCell.Options.UseBackColor = True
        Me.fr_qtariccolli.AppearanceCell.Options.UseTextOptions = True
        Me.fr_qtariccolli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_qtariccolli.Caption = "Colli ric."
        Me.fr_qtariccolli.Enabled = True
        Me.fr_qtariccolli.FieldName = "fr_qtariccolli"
        Me.fr_qtariccolli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_qtariccolli.Name = "fr_qtariccolli"
        Me.fr_qtariccolli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_qtariccolli.OptionsFilter.AllowFilter = False
        Me.fr_qtariccolli.Visible = True
        Me.fr_qtariccolli.VisibleIndex = 7
        Me.fr_qtariccolli.Width = 70
        '
        'fr_unmis
        '
        Me.fr_unmis.AppearanceCell.Options.UseBackColor = True
        Me.fr_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.fr_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_unmis.Caption = "UMP"
        Me.fr_unmis.Enabled = True
        Me.fr_unmis.FieldName = "fr_unmis"
        Me.fr_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_unmis.Name = "fr_unmis"
        Me.fr_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_unmis.OptionsFilter.AllowFilter = False
        Me.fr_unmis.Visible = True
        Me.fr_unmis.VisibleIndex = 8
        Me.fr_unmis.Width = 70
        '
        'fr_quant
        '
        Me.fr_quant.AppearanceCell.Options.UseBackColor = True
        Me.fr_quant.AppearanceCell.Options.UseTextOptions = True
        Me.fr_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_quant.Caption = "Quantità"
        Me.fr_quant.Enabled = True
        Me.fr_quant.FieldName = "fr_quant"
        Me.fr_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_quant.Name = "fr_quant"
        Me.fr_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_quant.OptionsFilter.AllowFilter = False
        Me.fr_quant.Visible = True
        Me.fr_quant.VisibleIndex = 9
        Me.fr_quant.Width = 70
        '
        'fr_qtaric
        '
        Me.fr_qtaric.AppearanceCell.Options.UseBackColor = True
        Me.fr_qtaric.AppearanceCell.Options.UseTextOptions = True
        Me.fr_qtaric.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_qtaric.Caption = "Qta ric."
        Me.fr_qtaric.Enabled = True
        Me.fr_qtaric.FieldName = "fr_qtaric"
        Me.fr_qtaric.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_qtaric.Name = "fr_qtaric"
        Me.fr_qtaric.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_qtaric.OptionsFilter.AllowFilter = False
        Me.fr_qtaric.Visible = True
        Me.fr_qtaric.VisibleIndex = 10
        Me.fr_qtaric.Width = 70
        '
        'fr_note
        '
        Me.fr_note.AppearanceCell.Options.UseBackColor = True
        Me.fr_note.AppearanceCell.Options.UseTextOptions = True
        Me.fr_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_note.Caption = "Note"
        Me.fr_note.Enabled = True
        Me.fr_note.FieldName = "fr_note"
        Me.fr_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_note.Name = "fr_note"
        Me.fr_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_note.OptionsFilter.AllowFilter = False
        Me.fr_note.Visible = True
        Me.fr_note.VisibleIndex = 11
        Me.fr_note.Width = 70
        '
        'fr_prezzo
        '
        Me.fr_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.fr_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.fr_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_prezzo.Caption = "Prezzo"
        Me.fr_prezzo.Enabled = True
        Me.fr_prezzo.FieldName = "fr_prezzo"
        Me.fr_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_prezzo.Name = "fr_prezzo"
        Me.fr_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_prezzo.OptionsFilter.AllowFilter = False
        Me.fr_prezzo.Visible = True
        Me.fr_prezzo.VisibleIndex = 12
        Me.fr_prezzo.Width = 70
        '
        'fr_scont1
        '
        Me.fr_scont1.AppearanceCell.Options.UseBackColor = True
        Me.fr_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.fr_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_scont1.Caption = "Sconto 1"
        Me.fr_scont1.Enabled = True
        Me.fr_scont1.FieldName = "fr_scont1"
        Me.fr_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_scont1.Name = "fr_scont1"
        Me.fr_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_scont1.OptionsFilter.AllowFilter = False
        Me.fr_scont1.Visible = True
        Me.fr_scont1.VisibleIndex = 13
        Me.fr_scont1.Width = 70
        '
        'fr_scont2
        '
        Me.fr_scont2.AppearanceCell.Options.UseBackColor = True
        Me.fr_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.fr_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_scont2.Caption = "Sconto 2"
        Me.fr_scont2.Enabled = True
        Me.fr_scont2.FieldName = "fr_scont2"
        Me.fr_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_scont2.Name = "fr_scont2"
        Me.fr_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_scont2.OptionsFilter.AllowFilter = False
        Me.fr_scont2.Visible = True
        Me.fr_scont2.VisibleIndex = 14
        Me.fr_scont2.Width = 70
        '
        'fr_scont3
        '
        Me.fr_scont3.AppearanceCell.Options.UseBackColor = True
        Me.fr_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.fr_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_scont3.Caption = "Sconto 3"
        Me.fr_scont3.Enabled = True
        Me.fr_scont3.FieldName = "fr_scont3"
        Me.fr_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_scont3.Name = "fr_scont3"
        Me.fr_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_scont3.OptionsFilter.AllowFilter = False
        Me.fr_scont3.Visible = True
        Me.fr_scont3.VisibleIndex = 15
        Me.fr_scont3.Width = 70
        '
        'fr_scont4
        '
        Me.fr_scont4.AppearanceCell.Options.UseBackColor = True
        Me.fr_scont4.AppearanceCell.Options.UseTextOptions = True
        Me.fr_scont4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_scont4.Caption = "Sconto 4"
        Me.fr_scont4.Enabled = True
        Me.fr_scont4.FieldName = "fr_scont4"
        Me.fr_scont4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_scont4.Name = "fr_scont4"
        Me.fr_scont4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_scont4.OptionsFilter.AllowFilter = False
        Me.fr_scont4.Visible = True
        Me.fr_scont4.VisibleIndex = 16
        Me.fr_scont4.Width = 70
        '
        'fr_scont5
        '
        Me.fr_scont5.AppearanceCell.Options.UseBackColor = True
        Me.fr_scont5.AppearanceCell.Options.UseTextOptions = True
        Me.fr_scont5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_scont5.Caption = "Sconto 5"
        Me.fr_scont5.Enabled = True
        Me.fr_scont5.FieldName = "fr_scont5"
        Me.fr_scont5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_scont5.Name = "fr_scont5"
        Me.fr_scont5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_scont5.OptionsFilter.AllowFilter = False
        Me.fr_scont5.Visible = True
        Me.fr_scont5.VisibleIndex = 17
        Me.fr_scont5.Width = 70
        '
        'fr_scont6
        '
        Me.fr_scont6.AppearanceCell.Options.UseBackColor = True
        Me.fr_scont6.AppearanceCell.Options.UseTextOptions = True
        Me.fr_scont6.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_scont6.Caption = "Sconto 6"
        Me.fr_scont6.Enabled = True
        Me.fr_scont6.FieldName = "fr_scont6"
        Me.fr_scont6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_scont6.Name = "fr_scont6"
        Me.fr_scont6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_scont6.OptionsFilter.AllowFilter = False
        Me.fr_scont6.Visible = True
        Me.fr_scont6.VisibleIndex = 18
        Me.fr_scont6.Width = 70
        '
        'fr_stasino
        '
        Me.fr_stasino.AppearanceCell.Options.UseBackColor = True
        Me.fr_stasino.AppearanceCell.Options.UseTextOptions = True
        Me.fr_stasino.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fr_stasino.Caption = "Stampa riga"
        Me.fr_stasino.Enabled = True
        Me.fr_stasino.FieldName = "fr_stasino"
        Me.fr_stasino.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.fr_stasino.Name = "fr_stasino"
        Me.fr_stasino.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.fr_stasino.OptionsFilter.AllowFilter = False
        Me.fr_stasino.Visible = True
        Me.fr_stasino.VisibleIndex = 19
        '
        'fmPromo
        '
        Me.fmPromo.AllowDrop = True
        Me.fmPromo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPromo.Appearance.Options.UseBackColor = True
        Me.fmPromo.Controls.Add(Me.lbDestinazione)
        Me.fmPromo.Controls.Add(Me.lbCliente)
        Me.fmPromo.Controls.Add(Me.ckDestinazione)
        Me.fmPromo.Controls.Add(Me.grFreq)
        Me.fmPromo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmPromo.Location = New System.Drawing.Point(0, 29)
        Me.fmPromo.Name = "fmPromo"
        Me.fmPromo.Size = New System.Drawing.Size(669, 408)
        Me.fmPromo.Text = "OPZIONI"
        '
        'lbDestinazione
        '
        Me.lbDestinazione.AutoEllipsis = True
        Me.lbDestinazione.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinazione.Location = New System.Drawing.Point(4, 72)
        Me.lbDestinazione.Name = "lbDestinazione"
        Me.lbDestinazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Sunken
        Me.lbDestinazione.Size = New System.Drawing.Size(368, 20)
        Me.lbDestinazione.Text = "Destinazione"
        Me.lbDestinazione.UseMnemonic = False
        '
        'lbCliente
        '
        Me.lbCliente.AutoEllipsis = True
        Me.lbCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbCliente.Location = New System.Drawing.Point(4, 24)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Sunken
        Me.lbCliente.Size = New System.Drawing.Size(368, 44)
        Me.lbCliente.Text = "Cliente"
        Me.lbCliente.UseMnemonic = False
        '
        'ckDestinazione
        '
        Me.ckDestinazione.Location = New System.Drawing.Point(504, 24)
        Me.ckDestinazione.Name = "ckDestinazione"
        Me.ckDestinazione.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.None
        Me.ckDestinazione.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDestinazione.Properties.Appearance.Options.UseBackColor = True
        Me.ckDestinazione.Properties.AutoHeight = False
        Me.ckDestinazione.Properties.Caption = "Solo destinazione"
        Me.ckDestinazione.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckDestinazione.Properties.PictureChecked = CType(resources.GetObject("ckDestinazione.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckDestinazione.Properties.PictureUnchecked = CType(resources.GetObject("ckDestinazione.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckDestinazione.Size = New System.Drawing.Size(144, 20)
        '
        'FRMHHFREQ
        '
        Me.ClientSize = New System.Drawing.Size(669, 437)
        Me.Controls.Add(Me.fmPromo)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MinimizeBox = False
        Me.Name = "FRMHHFREQ"
        Me.Text = "SELEZIONE FREQUENTI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPromo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPromo.ResumeLayout(False)
        CType(Me.ckDestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
