Imports SytaVan.CLN__STD
Imports SytaVan.CLS_STRING

Partial Class FRMHHMOCO
    Inherits SytaVan.FRM__CHIL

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.fmMoco = New SytaVan.NTSGroupBox()
        Me.lbMassaVol = New SytaVan.NTSLabel()
        Me.edMassaVolMC = New SytaVan.NTSTextBoxNum()
        Me.edMassaVolMF = New SytaVan.NTSTextBoxNum()
        Me.xxCausaleCarico = New SytaVan.NTSLabel()
        Me.xxCausaleScarico = New SytaVan.NTSLabel()
        Me.edCausaleScarico = New SytaVan.NTSTextBoxNum()
        Me.edCausaleCarico = New SytaVan.NTSTextBoxNum()
        Me.lbCausaleScarico = New SytaVan.NTSLabel()
        Me.lbCausaleCarico = New SytaVan.NTSLabel()
        Me.lbPercentualeProduzione = New SytaVan.NTSLabel()
        Me.edPercentualeProduzione = New SytaVan.NTSTextBoxNum()
        Me.lbZuccheriMostoFermo = New SytaVan.NTSLabel()
        Me.edZucceheriMostoFermo = New SytaVan.NTSTextBoxNum()
        Me.lbZucceheriConcentrato = New SytaVan.NTSLabel()
        Me.edZucceheriConcentrato = New SytaVan.NTSTextBoxNum()
        Me.lbQtaProdotta = New SytaVan.NTSLabel()
        Me.xxMostoConcentrato = New SytaVan.NTSLabel()
        Me.xxMostoFermo = New SytaVan.NTSLabel()
        Me.edQtaProdotta = New SytaVan.NTSTextBoxNum()
        Me.edMostoFermo = New SytaVan.NTSTextBoxStr()
        Me.edMostoConcentrato = New SytaVan.NTSTextBoxStr()
        Me.lbMostoFermo = New SytaVan.NTSLabel()
        Me.lbDocumento = New SytaVan.NTSLabel()
        Me.lbMostoConcentrato = New SytaVan.NTSLabel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMoco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmMoco.SuspendLayout()
        CType(Me.edMassaVolMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMassaVolMF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCausaleScarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCausaleCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPercentualeProduzione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edZucceheriMostoFermo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edZucceheriConcentrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaProdotta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMostoFermo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMostoConcentrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(763, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 474)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(763, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 454)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(763, 20)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 454)
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'fmMoco
        '
        Me.fmMoco.AllowDrop = True
        Me.fmMoco.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmMoco.Appearance.Options.UseBackColor = True
        Me.fmMoco.Controls.Add(Me.lbMassaVol)
        Me.fmMoco.Controls.Add(Me.edMassaVolMC)
        Me.fmMoco.Controls.Add(Me.edMassaVolMF)
        Me.fmMoco.Controls.Add(Me.xxCausaleCarico)
        Me.fmMoco.Controls.Add(Me.xxCausaleScarico)
        Me.fmMoco.Controls.Add(Me.edCausaleScarico)
        Me.fmMoco.Controls.Add(Me.edCausaleCarico)
        Me.fmMoco.Controls.Add(Me.lbCausaleScarico)
        Me.fmMoco.Controls.Add(Me.lbCausaleCarico)
        Me.fmMoco.Controls.Add(Me.lbPercentualeProduzione)
        Me.fmMoco.Controls.Add(Me.edPercentualeProduzione)
        Me.fmMoco.Controls.Add(Me.lbZuccheriMostoFermo)
        Me.fmMoco.Controls.Add(Me.edZucceheriMostoFermo)
        Me.fmMoco.Controls.Add(Me.lbZucceheriConcentrato)
        Me.fmMoco.Controls.Add(Me.edZucceheriConcentrato)
        Me.fmMoco.Controls.Add(Me.lbQtaProdotta)
        Me.fmMoco.Controls.Add(Me.xxMostoConcentrato)
        Me.fmMoco.Controls.Add(Me.xxMostoFermo)
        Me.fmMoco.Controls.Add(Me.edQtaProdotta)
        Me.fmMoco.Controls.Add(Me.edMostoFermo)
        Me.fmMoco.Controls.Add(Me.edMostoConcentrato)
        Me.fmMoco.Controls.Add(Me.lbMostoFermo)
        Me.fmMoco.Controls.Add(Me.lbDocumento)
        Me.fmMoco.Controls.Add(Me.lbMostoConcentrato)
        Me.fmMoco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmMoco.Location = New System.Drawing.Point(0, 20)
        Me.fmMoco.Name = "fmMoco"
        Me.fmMoco.Size = New System.Drawing.Size(763, 454)
        Me.fmMoco.Text = "PARAMETRI"
        '
        'lbMassaVol
        '
        Me.lbMassaVol.BackColor = System.Drawing.Color.Transparent
        Me.lbMassaVol.Location = New System.Drawing.Point(4, 312)
        Me.lbMassaVol.Name = "lbMassaVol"
        Me.lbMassaVol.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbMassaVol.Size = New System.Drawing.Size(168, 20)
        Me.lbMassaVol.Text = "Massa vol. concentrato/fermo"
        Me.lbMassaVol.UseMnemonic = False
        '
        'edMassaVolMC
        '
        Me.edMassaVolMC.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMassaVolMC.EditValue = "0"
        Me.edMassaVolMC.Location = New System.Drawing.Point(176, 312)
        Me.edMassaVolMC.Name = "edMassaVolMC"
        Me.edMassaVolMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMassaVolMC.Properties.MaxLength = 65536
        Me.edMassaVolMC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMassaVolMC.Size = New System.Drawing.Size(164, 20)
        '
        'edMassaVolMF
        '
        Me.edMassaVolMF.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMassaVolMF.EditValue = "0"
        Me.edMassaVolMF.Location = New System.Drawing.Point(344, 312)
        Me.edMassaVolMF.Name = "edMassaVolMF"
        Me.edMassaVolMF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMassaVolMF.Properties.MaxLength = 65536
        Me.edMassaVolMF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMassaVolMF.Size = New System.Drawing.Size(164, 20)
        '
        'xxCausaleCarico
        '
        Me.xxCausaleCarico.AutoEllipsis = True
        Me.xxCausaleCarico.BackColor = System.Drawing.Color.Transparent
        Me.xxCausaleCarico.Location = New System.Drawing.Point(344, 408)
        Me.xxCausaleCarico.Name = "xxCausaleCarico"
        Me.xxCausaleCarico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoSx
        Me.xxCausaleCarico.Size = New System.Drawing.Size(368, 20)
        Me.xxCausaleCarico.Text = "Causale carico"
        Me.xxCausaleCarico.UseMnemonic = False
        '
        'xxCausaleScarico
        '
        Me.xxCausaleScarico.AutoEllipsis = True
        Me.xxCausaleScarico.BackColor = System.Drawing.Color.Transparent
        Me.xxCausaleScarico.Location = New System.Drawing.Point(344, 360)
        Me.xxCausaleScarico.Name = "xxCausaleScarico"
        Me.xxCausaleScarico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoSx
        Me.xxCausaleScarico.Size = New System.Drawing.Size(368, 20)
        Me.xxCausaleScarico.Text = "Causale scarico"
        Me.xxCausaleScarico.UseMnemonic = False
        '
        'edCausaleScarico
        '
        Me.edCausaleScarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCausaleScarico.EditValue = "0"
        Me.edCausaleScarico.Location = New System.Drawing.Point(176, 360)
        Me.edCausaleScarico.Name = "edCausaleScarico"
        Me.edCausaleScarico.Properties.Appearance.Options.UseTextOptions = True
        Me.edCausaleScarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCausaleScarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCausaleScarico.Properties.MaxLength = 65536
        Me.edCausaleScarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCausaleScarico.Size = New System.Drawing.Size(164, 20)
        '
        'edCausaleCarico
        '
        Me.edCausaleCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCausaleCarico.EditValue = "0"
        Me.edCausaleCarico.Location = New System.Drawing.Point(176, 408)
        Me.edCausaleCarico.Name = "edCausaleCarico"
        Me.edCausaleCarico.Properties.Appearance.Options.UseTextOptions = True
        Me.edCausaleCarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCausaleCarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCausaleCarico.Properties.MaxLength = 65536
        Me.edCausaleCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCausaleCarico.Size = New System.Drawing.Size(164, 20)
        '
        'lbCausaleScarico
        '
        Me.lbCausaleScarico.BackColor = System.Drawing.Color.Transparent
        Me.lbCausaleScarico.Location = New System.Drawing.Point(4, 360)
        Me.lbCausaleScarico.Name = "lbCausaleScarico"
        Me.lbCausaleScarico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbCausaleScarico.Size = New System.Drawing.Size(168, 20)
        Me.lbCausaleScarico.Text = "Causale scarico"
        Me.lbCausaleScarico.UseMnemonic = False
        '
        'lbCausaleCarico
        '
        Me.lbCausaleCarico.BackColor = System.Drawing.Color.Transparent
        Me.lbCausaleCarico.Location = New System.Drawing.Point(4, 408)
        Me.lbCausaleCarico.Name = "lbCausaleCarico"
        Me.lbCausaleCarico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbCausaleCarico.Size = New System.Drawing.Size(168, 20)
        Me.lbCausaleCarico.Text = "Causale carico"
        Me.lbCausaleCarico.UseMnemonic = False
        '
        'lbPercentualeProduzione
        '
        Me.lbPercentualeProduzione.BackColor = System.Drawing.Color.Transparent
        Me.lbPercentualeProduzione.Location = New System.Drawing.Point(4, 264)
        Me.lbPercentualeProduzione.Name = "lbPercentualeProduzione"
        Me.lbPercentualeProduzione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbPercentualeProduzione.Size = New System.Drawing.Size(168, 20)
        Me.lbPercentualeProduzione.Text = "Percentuale produzione"
        Me.lbPercentualeProduzione.UseMnemonic = False
        '
        'edPercentualeProduzione
        '
        Me.edPercentualeProduzione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPercentualeProduzione.EditValue = "0"
        Me.edPercentualeProduzione.Location = New System.Drawing.Point(176, 264)
        Me.edPercentualeProduzione.Name = "edPercentualeProduzione"
        Me.edPercentualeProduzione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPercentualeProduzione.Properties.MaxLength = 65536
        Me.edPercentualeProduzione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPercentualeProduzione.Size = New System.Drawing.Size(164, 20)
        '
        'lbZuccheriMostoFermo
        '
        Me.lbZuccheriMostoFermo.BackColor = System.Drawing.Color.Transparent
        Me.lbZuccheriMostoFermo.Location = New System.Drawing.Point(4, 216)
        Me.lbZuccheriMostoFermo.Name = "lbZuccheriMostoFermo"
        Me.lbZuccheriMostoFermo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbZuccheriMostoFermo.Size = New System.Drawing.Size(168, 20)
        Me.lbZuccheriMostoFermo.Text = "Zuccheri mosto fermo (g/KG)"
        Me.lbZuccheriMostoFermo.UseMnemonic = False
        '
        'edZucceheriMostoFermo
        '
        Me.edZucceheriMostoFermo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edZucceheriMostoFermo.EditValue = "0"
        Me.edZucceheriMostoFermo.Location = New System.Drawing.Point(176, 216)
        Me.edZucceheriMostoFermo.Name = "edZucceheriMostoFermo"
        Me.edZucceheriMostoFermo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edZucceheriMostoFermo.Properties.MaxLength = 65536
        Me.edZucceheriMostoFermo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edZucceheriMostoFermo.Size = New System.Drawing.Size(164, 20)
        '
        'lbZucceheriConcentrato
        '
        Me.lbZucceheriConcentrato.BackColor = System.Drawing.Color.Transparent
        Me.lbZucceheriConcentrato.Location = New System.Drawing.Point(4, 168)
        Me.lbZucceheriConcentrato.Name = "lbZucceheriConcentrato"
        Me.lbZucceheriConcentrato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbZucceheriConcentrato.Size = New System.Drawing.Size(168, 20)
        Me.lbZucceheriConcentrato.Text = "Zuccheri concentrato (g/KG)"
        Me.lbZucceheriConcentrato.UseMnemonic = False
        '
        'edZucceheriConcentrato
        '
        Me.edZucceheriConcentrato.Cursor = System.Windows.Forms.Cursors.Default
        Me.edZucceheriConcentrato.EditValue = "0"
        Me.edZucceheriConcentrato.Location = New System.Drawing.Point(176, 168)
        Me.edZucceheriConcentrato.Name = "edZucceheriConcentrato"
        Me.edZucceheriConcentrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edZucceheriConcentrato.Properties.MaxLength = 65536
        Me.edZucceheriConcentrato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edZucceheriConcentrato.Size = New System.Drawing.Size(164, 20)
        '
        'lbQtaProdotta
        '
        Me.lbQtaProdotta.BackColor = System.Drawing.Color.Transparent
        Me.lbQtaProdotta.Location = New System.Drawing.Point(4, 120)
        Me.lbQtaProdotta.Name = "lbQtaProdotta"
        Me.lbQtaProdotta.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbQtaProdotta.Size = New System.Drawing.Size(168, 20)
        Me.lbQtaProdotta.Text = "Quantità prodotta (KG)"
        Me.lbQtaProdotta.UseMnemonic = False
        '
        'xxMostoConcentrato
        '
        Me.xxMostoConcentrato.AutoEllipsis = True
        Me.xxMostoConcentrato.BackColor = System.Drawing.Color.Transparent
        Me.xxMostoConcentrato.Location = New System.Drawing.Point(344, 72)
        Me.xxMostoConcentrato.Name = "xxMostoConcentrato"
        Me.xxMostoConcentrato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoSx
        Me.xxMostoConcentrato.Size = New System.Drawing.Size(368, 20)
        Me.xxMostoConcentrato.Text = "Mosto concentrato"
        Me.xxMostoConcentrato.UseMnemonic = False
        '
        'xxMostoFermo
        '
        Me.xxMostoFermo.AutoEllipsis = True
        Me.xxMostoFermo.BackColor = System.Drawing.Color.Transparent
        Me.xxMostoFermo.Location = New System.Drawing.Point(344, 24)
        Me.xxMostoFermo.Name = "xxMostoFermo"
        Me.xxMostoFermo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoSx
        Me.xxMostoFermo.Size = New System.Drawing.Size(368, 20)
        Me.xxMostoFermo.Text = "Mosto fermo"
        Me.xxMostoFermo.UseMnemonic = False
        '
        'edQtaProdotta
        '
        Me.edQtaProdotta.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQtaProdotta.EditValue = "0"
        Me.edQtaProdotta.Location = New System.Drawing.Point(176, 120)
        Me.edQtaProdotta.Name = "edQtaProdotta"
        Me.edQtaProdotta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQtaProdotta.Properties.MaxLength = 65536
        Me.edQtaProdotta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQtaProdotta.Size = New System.Drawing.Size(164, 20)
        '
        'edMostoFermo
        '
        Me.edMostoFermo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMostoFermo.EditValue = ""
        Me.edMostoFermo.Location = New System.Drawing.Point(176, 24)
        Me.edMostoFermo.Name = "edMostoFermo"
        Me.edMostoFermo.Properties.Appearance.Options.UseTextOptions = True
        Me.edMostoFermo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edMostoFermo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMostoFermo.Properties.MaxLength = 65536
        Me.edMostoFermo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMostoFermo.Size = New System.Drawing.Size(164, 20)
        '
        'edMostoConcentrato
        '
        Me.edMostoConcentrato.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMostoConcentrato.EditValue = ""
        Me.edMostoConcentrato.Location = New System.Drawing.Point(176, 72)
        Me.edMostoConcentrato.Name = "edMostoConcentrato"
        Me.edMostoConcentrato.Properties.Appearance.Options.UseTextOptions = True
        Me.edMostoConcentrato.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edMostoConcentrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMostoConcentrato.Properties.MaxLength = 65536
        Me.edMostoConcentrato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMostoConcentrato.Size = New System.Drawing.Size(164, 20)
        '
        'lbMostoFermo
        '
        Me.lbMostoFermo.BackColor = System.Drawing.Color.Transparent
        Me.lbMostoFermo.Location = New System.Drawing.Point(4, 24)
        Me.lbMostoFermo.Name = "lbMostoFermo"
        Me.lbMostoFermo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbMostoFermo.Size = New System.Drawing.Size(168, 20)
        Me.lbMostoFermo.Text = "Mosto fermo"
        Me.lbMostoFermo.UseMnemonic = False
        '
        'lbDocumento
        '
        Me.lbDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lbDocumento.Location = New System.Drawing.Point(16, 59)
        Me.lbDocumento.Name = "lbDocumento"
        Me.lbDocumento.Size = New System.Drawing.Size(0, 17)
        Me.lbDocumento.UseMnemonic = False
        '
        'lbMostoConcentrato
        '
        Me.lbMostoConcentrato.BackColor = System.Drawing.Color.Transparent
        Me.lbMostoConcentrato.Location = New System.Drawing.Point(4, 72)
        Me.lbMostoConcentrato.Name = "lbMostoConcentrato"
        Me.lbMostoConcentrato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.PianoDritto
        Me.lbMostoConcentrato.Size = New System.Drawing.Size(168, 20)
        Me.lbMostoConcentrato.Text = "Mosto concentrato"
        Me.lbMostoConcentrato.UseMnemonic = False
        '
        'FRMHHMOCO
        '
        Me.ClientSize = New System.Drawing.Size(763, 474)
        Me.Controls.Add(Me.fmMoco)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMHHMOCO"
        Me.Text = "PRODUZIONE MOSTO CONCENTRATO"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMoco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmMoco.ResumeLayout(False)
        CType(Me.edMassaVolMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMassaVolMF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCausaleScarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCausaleCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPercentualeProduzione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edZucceheriMostoFermo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edZucceheriConcentrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaProdotta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMostoFermo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMostoConcentrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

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
    Public WithEvents lbDocumento As SytaVan.NTSLabel
    Public WithEvents lbMostoFermo As SytaVan.NTSLabel
    Public WithEvents lbMostoConcentrato As SytaVan.NTSLabel
    Public WithEvents fmMoco As SytaVan.NTSGroupBox
    Public WithEvents edQtaProdotta As SytaVan.NTSTextBoxNum
    Public WithEvents edMostoFermo As SytaVan.NTSTextBoxStr
    Public WithEvents edMostoConcentrato As SytaVan.NTSTextBoxStr
    Public WithEvents lbQtaProdotta As SytaVan.NTSLabel
    Public WithEvents xxMostoConcentrato As SytaVan.NTSLabel
    Public WithEvents xxMostoFermo As SytaVan.NTSLabel
    Public WithEvents xxCausaleCarico As SytaVan.NTSLabel
    Public WithEvents xxCausaleScarico As SytaVan.NTSLabel
    Public WithEvents edCausaleScarico As SytaVan.NTSTextBoxNum
    Public WithEvents edCausaleCarico As SytaVan.NTSTextBoxNum
    Public WithEvents lbCausaleScarico As SytaVan.NTSLabel
    Public WithEvents lbCausaleCarico As SytaVan.NTSLabel
    Public WithEvents lbPercentualeProduzione As SytaVan.NTSLabel
    Public WithEvents edPercentualeProduzione As SytaVan.NTSTextBoxNum
    Public WithEvents lbZuccheriMostoFermo As SytaVan.NTSLabel
    Public WithEvents edZucceheriMostoFermo As SytaVan.NTSTextBoxNum
    Public WithEvents lbZucceheriConcentrato As SytaVan.NTSLabel
    Public WithEvents edZucceheriConcentrato As SytaVan.NTSTextBoxNum
    Public WithEvents lbMassaVol As SytaVan.NTSLabel
    Public WithEvents edMassaVolMC As SytaVan.NTSTextBoxNum
    Public WithEvents edMassaVolMF As SytaVan.NTSTextBoxNum
End Class
