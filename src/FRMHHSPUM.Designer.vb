Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STD_COMP
Imports SytaVan.CLE__APP
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Partial Public Class FRMHHSPUM

    Public WithEvents xxVascaVinoPrincipale As NTSLabel
    Public WithEvents edVascaVinoPrincipale As NTSTextBoxNum
    Public WithEvents edGradoVinoOttenuto As NTSTextBoxNum
    Public WithEvents edSaccarosioTotale As NTSTextBoxNum
    Public WithEvents lbSaccarosioTotale As NTSLabel
    Public WithEvents edMontegradiTotale As NTSTextBoxNum
    Public WithEvents lbMontegradiTotale As NTSLabel
    Public WithEvents edGradoTotale As NTSTextBoxNum
    Public WithEvents lbGradoTotale As NTSLabel
    Public WithEvents edGrammiHL As NTSTextBoxNum
    Public WithEvents lbGrammiHL As NTSLabel
    Public WithEvents cmdStampaSpum As NTSButton
    Public WithEvents edAnnoDichiarazione As NTSTextBoxNum
    Public WithEvents lbAnnoDichiarazione As NTSLabel
    Public WithEvents edNumDichiarazione As NTSTextBoxNum
    Public WithEvents lbNumDichiarazione As NTSLabel
    Public WithEvents xxVascaSciroppo As NTSLabel
    Public WithEvents edVascaSciroppo As NTSTextBoxNum
    Public WithEvents lbVascaSciroppo As NTSLabel
    Public WithEvents edOraDichiarazione As NTSTextBoxNum
    Public WithEvents lbOraDichiarazione As NTSLabel
    Public WithEvents lbDataDichiarazione As NTSLabel
    Public WithEvents NtsBarManager1 As WindowsForms.NTSBarManager
    Public WithEvents fmPartitaPrimaria As WindowsForms.NTSGroupBox
    Public WithEvents fmPartitaSecondaria As WindowsForms.NTSGroupBox
    Public WithEvents fmPartitaOttenuta As WindowsForms.NTSGroupBox
    Public WithEvents tlbMain As WindowsForms.NTSBar
    Public WithEvents tlbSalva As WindowsForms.NTSBarButtonItem
    Public WithEvents tlbRipristina As WindowsForms.NTSBarButtonItem
    Public WithEvents tlbZoom As WindowsForms.NTSBarButtonItem
    Public WithEvents tlbEsci As WindowsForms.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As WindowsForms.NTSBarButtonItem
    Public WithEvents lbCodVinoPrincipale As WindowsForms.NTSLabel
    Public WithEvents fmMoco As WindowsForms.NTSGroupBox
    Public WithEvents edQtaVinoPrincipale As WindowsForms.NTSTextBoxNum
    Public WithEvents edCodVinoPrincipale As WindowsForms.NTSTextBoxStr
    Public WithEvents lbQtaVinoPrincipale As WindowsForms.NTSLabel
    Public WithEvents xxCodVinoPrincipale As WindowsForms.NTSLabel
    Public WithEvents xxCausaleScarico As WindowsForms.NTSLabel
    Public WithEvents edCausaleScarico As WindowsForms.NTSTextBoxNum
    Public WithEvents lbCausaleScarico As WindowsForms.NTSLabel
    Public WithEvents lbVascaVinoPrincipale As WindowsForms.NTSLabel
    Public WithEvents xxLottoVinoPrincipale As WindowsForms.NTSLabel
    Public WithEvents edLottoVinoPrincipale As WindowsForms.NTSTextBoxStr
    Public WithEvents lbLottoVinoPrincipale As WindowsForms.NTSLabel
    Public WithEvents lbMetodo As WindowsForms.NTSLabel
    Public WithEvents edMetodo As WindowsForms.NTSTextBoxStr
    Public WithEvents edLitriTotale As WindowsForms.NTSTextBoxNum
    Public WithEvents lbQtaVinoSecondario As WindowsForms.NTSLabel
    Public WithEvents xxCausaleCarico As WindowsForms.NTSLabel
    Public WithEvents edCausaleCarico As WindowsForms.NTSTextBoxNum
    Public WithEvents lbCausaleCarico As WindowsForms.NTSLabel
    Public WithEvents lbGradoVinoOttenuto As WindowsForms.NTSLabel
    Public WithEvents xxLottoVinoOttenuto As WindowsForms.NTSLabel
    Public WithEvents edLottoVinoOttenuto As WindowsForms.NTSTextBoxStr
    Public WithEvents lbLottoVinoOttenuto As WindowsForms.NTSLabel
    Public WithEvents xxCodVinoOttenuto As WindowsForms.NTSLabel
    Public WithEvents lbCodVinoOttenuto As WindowsForms.NTSLabel
    Public WithEvents edCodVinoOttenuto As WindowsForms.NTSTextBoxStr
    Public WithEvents edQtaVinoOttenuto As WindowsForms.NTSTextBoxNum
    Public WithEvents lbQtaVinoOttenuto As WindowsForms.NTSLabel
    Public WithEvents cmdAggiungiProdotto As WindowsForms.NTSButton
    Public WithEvents edDataDichiarazione As WindowsForms.NTSTextBoxData
