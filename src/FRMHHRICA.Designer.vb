Partial Class FRMHHRICA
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

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMHHRICA))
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
        Me.fmPartitaPrimaria = New SytaVan.NTSGroupBox()
        Me.lbContoLavVinoPrincipale = New SytaVan.NTSLabel()
        Me.edContoLavVinoPrincipale = New SytaVan.NTSTextBoxStr()
        Me.xxLottoVinoPrincipale = New SytaVan.NTSLabel()
        Me.edLottoVinoPrincipale = New SytaVan.NTSTextBoxNum()
        Me.lbLottoVinoPrincipale = New SytaVan.NTSLabel()
        Me.xxCodVinoPrincipale = New SytaVan.NTSLabel()
        Me.lbCodVinoPrincipale = New SytaVan.NTSLabel()
        Me.edCodVinoPrincipale = New SytaVan.NTSTextBoxStr()
        Me.edQtaVinoPrincipale = New SytaVan.NTSTextBoxNum()
        Me.lbQtaVinoPrincipale = New SytaVan.NTSLabel()
        Me.xxCausaleScarico = New SytaVan.NTSLabel()
        Me.lbCausaleScarico = New SytaVan.NTSLabel()
        Me.edCausaleScarico = New SytaVan.NTSTextBoxNum()
        Me.fmPartitaSecondaria = New SytaVan.NTSGroupBox()
        Me.lbLottoVinoSecondario = New SytaVan.NTSLabel()
        Me.lbContoLavVinoSecondario = New SytaVan.NTSLabel()
        Me.edContoLavVinoSecondario = New SytaVan.NTSTextBoxStr()
        Me.xxLottoVinoSecondario = New SytaVan.NTSLabel()
        Me.edLottoVinoSecondario = New SytaVan.NTSTextBoxNum()
        Me.xxCodVinoSecondario = New SytaVan.NTSLabel()
        Me.lbCodVinoSecondario = New SytaVan.NTSLabel()
        Me.edCodVinoSecondario = New SytaVan.NTSTextBoxStr()
        Me.edQtaVinoSecondario = New SytaVan.NTSTextBoxNum()
        Me.lbQtaVinoSecondario = New SytaVan.NTSLabel()
        Me.fmPartitaOttenuta = New SytaVan.NTSGroupBox()
        Me.xxCausaleCarico = New SytaVan.NTSLabel()
        Me.edCausaleCarico = New SytaVan.NTSTextBoxNum()
        Me.lbCausaleCarico = New SytaVan.NTSLabel()
        Me.lbNoteVinoOttenuto = New SytaVan.NTSLabel()
        Me.edAltroVinoOttenuto = New SytaVan.NTSTextBoxStr()
        Me.xxLottoVinoOttenuto = New SytaVan.NTSLabel()
        Me.edLottoVinoOttenuto = New SytaVan.NTSTextBoxNum()
        Me.lbLottoVinoOttenuto = New SytaVan.NTSLabel()
        Me.xxCodVinoOttenuto = New SytaVan.NTSLabel()
        Me.lbCodVinoOttenuto = New SytaVan.NTSLabel()
        Me.edCodVinoOttenuto = New SytaVan.NTSTextBoxStr()
        Me.edQtaVinoOttenuto = New SytaVan.NTSTextBoxNum()
        Me.lbQtaVinoOttenuto = New SytaVan.NTSLabel()
        Me.fmMoco = New SytaVan.NTSGroupBox()
        Me.ckTagliata = New SytaVan.NTSCheckBox()
        Me.ckRiqualificata = New SytaVan.NTSCheckBox()
        Me.ckDeclassata = New SytaVan.NTSCheckBox()
        Me.ckRiclassificata = New SytaVan.NTSCheckBox()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPartitaPrimaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPartitaPrimaria.SuspendLayout()
        CType(Me.edContoLavVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLottoVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCausaleScarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPartitaSecondaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPartitaSecondaria.SuspendLayout()
        CType(Me.edContoLavVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLottoVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPartitaOttenuta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPartitaOttenuta.SuspendLayout()
        CType(Me.edCausaleCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAltroVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLottoVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMoco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmMoco.SuspendLayout()
        CType(Me.ckTagliata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRiqualificata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDeclassata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRiclassificata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 537)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(763, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 517)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(763, 20)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 517)
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'fmPartitaPrimaria
        '
        Me.fmPartitaPrimaria.AllowDrop = True
        Me.fmPartitaPrimaria.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPartitaPrimaria.Appearance.Options.UseBackColor = True
        Me.fmPartitaPrimaria.Controls.Add(Me.lbContoLavVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.edContoLavVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.xxLottoVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.edLottoVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.lbLottoVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.xxCodVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.lbCodVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.edCodVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.edQtaVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.lbQtaVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.xxCausaleScarico)
        Me.fmPartitaPrimaria.Controls.Add(Me.lbCausaleScarico)
        Me.fmPartitaPrimaria.Controls.Add(Me.edCausaleScarico)
        Me.fmPartitaPrimaria.Location = New System.Drawing.Point(12, 24)
        Me.fmPartitaPrimaria.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPartitaPrimaria.Name = "fmPartitaPrimaria"
        Me.fmPartitaPrimaria.Size = New System.Drawing.Size(730, 160)
        Me.fmPartitaPrimaria.Text = "PARTITA PRINCIPALE (SCARICO)"
        '
        'lbContoLavVinoPrincipale
        '
        Me.lbContoLavVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.lbContoLavVinoPrincipale.Location = New System.Drawing.Point(11, 79)
        Me.lbContoLavVinoPrincipale.Name = "lbContoLavVinoPrincipale"
        Me.lbContoLavVinoPrincipale.Size = New System.Drawing.Size(67, 13)
        Me.lbContoLavVinoPrincipale.Text = "Conto lavor."
        Me.lbContoLavVinoPrincipale.UseMnemonic = False
        '
        'edContoLavVinoPrincipale
        '
        Me.edContoLavVinoPrincipale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoLavVinoPrincipale.EditValue = ""
        Me.edContoLavVinoPrincipale.Location = New System.Drawing.Point(93, 76)
        Me.edContoLavVinoPrincipale.Name = "edContoLavVinoPrincipale"
        Me.edContoLavVinoPrincipale.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoLavVinoPrincipale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edContoLavVinoPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoLavVinoPrincipale.Properties.MaxLength = 65536
        Me.edContoLavVinoPrincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoLavVinoPrincipale.Size = New System.Drawing.Size(277, 20)
        '
        'xxLottoVinoPrincipale
        '
        Me.xxLottoVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.xxLottoVinoPrincipale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxLottoVinoPrincipale.Location = New System.Drawing.Point(189, 54)
        Me.xxLottoVinoPrincipale.Name = "xxLottoVinoPrincipale"
        Me.xxLottoVinoPrincipale.Size = New System.Drawing.Size(368, 20)
        Me.xxLottoVinoPrincipale.Text = "Lotto vino principale"
        Me.xxLottoVinoPrincipale.UseMnemonic = False
        '
        'edLottoVinoPrincipale
        '
        Me.edLottoVinoPrincipale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLottoVinoPrincipale.EditValue = "0"
        Me.edLottoVinoPrincipale.Location = New System.Drawing.Point(93, 52)
        Me.edLottoVinoPrincipale.Name = "edLottoVinoPrincipale"
        Me.edLottoVinoPrincipale.Properties.Appearance.Options.UseTextOptions = True
        Me.edLottoVinoPrincipale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLottoVinoPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLottoVinoPrincipale.Properties.MaxLength = 65536
        Me.edLottoVinoPrincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLottoVinoPrincipale.Size = New System.Drawing.Size(78, 20)
        '
        'lbLottoVinoPrincipale
        '
        Me.lbLottoVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.lbLottoVinoPrincipale.Location = New System.Drawing.Point(11, 55)
        Me.lbLottoVinoPrincipale.Name = "lbLottoVinoPrincipale"
        Me.lbLottoVinoPrincipale.Size = New System.Drawing.Size(32, 13)
        Me.lbLottoVinoPrincipale.Text = "Lotto"
        Me.lbLottoVinoPrincipale.UseMnemonic = False
        '
        'xxCodVinoPrincipale
        '
        Me.xxCodVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.xxCodVinoPrincipale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxCodVinoPrincipale.Location = New System.Drawing.Point(267, 29)
        Me.xxCodVinoPrincipale.Name = "xxCodVinoPrincipale"
        Me.xxCodVinoPrincipale.Size = New System.Drawing.Size(368, 20)
        Me.xxCodVinoPrincipale.Text = "Vino principale"
        Me.xxCodVinoPrincipale.UseMnemonic = False
        '
        'lbCodVinoPrincipale
        '
        Me.lbCodVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.lbCodVinoPrincipale.Location = New System.Drawing.Point(4, 24)
        Me.lbCodVinoPrincipale.Name = "lbCodVinoPrincipale"
        Me.lbCodVinoPrincipale.Size = New System.Drawing.Size(68, 20)
        Me.lbCodVinoPrincipale.Text = "Codice vino"
        Me.lbCodVinoPrincipale.UseMnemonic = False
        '
        'edCodVinoPrincipale
        '
        Me.edCodVinoPrincipale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodVinoPrincipale.EditValue = ""
        Me.edCodVinoPrincipale.Location = New System.Drawing.Point(93, 27)
        Me.edCodVinoPrincipale.Name = "edCodVinoPrincipale"
        Me.edCodVinoPrincipale.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodVinoPrincipale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edCodVinoPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodVinoPrincipale.Properties.MaxLength = 65536
        Me.edCodVinoPrincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodVinoPrincipale.Size = New System.Drawing.Size(165, 20)
        '
        'edQtaVinoPrincipale
        '
        Me.edQtaVinoPrincipale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQtaVinoPrincipale.EditValue = "0"
        Me.edQtaVinoPrincipale.Location = New System.Drawing.Point(93, 102)
        Me.edQtaVinoPrincipale.Name = "edQtaVinoPrincipale"
        Me.edQtaVinoPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQtaVinoPrincipale.Properties.MaxLength = 65536
        Me.edQtaVinoPrincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQtaVinoPrincipale.Size = New System.Drawing.Size(104, 20)
        '
        'lbQtaVinoPrincipale
        '
        Me.lbQtaVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.lbQtaVinoPrincipale.Location = New System.Drawing.Point(11, 105)
        Me.lbQtaVinoPrincipale.Name = "lbQtaVinoPrincipale"
        Me.lbQtaVinoPrincipale.Size = New System.Drawing.Size(71, 13)
        Me.lbQtaVinoPrincipale.Text = "Quantità (LT)"
        Me.lbQtaVinoPrincipale.UseMnemonic = False
        '
        'xxCausaleScarico
        '
        Me.xxCausaleScarico.BackColor = System.Drawing.Color.Transparent
        Me.xxCausaleScarico.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxCausaleScarico.Location = New System.Drawing.Point(161, 131)
        Me.xxCausaleScarico.Name = "xxCausaleScarico"
        Me.xxCausaleScarico.Size = New System.Drawing.Size(368, 20)
        Me.xxCausaleScarico.Text = "Causale scarico"
        Me.xxCausaleScarico.UseMnemonic = False
        '
        'lbCausaleScarico
        '
        Me.lbCausaleScarico.BackColor = System.Drawing.Color.Transparent
        Me.lbCausaleScarico.Location = New System.Drawing.Point(11, 132)
        Me.lbCausaleScarico.Name = "lbCausaleScarico"
        Me.lbCausaleScarico.Size = New System.Drawing.Size(45, 13)
        Me.lbCausaleScarico.Text = "Causale"
        Me.lbCausaleScarico.UseMnemonic = False
        '
        'edCausaleScarico
        '
        Me.edCausaleScarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCausaleScarico.EditValue = "0"
        Me.edCausaleScarico.Location = New System.Drawing.Point(93, 129)
        Me.edCausaleScarico.Name = "edCausaleScarico"
        Me.edCausaleScarico.Properties.Appearance.Options.UseTextOptions = True
        Me.edCausaleScarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCausaleScarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCausaleScarico.Properties.MaxLength = 65536
        Me.edCausaleScarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCausaleScarico.Size = New System.Drawing.Size(54, 20)
        '
        'fmPartitaSecondaria
        '
        Me.fmPartitaSecondaria.AllowDrop = True
        Me.fmPartitaSecondaria.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPartitaSecondaria.Appearance.Options.UseBackColor = True
        Me.fmPartitaSecondaria.Controls.Add(Me.lbLottoVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbContoLavVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.edContoLavVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.xxLottoVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.edLottoVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.xxCodVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbCodVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.edCodVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.edQtaVinoSecondario)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbQtaVinoSecondario)
        Me.fmPartitaSecondaria.Location = New System.Drawing.Point(12, 220)
        Me.fmPartitaSecondaria.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPartitaSecondaria.Name = "fmPartitaSecondaria"
        Me.fmPartitaSecondaria.Size = New System.Drawing.Size(730, 128)
        Me.fmPartitaSecondaria.Text = "PARTITA SECONDARIA"
        '
        'lbLottoVinoSecondario
        '
        Me.lbLottoVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.lbLottoVinoSecondario.Location = New System.Drawing.Point(11, 50)
        Me.lbLottoVinoSecondario.Name = "lbLottoVinoSecondario"
        Me.lbLottoVinoSecondario.Size = New System.Drawing.Size(32, 13)
        Me.lbLottoVinoSecondario.Text = "Lotto"
        Me.lbLottoVinoSecondario.UseMnemonic = False
        '
        'lbContoLavVinoSecondario
        '
        Me.lbContoLavVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.lbContoLavVinoSecondario.Location = New System.Drawing.Point(11, 74)
        Me.lbContoLavVinoSecondario.Name = "lbContoLavVinoSecondario"
        Me.lbContoLavVinoSecondario.Size = New System.Drawing.Size(67, 13)
        Me.lbContoLavVinoSecondario.Text = "Conto lavor."
        Me.lbContoLavVinoSecondario.UseMnemonic = False
        '
        'edContoLavVinoSecondario
        '
        Me.edContoLavVinoSecondario.Cursor = System.Windows.Forms.Cursors.Default
        Me.edContoLavVinoSecondario.EditValue = ""
        Me.edContoLavVinoSecondario.Location = New System.Drawing.Point(93, 71)
        Me.edContoLavVinoSecondario.Name = "edContoLavVinoSecondario"
        Me.edContoLavVinoSecondario.Properties.Appearance.Options.UseTextOptions = True
        Me.edContoLavVinoSecondario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edContoLavVinoSecondario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edContoLavVinoSecondario.Properties.MaxLength = 65536
        Me.edContoLavVinoSecondario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edContoLavVinoSecondario.Size = New System.Drawing.Size(277, 20)
        '
        'xxLottoVinoSecondario
        '
        Me.xxLottoVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.xxLottoVinoSecondario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxLottoVinoSecondario.Location = New System.Drawing.Point(189, 49)
        Me.xxLottoVinoSecondario.Name = "xxLottoVinoSecondario"
        Me.xxLottoVinoSecondario.Size = New System.Drawing.Size(368, 20)
        Me.xxLottoVinoSecondario.Text = "Lotto vino secondario"
        Me.xxLottoVinoSecondario.UseMnemonic = False
        '
        'edLottoVinoSecondario
        '
        Me.edLottoVinoSecondario.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLottoVinoSecondario.EditValue = "0"
        Me.edLottoVinoSecondario.Location = New System.Drawing.Point(93, 47)
        Me.edLottoVinoSecondario.Name = "edLottoVinoSecondario"
        Me.edLottoVinoSecondario.Properties.Appearance.Options.UseTextOptions = True
        Me.edLottoVinoSecondario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLottoVinoSecondario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLottoVinoSecondario.Properties.MaxLength = 65536
        Me.edLottoVinoSecondario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLottoVinoSecondario.Size = New System.Drawing.Size(78, 20)
        '
        'xxCodVinoSecondario
        '
        Me.xxCodVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.xxCodVinoSecondario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxCodVinoSecondario.Location = New System.Drawing.Point(267, 24)
        Me.xxCodVinoSecondario.Name = "xxCodVinoSecondario"
        Me.xxCodVinoSecondario.Size = New System.Drawing.Size(368, 20)
        Me.xxCodVinoSecondario.Text = "Vino secondario"
        Me.xxCodVinoSecondario.UseMnemonic = False
        '
        'lbCodVinoSecondario
        '
        Me.lbCodVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.lbCodVinoSecondario.Location = New System.Drawing.Point(11, 25)
        Me.lbCodVinoSecondario.Name = "lbCodVinoSecondario"
        Me.lbCodVinoSecondario.Size = New System.Drawing.Size(62, 13)
        Me.lbCodVinoSecondario.Text = "Codice vino"
        Me.lbCodVinoSecondario.UseMnemonic = False
        '
        'edCodVinoSecondario
        '
        Me.edCodVinoSecondario.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodVinoSecondario.EditValue = ""
        Me.edCodVinoSecondario.Location = New System.Drawing.Point(93, 22)
        Me.edCodVinoSecondario.Name = "edCodVinoSecondario"
        Me.edCodVinoSecondario.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodVinoSecondario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edCodVinoSecondario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodVinoSecondario.Properties.MaxLength = 65536
        Me.edCodVinoSecondario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodVinoSecondario.Size = New System.Drawing.Size(165, 20)
        '
        'edQtaVinoSecondario
        '
        Me.edQtaVinoSecondario.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQtaVinoSecondario.EditValue = "0"
        Me.edQtaVinoSecondario.Location = New System.Drawing.Point(93, 97)
        Me.edQtaVinoSecondario.Name = "edQtaVinoSecondario"
        Me.edQtaVinoSecondario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQtaVinoSecondario.Properties.MaxLength = 65536
        Me.edQtaVinoSecondario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQtaVinoSecondario.Size = New System.Drawing.Size(104, 20)
        '
        'lbQtaVinoSecondario
        '
        Me.lbQtaVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.lbQtaVinoSecondario.Location = New System.Drawing.Point(11, 100)
        Me.lbQtaVinoSecondario.Name = "lbQtaVinoSecondario"
        Me.lbQtaVinoSecondario.Size = New System.Drawing.Size(71, 13)
        Me.lbQtaVinoSecondario.Text = "Quantità (LT)"
        Me.lbQtaVinoSecondario.UseMnemonic = False
        '
        'fmPartitaOttenuta
        '
        Me.fmPartitaOttenuta.AllowDrop = True
        Me.fmPartitaOttenuta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPartitaOttenuta.Appearance.Options.UseBackColor = True
        Me.fmPartitaOttenuta.Controls.Add(Me.xxCausaleCarico)
        Me.fmPartitaOttenuta.Controls.Add(Me.edCausaleCarico)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbCausaleCarico)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbNoteVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edAltroVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.xxLottoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edLottoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbLottoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.xxCodVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbCodVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edCodVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edQtaVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbQtaVinoOttenuto)
        Me.fmPartitaOttenuta.Location = New System.Drawing.Point(12, 354)
        Me.fmPartitaOttenuta.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPartitaOttenuta.Name = "fmPartitaOttenuta"
        Me.fmPartitaOttenuta.Size = New System.Drawing.Size(730, 154)
        Me.fmPartitaOttenuta.Text = "PARTITA OTTENUTA"
        '
        'xxCausaleCarico
        '
        Me.xxCausaleCarico.BackColor = System.Drawing.Color.Transparent
        Me.xxCausaleCarico.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxCausaleCarico.Location = New System.Drawing.Point(158, 128)
        Me.xxCausaleCarico.Name = "xxCausaleCarico"
        Me.xxCausaleCarico.Size = New System.Drawing.Size(368, 20)
        Me.xxCausaleCarico.Text = "Causale carico"
        Me.xxCausaleCarico.UseMnemonic = False
        '
        'edCausaleCarico
        '
        Me.edCausaleCarico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCausaleCarico.EditValue = "0"
        Me.edCausaleCarico.Location = New System.Drawing.Point(93, 126)
        Me.edCausaleCarico.Name = "edCausaleCarico"
        Me.edCausaleCarico.Properties.Appearance.Options.UseTextOptions = True
        Me.edCausaleCarico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCausaleCarico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCausaleCarico.Properties.MaxLength = 65536
        Me.edCausaleCarico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCausaleCarico.Size = New System.Drawing.Size(55, 20)
        '
        'lbCausaleCarico
        '
        Me.lbCausaleCarico.BackColor = System.Drawing.Color.Transparent
        Me.lbCausaleCarico.Location = New System.Drawing.Point(11, 129)
        Me.lbCausaleCarico.Name = "lbCausaleCarico"
        Me.lbCausaleCarico.Size = New System.Drawing.Size(76, 13)
        Me.lbCausaleCarico.Text = "Causale carico"
        Me.lbCausaleCarico.UseMnemonic = False
        '
        'lbNoteVinoOttenuto
        '
        Me.lbNoteVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.lbNoteVinoOttenuto.Location = New System.Drawing.Point(11, 75)
        Me.lbNoteVinoOttenuto.Name = "lbNoteVinoOttenuto"
        Me.lbNoteVinoOttenuto.Size = New System.Drawing.Size(30, 13)
        Me.lbNoteVinoOttenuto.Text = "Altro"
        Me.lbNoteVinoOttenuto.UseMnemonic = False
        '
        'edAltroVinoOttenuto
        '
        Me.edAltroVinoOttenuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAltroVinoOttenuto.EditValue = ""
        Me.edAltroVinoOttenuto.Location = New System.Drawing.Point(93, 72)
        Me.edAltroVinoOttenuto.Name = "edAltroVinoOttenuto"
        Me.edAltroVinoOttenuto.Properties.Appearance.Options.UseTextOptions = True
        Me.edAltroVinoOttenuto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edAltroVinoOttenuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAltroVinoOttenuto.Properties.MaxLength = 65536
        Me.edAltroVinoOttenuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAltroVinoOttenuto.Size = New System.Drawing.Size(277, 20)
        '
        'xxLottoVinoOttenuto
        '
        Me.xxLottoVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.xxLottoVinoOttenuto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxLottoVinoOttenuto.Location = New System.Drawing.Point(189, 50)
        Me.xxLottoVinoOttenuto.Name = "xxLottoVinoOttenuto"
        Me.xxLottoVinoOttenuto.Size = New System.Drawing.Size(368, 20)
        Me.xxLottoVinoOttenuto.Text = "Lotto vino principale"
        Me.xxLottoVinoOttenuto.UseMnemonic = False
        '
        'edLottoVinoOttenuto
        '
        Me.edLottoVinoOttenuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLottoVinoOttenuto.EditValue = "0"
        Me.edLottoVinoOttenuto.Location = New System.Drawing.Point(93, 48)
        Me.edLottoVinoOttenuto.Name = "edLottoVinoOttenuto"
        Me.edLottoVinoOttenuto.Properties.Appearance.Options.UseTextOptions = True
        Me.edLottoVinoOttenuto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLottoVinoOttenuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLottoVinoOttenuto.Properties.MaxLength = 65536
        Me.edLottoVinoOttenuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLottoVinoOttenuto.Size = New System.Drawing.Size(78, 20)
        '
        'lbLottoVinoOttenuto
        '
        Me.lbLottoVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.lbLottoVinoOttenuto.Location = New System.Drawing.Point(11, 51)
        Me.lbLottoVinoOttenuto.Name = "lbLottoVinoOttenuto"
        Me.lbLottoVinoOttenuto.Size = New System.Drawing.Size(32, 13)
        Me.lbLottoVinoOttenuto.Text = "Lotto"
        Me.lbLottoVinoOttenuto.UseMnemonic = False
        '
        'xxCodVinoOttenuto
        '
        Me.xxCodVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.xxCodVinoOttenuto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxCodVinoOttenuto.Location = New System.Drawing.Point(267, 25)
        Me.xxCodVinoOttenuto.Name = "xxCodVinoOttenuto"
        Me.xxCodVinoOttenuto.Size = New System.Drawing.Size(368, 20)
        Me.xxCodVinoOttenuto.Text = "Vino ottenuto"
        Me.xxCodVinoOttenuto.UseMnemonic = False
        '
        'lbCodVinoOttenuto
        '
        Me.lbCodVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.lbCodVinoOttenuto.Location = New System.Drawing.Point(11, 26)
        Me.lbCodVinoOttenuto.Name = "lbCodVinoOttenuto"
        Me.lbCodVinoOttenuto.Size = New System.Drawing.Size(62, 13)
        Me.lbCodVinoOttenuto.Text = "Codice vino"
        Me.lbCodVinoOttenuto.UseMnemonic = False
        '
        'edCodVinoOttenuto
        '
        Me.edCodVinoOttenuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodVinoOttenuto.EditValue = ""
        Me.edCodVinoOttenuto.Location = New System.Drawing.Point(93, 23)
        Me.edCodVinoOttenuto.Name = "edCodVinoOttenuto"
        Me.edCodVinoOttenuto.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodVinoOttenuto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edCodVinoOttenuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodVinoOttenuto.Properties.MaxLength = 65536
        Me.edCodVinoOttenuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodVinoOttenuto.Size = New System.Drawing.Size(165, 20)
        '
        'edQtaVinoOttenuto
        '
        Me.edQtaVinoOttenuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQtaVinoOttenuto.EditValue = "0"
        Me.edQtaVinoOttenuto.Location = New System.Drawing.Point(93, 98)
        Me.edQtaVinoOttenuto.Name = "edQtaVinoOttenuto"
        Me.edQtaVinoOttenuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQtaVinoOttenuto.Properties.MaxLength = 65536
        Me.edQtaVinoOttenuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQtaVinoOttenuto.Size = New System.Drawing.Size(104, 20)
        '
        'lbQtaVinoOttenuto
        '
        Me.lbQtaVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.lbQtaVinoOttenuto.Location = New System.Drawing.Point(11, 101)
        Me.lbQtaVinoOttenuto.Name = "lbQtaVinoOttenuto"
        Me.lbQtaVinoOttenuto.Size = New System.Drawing.Size(71, 13)
        Me.lbQtaVinoOttenuto.Text = "Quantità (LT)"
        Me.lbQtaVinoOttenuto.UseMnemonic = False
        '
        'fmMoco
        '
        Me.fmMoco.AllowDrop = True
        Me.fmMoco.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmMoco.Appearance.Options.UseBackColor = True
        Me.fmMoco.Controls.Add(Me.ckTagliata)
        Me.fmMoco.Controls.Add(Me.ckRiqualificata)
        Me.fmMoco.Controls.Add(Me.ckDeclassata)
        Me.fmMoco.Controls.Add(Me.fmPartitaPrimaria)
        Me.fmMoco.Controls.Add(Me.fmPartitaSecondaria)
        Me.fmMoco.Controls.Add(Me.fmPartitaOttenuta)
        Me.fmMoco.Controls.Add(Me.ckRiclassificata)
        Me.fmMoco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmMoco.Location = New System.Drawing.Point(0, 20)
        Me.fmMoco.Name = "fmMoco"
        Me.fmMoco.Size = New System.Drawing.Size(763, 517)
        Me.fmMoco.Text = "PARAMETRI"
        '
        'ckTagliata
        '
        Me.ckTagliata.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckTagliata.Location = New System.Drawing.Point(609, 190)
        Me.ckTagliata.Name = "ckTagliata"
        Me.ckTagliata.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTagliata.Properties.Appearance.Options.UseBackColor = True
        Me.ckTagliata.Properties.Caption = "Tagliata"
        Me.ckTagliata.Properties.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.ckTagliata.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckTagliata.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckTagliata.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckTagliata.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckTagliata.Size = New System.Drawing.Size(133, 24)
        '
        'ckRiqualificata
        '
        Me.ckRiqualificata.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRiqualificata.Location = New System.Drawing.Point(394, 190)
        Me.ckRiqualificata.Name = "ckRiqualificata"
        Me.ckRiqualificata.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRiqualificata.Properties.Appearance.Options.UseBackColor = True
        Me.ckRiqualificata.Properties.Caption = "Riqualificata"
        Me.ckRiqualificata.Properties.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.ckRiqualificata.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckRiqualificata.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckRiqualificata.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckRiqualificata.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckRiqualificata.Size = New System.Drawing.Size(133, 24)
        '
        'ckDeclassata
        '
        Me.ckDeclassata.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDeclassata.Location = New System.Drawing.Point(185, 190)
        Me.ckDeclassata.Name = "ckDeclassata"
        Me.ckDeclassata.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDeclassata.Properties.Appearance.Options.UseBackColor = True
        Me.ckDeclassata.Properties.Caption = "Declassata"
        Me.ckDeclassata.Properties.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.ckDeclassata.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckDeclassata.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckDeclassata.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckDeclassata.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckDeclassata.Size = New System.Drawing.Size(133, 24)
        '
        'ckRiclassificata
        '
        Me.ckRiclassificata.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRiclassificata.Location = New System.Drawing.Point(12, 190)
        Me.ckRiclassificata.Name = "ckRiclassificata"
        Me.ckRiclassificata.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRiclassificata.Properties.Appearance.Options.UseBackColor = True
        Me.ckRiclassificata.Properties.Caption = "Riclassificata"
        Me.ckRiclassificata.Properties.CheckStyle = CType(16, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.ckRiclassificata.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckRiclassificata.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckRiclassificata.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckRiclassificata.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckRiclassificata.Size = New System.Drawing.Size(133, 24)
        '
        'FRMHHRICA
        '
        Me.ClientSize = New System.Drawing.Size(763, 537)
        Me.Controls.Add(Me.fmMoco)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMHHRICA"
        Me.Text = "RICLASSIFICAZIONE E/O ASSEMBLAGGI DI PARTITE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPartitaPrimaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPartitaPrimaria.ResumeLayout(False)
        CType(Me.edContoLavVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLottoVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCausaleScarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPartitaSecondaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPartitaSecondaria.ResumeLayout(False)
        CType(Me.edContoLavVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLottoVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaVinoSecondario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPartitaOttenuta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPartitaOttenuta.ResumeLayout(False)
        CType(Me.edCausaleCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAltroVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLottoVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMoco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmMoco.ResumeLayout(False)
        CType(Me.ckTagliata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRiqualificata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDeclassata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRiclassificata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents lbContoLavVinoPrincipale As SytaVan.NTSLabel
    Public WithEvents edContoLavVinoPrincipale As SytaVan.NTSTextBoxStr
    Public WithEvents xxLottoVinoPrincipale As SytaVan.NTSLabel
    Public WithEvents edLottoVinoPrincipale As SytaVan.NTSTextBoxNum
    Public WithEvents lbLottoVinoPrincipale As SytaVan.NTSLabel
    Public WithEvents lbLottoVinoSecondario As SytaVan.NTSLabel
    Public WithEvents lbContoLavVinoSecondario As SytaVan.NTSLabel
    Public WithEvents edContoLavVinoSecondario As SytaVan.NTSTextBoxStr
    Public WithEvents xxLottoVinoSecondario As SytaVan.NTSLabel
    Public WithEvents edLottoVinoSecondario As SytaVan.NTSTextBoxNum
    Public WithEvents xxCodVinoSecondario As SytaVan.NTSLabel
    Public WithEvents lbCodVinoSecondario As SytaVan.NTSLabel
    Public WithEvents edCodVinoSecondario As SytaVan.NTSTextBoxStr
    Public WithEvents edQtaVinoSecondario As SytaVan.NTSTextBoxNum
    Public WithEvents lbQtaVinoSecondario As SytaVan.NTSLabel
    Public WithEvents xxCausaleCarico As SytaVan.NTSLabel
    Public WithEvents edCausaleCarico As SytaVan.NTSTextBoxNum
    Public WithEvents lbCausaleCarico As SytaVan.NTSLabel
    Public WithEvents lbNoteVinoOttenuto As SytaVan.NTSLabel
    Public WithEvents edAltroVinoOttenuto As SytaVan.NTSTextBoxStr
    Public WithEvents xxLottoVinoOttenuto As SytaVan.NTSLabel
    Public WithEvents edLottoVinoOttenuto As SytaVan.NTSTextBoxNum
    Public WithEvents lbLottoVinoOttenuto As SytaVan.NTSLabel
    Public WithEvents xxCodVinoOttenuto As SytaVan.NTSLabel
    Public WithEvents lbCodVinoOttenuto As SytaVan.NTSLabel
    Public WithEvents edCodVinoOttenuto As SytaVan.NTSTextBoxStr
    Public WithEvents edQtaVinoOttenuto As SytaVan.NTSTextBoxNum
    Public WithEvents lbQtaVinoOttenuto As SytaVan.NTSLabel
    Public WithEvents ckRiqualificata As SytaVan.NTSCheckBox
    Public WithEvents ckDeclassata As SytaVan.NTSCheckBox
    Public WithEvents ckTagliata As SytaVan.NTSCheckBox

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents fmPartitaPrimaria As SytaVan.NTSGroupBox
    Public WithEvents fmPartitaSecondaria As SytaVan.NTSGroupBox
    Public WithEvents fmPartitaOttenuta As SytaVan.NTSGroupBox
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
    Public WithEvents lbCodVinoPrincipale As SytaVan.NTSLabel
    Public WithEvents fmMoco As SytaVan.NTSGroupBox
    Public WithEvents edQtaVinoPrincipale As SytaVan.NTSTextBoxNum
    Public WithEvents edCodVinoPrincipale As SytaVan.NTSTextBoxStr
    Public WithEvents lbQtaVinoPrincipale As SytaVan.NTSLabel
    Public WithEvents xxCodVinoPrincipale As SytaVan.NTSLabel
    Public WithEvents xxCausaleScarico As SytaVan.NTSLabel
    Public WithEvents edCausaleScarico As SytaVan.NTSTextBoxNum
    Public WithEvents lbCausaleScarico As SytaVan.NTSLabel
    Public WithEvents ckRiclassificata As SytaVan.NTSCheckBox
End Class