#Region " Codice generato da Progettazione Windows Form "

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NtsBarManager1 = New WindowsForms.NTSBarManager()
        Me.tlbMain = New WindowsForms.NTSBar()
        Me.tlbSalva = New WindowsForms.NTSBarButtonItem()
        Me.tlbRipristina = New WindowsForms.NTSBarButtonItem()
        Me.tlbZoom = New WindowsForms.NTSBarButtonItem()
        Me.tlbEsci = New WindowsForms.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlbGuida = New WindowsForms.NTSBarButtonItem()
        Me.edDataDichiarazione = New WindowsForms.NTSTextBoxData()
        Me.fmPartitaPrimaria = New WindowsForms.NTSGroupBox()
        Me.xxVascaVinoPrincipale = New WindowsForms.NTSLabel()
        Me.edVascaVinoPrincipale = New WindowsForms.NTSTextBoxNum()
        Me.lbVascaVinoPrincipale = New WindowsForms.NTSLabel()
        Me.xxLottoVinoPrincipale = New WindowsForms.NTSLabel()
        Me.edLottoVinoPrincipale = New WindowsForms.NTSTextBoxStr()
        Me.lbLottoVinoPrincipale = New WindowsForms.NTSLabel()
        Me.xxCodVinoPrincipale = New WindowsForms.NTSLabel()
        Me.lbCodVinoPrincipale = New WindowsForms.NTSLabel()
        Me.edCodVinoPrincipale = New WindowsForms.NTSTextBoxStr()
        Me.edQtaVinoPrincipale = New WindowsForms.NTSTextBoxNum()
        Me.lbQtaVinoPrincipale = New WindowsForms.NTSLabel()
        Me.xxCausaleScarico = New WindowsForms.NTSLabel()
        Me.lbCausaleScarico = New WindowsForms.NTSLabel()
        Me.edCausaleScarico = New WindowsForms.NTSTextBoxNum()
        Me.cmdAggiungiProdotto = New WindowsForms.NTSButton()
        Me.fmPartitaSecondaria = New WindowsForms.NTSGroupBox()
        Me.xxVascaSciroppo = New WindowsForms.NTSLabel()
        Me.edVascaSciroppo = New WindowsForms.NTSTextBoxNum()
        Me.lbVascaSciroppo = New WindowsForms.NTSLabel()
        Me.edOraDichiarazione = New WindowsForms.NTSTextBoxNum()
        Me.lbOraDichiarazione = New WindowsForms.NTSLabel()
        Me.lbDataDichiarazione = New WindowsForms.NTSLabel()
        Me.edAnnoDichiarazione = New WindowsForms.NTSTextBoxNum()
        Me.lbAnnoDichiarazione = New WindowsForms.NTSLabel()
        Me.edNumDichiarazione = New WindowsForms.NTSTextBoxNum()
        Me.lbNumDichiarazione = New WindowsForms.NTSLabel()
        Me.edGrammiHL = New WindowsForms.NTSTextBoxNum()
        Me.lbGrammiHL = New WindowsForms.NTSLabel()
        Me.edSaccarosioTotale = New WindowsForms.NTSTextBoxNum()
        Me.lbSaccarosioTotale = New WindowsForms.NTSLabel()
        Me.edMontegradiTotale = New WindowsForms.NTSTextBoxNum()
        Me.lbMontegradiTotale = New WindowsForms.NTSLabel()
        Me.edGradoTotale = New WindowsForms.NTSTextBoxNum()
        Me.lbGradoTotale = New WindowsForms.NTSLabel()
        Me.lbMetodo = New WindowsForms.NTSLabel()
        Me.edMetodo = New WindowsForms.NTSTextBoxStr()
        Me.edLitriTotale = New WindowsForms.NTSTextBoxNum()
        Me.lbQtaVinoSecondario = New WindowsForms.NTSLabel()
        Me.fmPartitaOttenuta = New WindowsForms.NTSGroupBox()
        Me.cmdStampaSpum = New WindowsForms.NTSButton()
        Me.edGradoVinoOttenuto = New WindowsForms.NTSTextBoxNum()
        Me.xxCausaleCarico = New WindowsForms.NTSLabel()
        Me.edCausaleCarico = New WindowsForms.NTSTextBoxNum()
        Me.lbCausaleCarico = New WindowsForms.NTSLabel()
        Me.lbGradoVinoOttenuto = New WindowsForms.NTSLabel()
        Me.xxLottoVinoOttenuto = New WindowsForms.NTSLabel()
        Me.edLottoVinoOttenuto = New WindowsForms.NTSTextBoxStr()
        Me.lbLottoVinoOttenuto = New WindowsForms.NTSLabel()
        Me.xxCodVinoOttenuto = New WindowsForms.NTSLabel()
        Me.lbCodVinoOttenuto = New WindowsForms.NTSLabel()
        Me.edCodVinoOttenuto = New WindowsForms.NTSTextBoxStr()
        Me.edQtaVinoOttenuto = New WindowsForms.NTSTextBoxNum()
        Me.lbQtaVinoOttenuto = New WindowsForms.NTSLabel()
        Me.fmMoco = New WindowsForms.NTSGroupBox()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataDichiarazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPartitaPrimaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPartitaPrimaria.SuspendLayout()
        CType(Me.edVascaVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLottoVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCausaleScarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPartitaSecondaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPartitaSecondaria.SuspendLayout()
        CType(Me.edVascaSciroppo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOraDichiarazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnoDichiarazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDichiarazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGrammiHL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSaccarosioTotale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMontegradiTotale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGradoTotale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMetodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLitriTotale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPartitaOttenuta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPartitaOttenuta.SuspendLayout()
        CType(Me.edGradoVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCausaleCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLottoVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMoco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmMoco.SuspendLayout()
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
        'edDataDichiarazione
        '
        Me.edDataDichiarazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataDichiarazione.Location = New System.Drawing.Point(357, 53)
        Me.edDataDichiarazione.Name = "edDataDichiarazione"
        Me.edDataDichiarazione.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataDichiarazione.Properties.Appearance.Options.UseBackColor = True
        Me.edDataDichiarazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataDichiarazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataDichiarazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataDichiarazione.Properties.MaxLength = 65536
        Me.edDataDichiarazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataDichiarazione.Size = New System.Drawing.Size(100, 20)
        '
        'fmPartitaPrimaria
        '
        Me.fmPartitaPrimaria.AllowDrop = True
        Me.fmPartitaPrimaria.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPartitaPrimaria.Appearance.Options.UseBackColor = True
        Me.fmPartitaPrimaria.Controls.Add(Me.xxVascaVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.edVascaVinoPrincipale)
        Me.fmPartitaPrimaria.Controls.Add(Me.lbVascaVinoPrincipale)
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
        Me.fmPartitaPrimaria.Controls.Add(Me.cmdAggiungiProdotto)
        Me.fmPartitaPrimaria.Location = New System.Drawing.Point(12, 24)
        Me.fmPartitaPrimaria.Name = "fmPartitaPrimaria"
        Me.fmPartitaPrimaria.Size = New System.Drawing.Size(730, 160)
        Me.fmPartitaPrimaria.Text = "PRODOTTO BASE (SCARICO)"
        '
        'xxVascaVinoPrincipale
        '
        Me.xxVascaVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.xxVascaVinoPrincipale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxVascaVinoPrincipale.Location = New System.Drawing.Point(161, 78)
        Me.xxVascaVinoPrincipale.Name = "xxVascaVinoPrincipale"
        Me.xxVascaVinoPrincipale.Size = New System.Drawing.Size(368, 20)
        Me.xxVascaVinoPrincipale.Text = "Vasca vino principale"
        Me.xxVascaVinoPrincipale.UseMnemonic = False
        '
        'edVascaVinoPrincipale
        '
        Me.edVascaVinoPrincipale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edVascaVinoPrincipale.EditValue = "0"
        Me.edVascaVinoPrincipale.Location = New System.Drawing.Point(93, 76)
        Me.edVascaVinoPrincipale.Name = "edVascaVinoPrincipale"
        Me.edVascaVinoPrincipale.Properties.Appearance.Options.UseTextOptions = True
        Me.edVascaVinoPrincipale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edVascaVinoPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edVascaVinoPrincipale.Properties.MaxLength = 65536
        Me.edVascaVinoPrincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edVascaVinoPrincipale.Size = New System.Drawing.Size(54, 20)
        '
        'lbVascaVinoPrincipale
        '
        Me.lbVascaVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.lbVascaVinoPrincipale.Location = New System.Drawing.Point(11, 79)
        Me.lbVascaVinoPrincipale.Name = "lbVascaVinoPrincipale"
        Me.lbVascaVinoPrincipale.Size = New System.Drawing.Size(35, 13)
        Me.lbVascaVinoPrincipale.Text = "Vasca"
        Me.lbVascaVinoPrincipale.UseMnemonic = False
        '
        'xxLottoVinoPrincipale
        '
        Me.xxLottoVinoPrincipale.BackColor = System.Drawing.Color.Transparent
        Me.xxLottoVinoPrincipale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxLottoVinoPrincipale.Location = New System.Drawing.Point(267, 54)
        Me.xxLottoVinoPrincipale.Name = "xxLottoVinoPrincipale"
        Me.xxLottoVinoPrincipale.Size = New System.Drawing.Size(368, 20)
        Me.xxLottoVinoPrincipale.Text = "Lotto vino principale"
        Me.xxLottoVinoPrincipale.UseMnemonic = False
        Me.xxLottoVinoPrincipale.Visible = False
        '
        'edLottoVinoPrincipale
        '
        Me.edLottoVinoPrincipale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLottoVinoPrincipale.EditValue = ""
        Me.edLottoVinoPrincipale.Location = New System.Drawing.Point(93, 52)
        Me.edLottoVinoPrincipale.Name = "edLottoVinoPrincipale"
        Me.edLottoVinoPrincipale.Properties.Appearance.Options.UseTextOptions = True
        Me.edLottoVinoPrincipale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLottoVinoPrincipale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLottoVinoPrincipale.Properties.MaxLength = 65536
        Me.edLottoVinoPrincipale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLottoVinoPrincipale.Size = New System.Drawing.Size(165, 20)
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
        'cmdAggiungiProdotto
        '
        Me.cmdAggiungiProdotto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAggiungiProdotto.Location = New System.Drawing.Point(640, 115)
        Me.cmdAggiungiProdotto.Name = "cmdAggiungiProdotto"
        Me.cmdAggiungiProdotto.Size = New System.Drawing.Size(84, 39)
        Me.cmdAggiungiProdotto.Text = "Aggiungi"
        '
        'fmPartitaSecondaria
        '
        Me.fmPartitaSecondaria.AllowDrop = True
        Me.fmPartitaSecondaria.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPartitaSecondaria.Appearance.Options.UseBackColor = True
        Me.fmPartitaSecondaria.Controls.Add(Me.xxVascaSciroppo)
        Me.fmPartitaSecondaria.Controls.Add(Me.edVascaSciroppo)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbVascaSciroppo)
        Me.fmPartitaSecondaria.Controls.Add(Me.edOraDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbOraDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbDataDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.edAnnoDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbAnnoDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.edNumDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbNumDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.edGrammiHL)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbGrammiHL)
        Me.fmPartitaSecondaria.Controls.Add(Me.edSaccarosioTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbSaccarosioTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.edMontegradiTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbMontegradiTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.edGradoTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbGradoTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbMetodo)
        Me.fmPartitaSecondaria.Controls.Add(Me.edMetodo)
        Me.fmPartitaSecondaria.Controls.Add(Me.edLitriTotale)
        Me.fmPartitaSecondaria.Controls.Add(Me.edDataDichiarazione)
        Me.fmPartitaSecondaria.Controls.Add(Me.lbQtaVinoSecondario)
        Me.fmPartitaSecondaria.Location = New System.Drawing.Point(12, 201)
        Me.fmPartitaSecondaria.Name = "fmPartitaSecondaria"
        Me.fmPartitaSecondaria.Size = New System.Drawing.Size(730, 128)
        Me.fmPartitaSecondaria.Text = "TOTALI"
        '
        'xxVascaSciroppo
        '
        Me.xxVascaSciroppo.BackColor = System.Drawing.Color.Transparent
        Me.xxVascaSciroppo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxVascaSciroppo.Location = New System.Drawing.Point(164, 80)
        Me.xxVascaSciroppo.Name = "xxVascaSciroppo"
        Me.xxVascaSciroppo.Size = New System.Drawing.Size(368, 20)
        Me.xxVascaSciroppo.Text = "Vasca sciroppo"
        Me.xxVascaSciroppo.UseMnemonic = False
        '
        'edVascaSciroppo
        '
        Me.edVascaSciroppo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edVascaSciroppo.EditValue = "0"
        Me.edVascaSciroppo.Location = New System.Drawing.Point(92, 78)
        Me.edVascaSciroppo.Name = "edVascaSciroppo"
        Me.edVascaSciroppo.Properties.Appearance.Options.UseTextOptions = True
        Me.edVascaSciroppo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edVascaSciroppo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edVascaSciroppo.Properties.MaxLength = 65536
        Me.edVascaSciroppo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edVascaSciroppo.Size = New System.Drawing.Size(54, 20)
        '
        'lbVascaSciroppo
        '
        Me.lbVascaSciroppo.BackColor = System.Drawing.Color.Transparent
        Me.lbVascaSciroppo.Location = New System.Drawing.Point(10, 81)
        Me.lbVascaSciroppo.Name = "lbVascaSciroppo"
        Me.lbVascaSciroppo.Size = New System.Drawing.Size(78, 13)
        Me.lbVascaSciroppo.Text = "Vasca sciroppo"
        Me.lbVascaSciroppo.UseMnemonic = False
        '
        'edOraDichiarazione
        '
        Me.edOraDichiarazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOraDichiarazione.EditValue = "0"
        Me.edOraDichiarazione.Location = New System.Drawing.Point(506, 53)
        Me.edOraDichiarazione.Name = "edOraDichiarazione"
        Me.edOraDichiarazione.Properties.Appearance.Options.UseTextOptions = True
        Me.edOraDichiarazione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOraDichiarazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOraDichiarazione.Properties.MaxLength = 65536
        Me.edOraDichiarazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOraDichiarazione.Size = New System.Drawing.Size(51, 20)
        '
        'lbOraDichiarazione
        '
        Me.lbOraDichiarazione.BackColor = System.Drawing.Color.Transparent
        Me.lbOraDichiarazione.Location = New System.Drawing.Point(469, 56)
        Me.lbOraDichiarazione.Name = "lbOraDichiarazione"
        Me.lbOraDichiarazione.Size = New System.Drawing.Size(25, 13)
        Me.lbOraDichiarazione.Text = "Ora"
        Me.lbOraDichiarazione.UseMnemonic = False
        '
        'lbDataDichiarazione
        '
        Me.lbDataDichiarazione.BackColor = System.Drawing.Color.Transparent
        Me.lbDataDichiarazione.Location = New System.Drawing.Point(292, 56)
        Me.lbDataDichiarazione.Name = "lbDataDichiarazione"
        Me.lbDataDichiarazione.Size = New System.Drawing.Size(30, 13)
        Me.lbDataDichiarazione.Text = "Data"
        Me.lbDataDichiarazione.UseMnemonic = False
        '
        'edAnnoDichiarazione
        '
        Me.edAnnoDichiarazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAnnoDichiarazione.EditValue = "0"
        Me.edAnnoDichiarazione.Location = New System.Drawing.Point(220, 53)
        Me.edAnnoDichiarazione.Name = "edAnnoDichiarazione"
        Me.edAnnoDichiarazione.Properties.Appearance.Options.UseTextOptions = True
        Me.edAnnoDichiarazione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAnnoDichiarazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAnnoDichiarazione.Properties.MaxLength = 65536
        Me.edAnnoDichiarazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAnnoDichiarazione.Size = New System.Drawing.Size(60, 20)
        '
        'lbAnnoDichiarazione
        '
        Me.lbAnnoDichiarazione.BackColor = System.Drawing.Color.Transparent
        Me.lbAnnoDichiarazione.Location = New System.Drawing.Point(180, 56)
        Me.lbAnnoDichiarazione.Name = "lbAnnoDichiarazione"
        Me.lbAnnoDichiarazione.Size = New System.Drawing.Size(32, 13)
        Me.lbAnnoDichiarazione.Text = "Anno"
        Me.lbAnnoDichiarazione.UseMnemonic = False
        '
        'edNumDichiarazione
        '
        Me.edNumDichiarazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNumDichiarazione.EditValue = "0"
        Me.edNumDichiarazione.Location = New System.Drawing.Point(92, 53)
        Me.edNumDichiarazione.Name = "edNumDichiarazione"
        Me.edNumDichiarazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNumDichiarazione.Properties.MaxLength = 65536
        Me.edNumDichiarazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNumDichiarazione.Size = New System.Drawing.Size(79, 20)
        '
        'lbNumDichiarazione
        '
        Me.lbNumDichiarazione.BackColor = System.Drawing.Color.Transparent
        Me.lbNumDichiarazione.Location = New System.Drawing.Point(11, 56)
        Me.lbNumDichiarazione.Name = "lbNumDichiarazione"
        Me.lbNumDichiarazione.Size = New System.Drawing.Size(56, 13)
        Me.lbNumDichiarazione.Text = "N. dichiar."
        Me.lbNumDichiarazione.UseMnemonic = False
        '
        'edGrammiHL
        '
        Me.edGrammiHL.Cursor = System.Windows.Forms.Cursors.Default
        Me.edGrammiHL.EditValue = "0"
        Me.edGrammiHL.Location = New System.Drawing.Point(506, 27)
        Me.edGrammiHL.Name = "edGrammiHL"
        Me.edGrammiHL.Properties.Appearance.Options.UseTextOptions = True
        Me.edGrammiHL.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGrammiHL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGrammiHL.Properties.MaxLength = 65536
        Me.edGrammiHL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edGrammiHL.Size = New System.Drawing.Size(51, 20)
        '
        'lbGrammiHL
        '
        Me.lbGrammiHL.BackColor = System.Drawing.Color.Transparent
        Me.lbGrammiHL.Location = New System.Drawing.Point(447, 30)
        Me.lbGrammiHL.Name = "lbGrammiHL"
        Me.lbGrammiHL.Size = New System.Drawing.Size(54, 13)
        Me.lbGrammiHL.Text = "Grammi Hl"
        Me.lbGrammiHL.UseMnemonic = False
        '
        'edSaccarosioTotale
        '
        Me.edSaccarosioTotale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSaccarosioTotale.EditValue = "0"
        Me.edSaccarosioTotale.Location = New System.Drawing.Point(646, 27)
        Me.edSaccarosioTotale.Name = "edSaccarosioTotale"
        Me.edSaccarosioTotale.Properties.Appearance.Options.UseTextOptions = True
        Me.edSaccarosioTotale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSaccarosioTotale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSaccarosioTotale.Properties.MaxLength = 65536
        Me.edSaccarosioTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSaccarosioTotale.Size = New System.Drawing.Size(73, 20)
        '
        'lbSaccarosioTotale
        '
        Me.lbSaccarosioTotale.BackColor = System.Drawing.Color.Transparent
        Me.lbSaccarosioTotale.Location = New System.Drawing.Point(563, 30)
        Me.lbSaccarosioTotale.Name = "lbSaccarosioTotale"
        Me.lbSaccarosioTotale.Size = New System.Drawing.Size(82, 13)
        Me.lbSaccarosioTotale.Text = "Saccarosio (KG)"
        Me.lbSaccarosioTotale.UseMnemonic = False
        '
        'edMontegradiTotale
        '
        Me.edMontegradiTotale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMontegradiTotale.EditValue = "0"
        Me.edMontegradiTotale.Location = New System.Drawing.Point(357, 27)
        Me.edMontegradiTotale.Name = "edMontegradiTotale"
        Me.edMontegradiTotale.Properties.Appearance.Options.UseTextOptions = True
        Me.edMontegradiTotale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edMontegradiTotale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMontegradiTotale.Properties.MaxLength = 65536
        Me.edMontegradiTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMontegradiTotale.Size = New System.Drawing.Size(79, 20)
        '
        'lbMontegradiTotale
        '
        Me.lbMontegradiTotale.BackColor = System.Drawing.Color.Transparent
        Me.lbMontegradiTotale.Location = New System.Drawing.Point(292, 30)
        Me.lbMontegradiTotale.Name = "lbMontegradiTotale"
        Me.lbMontegradiTotale.Size = New System.Drawing.Size(61, 13)
        Me.lbMontegradiTotale.Text = "Montegradi"
        Me.lbMontegradiTotale.UseMnemonic = False
        '
        'edGradoTotale
        '
        Me.edGradoTotale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edGradoTotale.EditValue = "0"
        Me.edGradoTotale.Location = New System.Drawing.Point(220, 27)
        Me.edGradoTotale.Name = "edGradoTotale"
        Me.edGradoTotale.Properties.Appearance.Options.UseTextOptions = True
        Me.edGradoTotale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGradoTotale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGradoTotale.Properties.MaxLength = 65536
        Me.edGradoTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edGradoTotale.Size = New System.Drawing.Size(60, 20)
        '
        'lbGradoTotale
        '
        Me.lbGradoTotale.BackColor = System.Drawing.Color.Transparent
        Me.lbGradoTotale.Location = New System.Drawing.Point(180, 30)
        Me.lbGradoTotale.Name = "lbGradoTotale"
        Me.lbGradoTotale.Size = New System.Drawing.Size(39, 13)
        Me.lbGradoTotale.Text = "Grado "
        Me.lbGradoTotale.UseMnemonic = False
        '
        'lbMetodo
        '
        Me.lbMetodo.BackColor = System.Drawing.Color.Transparent
        Me.lbMetodo.Location = New System.Drawing.Point(10, 107)
        Me.lbMetodo.Name = "lbMetodo"
        Me.lbMetodo.Size = New System.Drawing.Size(43, 13)
        Me.lbMetodo.Text = "Metodo"
        Me.lbMetodo.UseMnemonic = False
        '
        'edMetodo
        '
        Me.edMetodo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edMetodo.EditValue = ""
        Me.edMetodo.Location = New System.Drawing.Point(92, 104)
        Me.edMetodo.Name = "edMetodo"
        Me.edMetodo.Properties.Appearance.Options.UseTextOptions = True
        Me.edMetodo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edMetodo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edMetodo.Properties.MaxLength = 65536
        Me.edMetodo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edMetodo.Size = New System.Drawing.Size(277, 20)
        '
        'edLitriTotale
        '
        Me.edLitriTotale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLitriTotale.EditValue = "0"
        Me.edLitriTotale.Location = New System.Drawing.Point(92, 27)
        Me.edLitriTotale.Name = "edLitriTotale"
        Me.edLitriTotale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLitriTotale.Properties.MaxLength = 65536
        Me.edLitriTotale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLitriTotale.Size = New System.Drawing.Size(79, 20)
        '
        'lbQtaVinoSecondario
        '
        Me.lbQtaVinoSecondario.BackColor = System.Drawing.Color.Transparent
        Me.lbQtaVinoSecondario.Location = New System.Drawing.Point(10, 30)
        Me.lbQtaVinoSecondario.Name = "lbQtaVinoSecondario"
        Me.lbQtaVinoSecondario.Size = New System.Drawing.Size(59, 13)
        Me.lbQtaVinoSecondario.Text = "Totale (LT)"
        Me.lbQtaVinoSecondario.UseMnemonic = False
        '
        'fmPartitaOttenuta
        '
        Me.fmPartitaOttenuta.AllowDrop = True
        Me.fmPartitaOttenuta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPartitaOttenuta.Appearance.Options.UseBackColor = True
        Me.fmPartitaOttenuta.Controls.Add(Me.cmdStampaSpum)
        Me.fmPartitaOttenuta.Controls.Add(Me.edGradoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.xxCausaleCarico)
        Me.fmPartitaOttenuta.Controls.Add(Me.edCausaleCarico)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbCausaleCarico)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbGradoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.xxLottoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edLottoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbLottoVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.xxCodVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbCodVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edCodVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.edQtaVinoOttenuto)
        Me.fmPartitaOttenuta.Controls.Add(Me.lbQtaVinoOttenuto)
        Me.fmPartitaOttenuta.Location = New System.Drawing.Point(12, 335)
        Me.fmPartitaOttenuta.Name = "fmPartitaOttenuta"
        Me.fmPartitaOttenuta.Size = New System.Drawing.Size(730, 154)
        Me.fmPartitaOttenuta.Text = "PRODOTTO OTTENUTO"
        '
        'cmdStampaSpum
        '
        Me.cmdStampaSpum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStampaSpum.Location = New System.Drawing.Point(640, 106)
        Me.cmdStampaSpum.Name = "cmdStampaSpum"
        Me.cmdStampaSpum.Size = New System.Drawing.Size(84, 39)
        Me.cmdStampaSpum.Text = "Stampa"
        Me.cmdStampaSpum.Visible = False
        '
        'edGradoVinoOttenuto
        '
        Me.edGradoVinoOttenuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edGradoVinoOttenuto.EditValue = "0"
        Me.edGradoVinoOttenuto.Location = New System.Drawing.Point(92, 73)
        Me.edGradoVinoOttenuto.Name = "edGradoVinoOttenuto"
        Me.edGradoVinoOttenuto.Properties.Appearance.Options.UseTextOptions = True
        Me.edGradoVinoOttenuto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edGradoVinoOttenuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edGradoVinoOttenuto.Properties.MaxLength = 65536
        Me.edGradoVinoOttenuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edGradoVinoOttenuto.Size = New System.Drawing.Size(79, 20)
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
        'lbGradoVinoOttenuto
        '
        Me.lbGradoVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.lbGradoVinoOttenuto.Location = New System.Drawing.Point(11, 76)
        Me.lbGradoVinoOttenuto.Name = "lbGradoVinoOttenuto"
        Me.lbGradoVinoOttenuto.Size = New System.Drawing.Size(39, 13)
        Me.lbGradoVinoOttenuto.Text = "Grado "
        Me.lbGradoVinoOttenuto.UseMnemonic = False
        '
        'xxLottoVinoOttenuto
        '
        Me.xxLottoVinoOttenuto.BackColor = System.Drawing.Color.Transparent
        Me.xxLottoVinoOttenuto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.xxLottoVinoOttenuto.Location = New System.Drawing.Point(267, 50)
        Me.xxLottoVinoOttenuto.Name = "xxLottoVinoOttenuto"
        Me.xxLottoVinoOttenuto.Size = New System.Drawing.Size(368, 20)
        Me.xxLottoVinoOttenuto.Text = "Lotto vino principale"
        Me.xxLottoVinoOttenuto.UseMnemonic = False
        Me.xxLottoVinoOttenuto.Visible = False
        '
        'edLottoVinoOttenuto
        '
        Me.edLottoVinoOttenuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLottoVinoOttenuto.EditValue = ""
        Me.edLottoVinoOttenuto.Location = New System.Drawing.Point(93, 48)
        Me.edLottoVinoOttenuto.Name = "edLottoVinoOttenuto"
        Me.edLottoVinoOttenuto.Properties.Appearance.Options.UseTextOptions = True
        Me.edLottoVinoOttenuto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edLottoVinoOttenuto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLottoVinoOttenuto.Properties.MaxLength = 65536
        Me.edLottoVinoOttenuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLottoVinoOttenuto.Size = New System.Drawing.Size(165, 20)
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
        Me.fmMoco.Controls.Add(Me.fmPartitaPrimaria)
        Me.fmMoco.Controls.Add(Me.fmPartitaSecondaria)
        Me.fmMoco.Controls.Add(Me.fmPartitaOttenuta)
        Me.fmMoco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmMoco.Location = New System.Drawing.Point(0, 20)
        Me.fmMoco.Name = "fmMoco"
        Me.fmMoco.Size = New System.Drawing.Size(763, 517)
        Me.fmMoco.Text = "PARAMETRI"
        '
        'FRMHHSPUM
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
        Me.Name = "FRMHHSPUM"
        Me.Text = "DICHIARAZIONE DI SPUMANTIZZAZIONE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataDichiarazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPartitaPrimaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPartitaPrimaria.ResumeLayout(False)
        CType(Me.edVascaVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLottoVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaVinoPrincipale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCausaleScarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPartitaSecondaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPartitaSecondaria.ResumeLayout(False)
        CType(Me.edVascaSciroppo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOraDichiarazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAnnoDichiarazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNumDichiarazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edGrammiHL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSaccarosioTotale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMontegradiTotale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edGradoTotale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMetodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLitriTotale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPartitaOttenuta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPartitaOttenuta.ResumeLayout(False)
        CType(Me.edGradoVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCausaleCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLottoVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaVinoOttenuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMoco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmMoco.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
