Partial Public Class FROVEBOLL
    Inherits FRMVEBOLL
    'non  modificare sta roba a mano


#Region " Codice generato dalla finestra di progettazione Windows Form "

    ''' <summary>
    ''' Metodo richiesto per il supporto della finestra di progettazione. Non modificare
    ''' il contenuto del metodo con l'editor del codice.
    ''' </summary>
    Public Overrides Sub InitializeComponent()
        MyBase.InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMVEBOLL))
        Me.TabPageEAD = New NTSTabPage()
        Me.pnPageEAD = New NTSPanel()
        Me.cePageEAD = New NTSHHCEAD()
        Me.TabPageVuoti = New NTSTabPage()
        Me.pnPageVuoti = New NTSPanel()
        Me.cePageVuoti = New NTSHHCVUO()
        Me.TabPageCMR = New NTSTabPage()
        Me.pnPageCMR = New NTSPanel()
        Me.cePageCMR = New NTSHHCCMR()
        Me.fm15Gradi = New NTSGroupBox()
        Me.fm15GImpostazioniTPBF = New NTSGroupBox()
        Me.lbImpostazioniTPBF = New NTSLabel()
        Me.cmdCambiaSequenzaTPBF = New NTSButton()
        Me.lbEt_codhhod = New NTSLabel()
        Me.lbXx_codhhod = New NTSLabel()
        Me.edEt_codhhod = New NTSTextBoxStr()
        Me.ckEt_hhcommittente = New NTSCheckBox()
        Me.lbEt_hhcontocommit = New NTSLabel()
        Me.lbXx_hhcontocommit = New NTSLabel()
        Me.edEt_hhcontocommit = New NTSTextBoxNum()
        Me.lbEt_hhnumerogiustificativo = New NTSLabel()
        Me.edEt_hhnumerogiustificativo = New NTSTextBoxStr()
        Me.lbEt_hhaggcontrop = New NTSLabel()
        Me.edEt_hhaggcontrop = New NTSTextBoxNum()
        Me.lbEt_hhprogdis = New NTSLabel()
        Me.edEt_hhprogdis = New NTSTextBoxNum()
        Me.edEt_hhseqdis = New NTSTextBoxNum()
        Me.TabPageEAD.SuspendLayout()
        Me.TabPageCMR.SuspendLayout()
        Me.TabPageVuoti.SuspendLayout()
        CType(Me.pnPageEAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPageEAD.SuspendLayout()
        CType(Me.pnPageCMR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPageCMR.SuspendLayout()
        CType(Me.pnPageVuoti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPageVuoti.SuspendLayout()
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fm15Gradi.SuspendLayout()
        CType(Me.fm15GImpostazioniTPBF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fm15GImpostazioniTPBF.SuspendLayout()
        CType(Me.edEt_codhhod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEt_hhcommittente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhcontocommit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhnumerogiustificativo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhaggcontrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhprogdis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhseqdis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TabPageEAD
        '
        Me.TabPageEAD.AllowDrop = True
        Me.TabPageEAD.Controls.Add(Me.pnPageEAD)
        Me.TabPageEAD.Enable = True
        Me.TabPageEAD.Name = "TabPageEAD"
        Me.TabPageEAD.Size = New System.Drawing.Size(738, 367)
        Me.TabPageEAD.Text = "&7 - EAD"
        '
        'pnPageEAD
        '
        Me.pnPageEAD.AllowDrop = True
        Me.pnPageEAD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPageEAD.Appearance.Options.UseBackColor = True
        Me.pnPageEAD.FreeLayout = True
        Me.pnPageEAD.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPageEAD.Controls.Add(Me.cePageEAD)
        Me.pnPageEAD.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPageEAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPageEAD.Location = New System.Drawing.Point(0, 0)
        Me.pnPageEAD.Name = "pnPageEAD"
        Me.pnPageEAD.Size = New System.Drawing.Size(738, 367)
        Me.pnPageEAD.TabIndex = 84
        Me.pnPageEAD.Text = "NtsPanel1"
        '
        'cePageEAD
        '
        Me.cePageEAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cePageEAD.FreeLayout = True
        Me.cePageEAD.Location = New System.Drawing.Point(0, 0)
        Me.cePageEAD.MinimumSize = New System.Drawing.Size(504, 294)
        Me.cePageEAD.Name = "cePageEAD"
        Me.cePageEAD.Size = New System.Drawing.Size(802, 294)
        Me.cePageEAD.strNomeCampo = ""
        Me.cePageEAD.TabIndex = 0
        '
        'TabPageCMR
        '
        Me.TabPageCMR.AllowDrop = True
        Me.TabPageCMR.Controls.Add(Me.pnPageCMR)
        Me.TabPageCMR.Enable = True
        Me.TabPageCMR.Name = "TabPageCMR"
        Me.TabPageCMR.Size = New System.Drawing.Size(738, 367)
        Me.TabPageCMR.Text = "&8 - DA/CMR"
        '
        'pnPageCMR
        '
        Me.pnPageCMR.AllowDrop = True
        Me.pnPageCMR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPageCMR.Appearance.Options.UseBackColor = True
        Me.pnPageCMR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPageCMR.Controls.Add(Me.cePageCMR)
        Me.pnPageCMR.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPageCMR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPageCMR.Location = New System.Drawing.Point(0, 0)
        Me.pnPageCMR.Name = "pnPageCMR"
        Me.pnPageCMR.Size = New System.Drawing.Size(738, 367)
        Me.pnPageCMR.TabIndex = 84
        Me.pnPageCMR.Text = "NtsPanel1"
        '
        'cePageCMR
        '
        Me.cePageCMR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cePageCMR.FreeLayout = True
        Me.cePageCMR.Location = New System.Drawing.Point(0, 0)
        Me.cePageCMR.MinimumSize = New System.Drawing.Size(504, 294)
        Me.cePageCMR.Name = "cePageCMR"
        Me.cePageCMR.Size = New System.Drawing.Size(802, 294)
        Me.cePageCMR.strNomeCampo = ""
        Me.cePageCMR.TabIndex = 0
        '
        'TabPageVuoti
        '
        Me.TabPageVuoti.AllowDrop = True
        Me.TabPageVuoti.Controls.Add(Me.pnPageVuoti)
        Me.TabPageVuoti.Enable = True
        Me.TabPageVuoti.Name = "TabPageVuoti"
        Me.TabPageVuoti.Size = New System.Drawing.Size(738, 367)
        Me.TabPageVuoti.Text = "&9 - Vuoti"
        '
        'pnPageVuoti
        '
        Me.pnPageVuoti.AllowDrop = True
        Me.pnPageVuoti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPageVuoti.Appearance.Options.UseBackColor = True
        Me.pnPageVuoti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPageVuoti.Controls.Add(Me.cePageVuoti)
        Me.pnPageVuoti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPageVuoti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPageVuoti.Location = New System.Drawing.Point(0, 0)
        Me.pnPageVuoti.Name = "pnPageVuoti"
        Me.pnPageVuoti.Size = New System.Drawing.Size(738, 367)
        Me.pnPageVuoti.TabIndex = 84
        Me.pnPageVuoti.Text = "NtsPanel1"
        '
        'cePageVuoti
        '
        Me.cePageVuoti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cePageVuoti.FreeLayout = True
        Me.cePageVuoti.Location = New System.Drawing.Point(0, 0)
        Me.cePageVuoti.MinimumSize = New System.Drawing.Size(504, 294)
        Me.cePageVuoti.Name = "cePageVuoti"
        Me.cePageVuoti.Size = New System.Drawing.Size(802, 294)
        Me.cePageVuoti.strNomeCampo = ""
        Me.cePageVuoti.TabIndex = 0
        '
        'tsBoll
        '
        Me.tsBoll.TabPages.Add(Me.TabPageEAD)
        Me.NumTabEAD = Me.tsBoll.TabPages.Count
        Me.tsBoll.TabPages.Add(Me.TabPageCMR)
        Me.NumTabDA = Me.tsBoll.TabPages.Count
        Me.tsBoll.TabPages.Add(Me.TabPageVuoti)
        Me.NumTabVuoti = Me.tsBoll.TabPages.Count
        '
        'fm15Gradi
        '
        Me.fm15Gradi.AllowDrop = True
        Me.fm15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fm15Gradi.Appearance.Options.UseBackColor = True
        Me.fm15Gradi.Controls.Add(Me.edEt_codhhod)
        Me.fm15Gradi.Controls.Add(Me.lbEt_codhhod)
        Me.fm15Gradi.Controls.Add(Me.lbXx_codhhod)
        Me.fm15Gradi.Controls.Add(Me.ckEt_hhcommittente)
        Me.fm15Gradi.Controls.Add(Me.edEt_hhcontocommit)
        Me.fm15Gradi.Controls.Add(Me.lbEt_hhcontocommit)
        Me.fm15Gradi.Controls.Add(Me.lbXx_hhcontocommit)
        Me.fm15Gradi.Controls.Add(Me.lbEt_hhnumerogiustificativo)
        Me.fm15Gradi.Controls.Add(Me.edEt_hhnumerogiustificativo)
        Me.fm15Gradi.Controls.Add(Me.lbEt_hhaggcontrop)
        Me.fm15Gradi.Controls.Add(Me.edEt_hhaggcontrop)
        Me.fm15Gradi.Controls.Add(Me.lbEt_hhprogdis)
        Me.fm15Gradi.Controls.Add(Me.edEt_hhprogdis)
        Me.fm15Gradi.Controls.Add(Me.edEt_hhseqdis)
        Me.fm15Gradi.Cursor = System.Windows.Forms.Cursors.Default
        Me.fm15Gradi.Location = New System.Drawing.Point(4, 4)
        Me.fm15Gradi.Margin = New System.Windows.Forms.Padding(4)
        Me.fm15Gradi.Name = "fm15Gradi"
        Me.fm15Gradi.ShowCaption = True
        Me.fm15Gradi.Text = "15 Gradi"
        Me.fm15Gradi.Size = New System.Drawing.Size(456, 168)
        Me.fm15Gradi.TabIndex = 14
        Me.fm15Gradi.Tile = True
        Me.fm15Gradi.TileIndex = 8
        Me.flBoll.Controls.Add(Me.fm15Gradi)
        '
        'lbEt_codhhod
        '
        Me.lbEt_codhhod.AutoSize = False
        Me.lbEt_codhhod.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_codhhod.Location = New System.Drawing.Point(4, 24)
        Me.lbEt_codhhod.Name = "lbEt_codhhod"
        Me.lbEt_codhhod.NTSDbField = ""
        Me.lbEt_codhhod.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_codhhod.TabIndex = 12
        Me.lbEt_codhhod.Text = "Obb.Deroga"
        Me.lbEt_codhhod.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbEt_codhhod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_codhhod.Tooltip = ""
        Me.lbEt_codhhod.UseMnemonic = False
        '
        'edEt_codhhod
        '
        Me.edEt_codhhod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_codhhod.EditValue = "0"
        Me.edEt_codhhod.Location = New System.Drawing.Point(128, 24)
        Me.edEt_codhhod.Name = "edEt_codhhod"
        Me.edEt_codhhod.NTSDbField = ""
        Me.edEt_codhhod.NTSForzaVisZoom = False
        Me.edEt_codhhod.NTSOldValue = ""
        Me.edEt_codhhod.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_codhhod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edEt_codhhod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_codhhod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_codhhod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_codhhod.Properties.MaxLength = 65536
        Me.edEt_codhhod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_codhhod.Size = New System.Drawing.Size(84, 20)
        Me.edEt_codhhod.Properties.AutoHeight = False
        Me.edEt_codhhod.TabIndex = 16
        '
        'lbXx_codhhod
        '
        Me.lbXx_codhhod.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codhhod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codhhod.Location = New System.Drawing.Point(216, 24)
        Me.lbXx_codhhod.Name = "lbXx_codhhod"
        Me.lbXx_codhhod.NTSDbField = ""
        Me.lbXx_codhhod.Size = New System.Drawing.Size(236, 20)
        Me.lbXx_codhhod.TabIndex = 628
        Me.lbXx_codhhod.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_codhhod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbXx_codhhod.Tooltip = ""
        Me.lbXx_codhhod.UseMnemonic = False
        '
        'ckEt_hhcommittente
        '
        Me.ckEt_hhcommittente.Location = New System.Drawing.Point(4, 48)
        Me.ckEt_hhcommittente.Name = "ckEt_hhcommittente"
        Me.ckEt_hhcommittente.NTSBordeStyle = NTSCheckBox.NTSBorderStyle.Raised
        Me.ckEt_hhcommittente.NTSPictureChecked = ""
        Me.ckEt_hhcommittente.NTSPictureUnchecked = ""
        Me.ckEt_hhcommittente.Properties.AutoHeight = False
        Me.ckEt_hhcommittente.Properties.Caption = "Conto lavoro (Telematico)"
        Me.ckEt_hhcommittente.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style16
        Me.ckEt_hhcommittente.Properties.PictureChecked = CType(resources.GetObject("ckEt_hhcommittente.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckEt_hhcommittente.Properties.PictureUnchecked = CType(resources.GetObject("ckEt_hhcommittente.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckEt_hhcommittente.Size = New System.Drawing.Size(180, 20)
        Me.ckEt_hhcommittente.TabIndex = 5
        '
        'lbEt_hhcontocommit
        '
        Me.lbEt_hhcontocommit.AutoSize = False
        Me.lbEt_hhcontocommit.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhcontocommit.Location = New System.Drawing.Point(4, 72)
        Me.lbEt_hhcontocommit.Name = "lbEt_hhcontocommit"
        Me.lbEt_hhcontocommit.NTSDbField = ""
        Me.lbEt_hhcontocommit.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhcontocommit.TabIndex = 12
        Me.lbEt_hhcontocommit.Text = "Committente"
        Me.lbEt_hhcontocommit.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbEt_hhcontocommit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhcontocommit.Tooltip = ""
        Me.lbEt_hhcontocommit.UseMnemonic = False
        '
        'edEt_hhcontocommit
        '
        Me.edEt_hhcontocommit.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhcontocommit.EditValue = "0"
        Me.edEt_hhcontocommit.Location = New System.Drawing.Point(128, 72)
        Me.edEt_hhcontocommit.Name = "edEt_hhcontocommit"
        Me.edEt_hhcontocommit.NTSDbField = ""
        Me.edEt_hhcontocommit.NTSForzaVisZoom = False
        Me.edEt_hhcontocommit.NTSOldValue = ""
        Me.edEt_hhcontocommit.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_hhcontocommit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_hhcontocommit.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhcontocommit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhcontocommit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhcontocommit.Properties.MaxLength = 65536
        Me.edEt_hhcontocommit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhcontocommit.Size = New System.Drawing.Size(84, 20)
        Me.edEt_hhcontocommit.Properties.AutoHeight = False
        Me.edEt_hhcontocommit.TabIndex = 16
        '
        'lbXx_hhcontocommit
        '
        Me.lbXx_hhcontocommit.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_hhcontocommit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_hhcontocommit.Location = New System.Drawing.Point(216, 72)
        Me.lbXx_hhcontocommit.Name = "lbXx_hhcontocommit"
        Me.lbXx_hhcontocommit.NTSDbField = ""
        Me.lbXx_hhcontocommit.Size = New System.Drawing.Size(236, 20)
        Me.lbXx_hhcontocommit.TabIndex = 628
        Me.lbXx_hhcontocommit.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_hhcontocommit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbXx_hhcontocommit.Tooltip = ""
        Me.lbXx_hhcontocommit.UseMnemonic = False
        '
        'lbEt_hhnumerogiustificativo
        '
        Me.lbEt_hhnumerogiustificativo.AutoSize = False
        Me.lbEt_hhnumerogiustificativo.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhnumerogiustificativo.Location = New System.Drawing.Point(4, 96)
        Me.lbEt_hhnumerogiustificativo.Name = "lbEt_hhnumerogiustificativo"
        Me.lbEt_hhnumerogiustificativo.NTSDbField = ""
        Me.lbEt_hhnumerogiustificativo.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhnumerogiustificativo.TabIndex = 12
        Me.lbEt_hhnumerogiustificativo.Text = "Numero giustificativo"
        Me.lbEt_hhnumerogiustificativo.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbEt_hhnumerogiustificativo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhnumerogiustificativo.Tooltip = ""
        Me.lbEt_hhnumerogiustificativo.UseMnemonic = False
        '
        'edEt_hhnumerogiustificativo
        '
        Me.edEt_hhnumerogiustificativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhnumerogiustificativo.EditValue = "0"
        Me.edEt_hhnumerogiustificativo.Location = New System.Drawing.Point(128, 96)
        Me.edEt_hhnumerogiustificativo.Name = "edEt_hhnumerogiustificativo"
        Me.edEt_hhnumerogiustificativo.NTSDbField = ""
        Me.edEt_hhnumerogiustificativo.NTSForzaVisZoom = False
        Me.edEt_hhnumerogiustificativo.NTSOldValue = ""
        Me.edEt_hhnumerogiustificativo.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_hhnumerogiustificativo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edEt_hhnumerogiustificativo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhnumerogiustificativo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhnumerogiustificativo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhnumerogiustificativo.Properties.MaxLength = 65536
        Me.edEt_hhnumerogiustificativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhnumerogiustificativo.Size = New System.Drawing.Size(320, 20)
        Me.edEt_hhnumerogiustificativo.Properties.AutoHeight = False
        Me.edEt_hhnumerogiustificativo.TabIndex = 16
        '
        'lbEt_hhaggcontrop
        '
        Me.lbEt_hhaggcontrop.AutoSize = False
        Me.lbEt_hhaggcontrop.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhaggcontrop.Location = New System.Drawing.Point(4, 120)
        Me.lbEt_hhaggcontrop.Name = "lbEt_hhaggcontrop"
        Me.lbEt_hhaggcontrop.NTSDbField = ""
        Me.lbEt_hhaggcontrop.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhaggcontrop.TabIndex = 12
        Me.lbEt_hhaggcontrop.Text = "Aggiunta contropartita"
        Me.lbEt_hhaggcontrop.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbEt_hhaggcontrop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhaggcontrop.Tooltip = ""
        Me.lbEt_hhaggcontrop.UseMnemonic = False
        '
        'edEt_hhaggcontrop
        '
        Me.edEt_hhaggcontrop.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhaggcontrop.EditValue = ""
        Me.edEt_hhaggcontrop.Location = New System.Drawing.Point(128, 120)
        Me.edEt_hhaggcontrop.Name = "edEt_hhaggcontrop"
        Me.edEt_hhaggcontrop.NTSDbField = ""
        Me.edEt_hhaggcontrop.NTSFormat = "0"
        Me.edEt_hhaggcontrop.NTSForzaVisZoom = False
        Me.edEt_hhaggcontrop.NTSOldValue = ""
        Me.edEt_hhaggcontrop.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_hhaggcontrop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_hhaggcontrop.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhaggcontrop.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhaggcontrop.Properties.AutoHeight = False
        Me.edEt_hhaggcontrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhaggcontrop.Properties.MaxLength = 65536
        Me.edEt_hhaggcontrop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhaggcontrop.Size = New System.Drawing.Size(100, 20)
        Me.edEt_hhaggcontrop.TabIndex = 16
        '
        'lbEt_hhprogdis
        '
        Me.lbEt_hhprogdis.AutoSize = False
        Me.lbEt_hhprogdis.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhprogdis.Location = New System.Drawing.Point(4, 144)
        Me.lbEt_hhprogdis.Name = "lbEt_hhprogdis"
        Me.lbEt_hhprogdis.NTSDbField = ""
        Me.lbEt_hhprogdis.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhprogdis.TabIndex = 12
        Me.lbEt_hhprogdis.Text = "Distinta di carico"
        Me.lbEt_hhprogdis.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbEt_hhprogdis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhprogdis.Tooltip = ""
        Me.lbEt_hhprogdis.UseMnemonic = False
        '
        'edEt_hhprogdis
        '
        Me.edEt_hhprogdis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhprogdis.EditValue = ""
        Me.edEt_hhprogdis.Location = New System.Drawing.Point(128, 144)
        Me.edEt_hhprogdis.Name = "edEt_hhprogdis"
        Me.edEt_hhprogdis.NTSDbField = ""
        Me.edEt_hhprogdis.NTSFormat = "0"
        Me.edEt_hhprogdis.NTSForzaVisZoom = False
        Me.edEt_hhprogdis.NTSOldValue = ""
        Me.edEt_hhprogdis.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_hhprogdis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_hhprogdis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhprogdis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhprogdis.Properties.AutoHeight = False
        Me.edEt_hhprogdis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhprogdis.Properties.MaxLength = 65536
        Me.edEt_hhprogdis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhprogdis.Size = New System.Drawing.Size(100, 20)
        Me.edEt_hhprogdis.TabIndex = 16
        '
        'edEt_hhseqdis
        '
        Me.edEt_hhseqdis.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhseqdis.EditValue = ""
        Me.edEt_hhseqdis.Location = New System.Drawing.Point(232, 144)
        Me.edEt_hhseqdis.Name = "edEt_hhseqdis"
        Me.edEt_hhseqdis.NTSDbField = ""
        Me.edEt_hhseqdis.NTSFormat = "0"
        Me.edEt_hhseqdis.NTSForzaVisZoom = False
        Me.edEt_hhseqdis.NTSOldValue = ""
        Me.edEt_hhseqdis.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_hhseqdis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_hhseqdis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhseqdis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhseqdis.Properties.AutoHeight = False
        Me.edEt_hhseqdis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhseqdis.Properties.MaxLength = 65536
        Me.edEt_hhseqdis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhseqdis.Size = New System.Drawing.Size(60, 20)
        Me.edEt_hhseqdis.TabIndex = 16
        '
        'fm15GImpostazioniTPBF
        '
        Me.fm15GImpostazioniTPBF.AllowDrop = True
        Me.fm15GImpostazioniTPBF.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fm15GImpostazioniTPBF.Appearance.Options.UseBackColor = True
        Me.fm15GImpostazioniTPBF.Controls.Add(Me.cmdCambiaSequenzaTPBF)
        Me.fm15GImpostazioniTPBF.Controls.Add(Me.lbImpostazioniTPBF)
        Me.fm15GImpostazioniTPBF.Cursor = System.Windows.Forms.Cursors.Default
        Me.fm15GImpostazioniTPBF.Dock = System.Windows.Forms.DockStyle.Top
        Me.fm15GImpostazioniTPBF.Location = New System.Drawing.Point(684, 4)
        Me.fm15GImpostazioniTPBF.Margin = New System.Windows.Forms.Padding(4)
        Me.fm15GImpostazioniTPBF.Name = "fm15GImpostazioniTPBF"
        Me.fm15GImpostazioniTPBF.ShowCaption = True
        Me.fm15GImpostazioniTPBF.Text = "IMPOSTAZIONI RIGHE TELEMATICO"
        Me.fm15GImpostazioniTPBF.Size = New System.Drawing.Size(248, 116)
        Me.fm15GImpostazioniTPBF.TabIndex = 14
        Me.fm15GImpostazioniTPBF.Tile = False
        Me.fm15GImpostazioniTPBF.TileIndex = -1
        Me.pnWingBottom.Controls.Add(Me.fm15GImpostazioniTPBF)
        '
        'lbImpostazioniTPBF
        '
        Me.lbImpostazioniTPBF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbImpostazioniTPBF.AutoSize = False
        Me.lbImpostazioniTPBF.BackColor = System.Drawing.Color.Transparent
        Me.lbImpostazioniTPBF.Location = New System.Drawing.Point(4, 24)
        Me.lbImpostazioniTPBF.Name = "lbImpostazioniTPBF"
        Me.lbImpostazioniTPBF.NTSDbField = ""
        Me.lbImpostazioniTPBF.Size = New System.Drawing.Size(240, 60)
        Me.lbImpostazioniTPBF.TabIndex = 12
        Me.lbImpostazioniTPBF.Text = ""
        Me.lbImpostazioniTPBF.NTSBordeStyle = NTSLabel.NTSBorderStyle.Sunken
        Me.lbImpostazioniTPBF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbImpostazioniTPBF.Tooltip = ""
        Me.lbImpostazioniTPBF.UseMnemonic = False
        '
        'cmdCambiaSequenzaTPBF
        '
        Me.cmdCambiaSequenzaTPBF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCambiaSequenzaTPBF.ImageText = ""
        Me.cmdCambiaSequenzaTPBF.Location = New System.Drawing.Point(4, 88)
        Me.cmdCambiaSequenzaTPBF.Name = "cmdCambiaSequenzaTPBF"
        Me.cmdCambiaSequenzaTPBF.Size = New System.Drawing.Size(240, 20)
        Me.cmdCambiaSequenzaTPBF.TabIndex = 591
        Me.cmdCambiaSequenzaTPBF.Text = "Sequenza"
        Me.TabPageEAD.ResumeLayout(False)
        Me.TabPageCMR.ResumeLayout(False)
        Me.TabPageVuoti.ResumeLayout(False)
        CType(Me.pnPageEAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPageEAD.ResumeLayout(False)
        CType(Me.pnPageCMR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPageCMR.ResumeLayout(False)
        CType(Me.pnPageVuoti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPageVuoti.ResumeLayout(False)
        CType(Me.fm15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fm15Gradi.ResumeLayout(False)
        Me.fm15Gradi.PerformLayout()
        CType(Me.fm15GImpostazioniTPBF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEt_hhcommittente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhcontocommit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_codhhod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhnumerogiustificativo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhaggcontrop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhprogdis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhseqdis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fm15GImpostazioniTPBF.ResumeLayout(False)
        Me.fm15GImpostazioniTPBF.PerformLayout()
        'end of code

        ec_codhhcn = New NTSGridColumn()
        ec_hhdescont = New NTSGridColumn()
        ec_hhdisbase = New NTSGridColumn()
        ec_hhstarmaf = New NTSGridColumn()
        ec_hhcalo = New NTSGridColumn()
        ec_hhstarimb = New NTSGridColumn()
        ec_hhvasca = New NTSGridColumn()
        ec_hhcapacita = New NTSGridColumn()
        ec_hhstarmaf2 = New NTSGridColumn()
        ec_hhcuvee = New NTSGridColumn()
        ec_hhstarfriz = New NTSGridColumn()
        ec_hhstarspum = New NTSGridColumn()
        ec_hhstarmcr = New NTSGridColumn()
        ec_hhnatcolli = New NTSGridColumn()
        ec_hhmanip = New NTSGridColumn()
        ec_hhzonavit = New NTSGridColumn()
        ec_hhparmcr = New NTSGridColumn()
        ec_hhmassavol = New NTSGridColumn()
        ec_hhstarvin = New NTSGridColumn()
        ec_hhfltelematico = New NTSGridColumn()
        ec_hhrifrigatpbf = New NTSGridColumn()
        ec_hhelencovasi = New NTSGridColumn()
        ec_hhalcolpot = New NTSGridColumn()
        ec_hhalcoleff = New NTSGridColumn()
        ec_hhalcoltot = New NTSGridColumn()
        xx_hhcalcolotpbf = New NTSGridColumn()
        '
        'ec_codhhcn
        '
        Me.ec_codhhcn.AppearanceCell.Options.UseBackColor = True
        Me.ec_codhhcn.AppearanceCell.Options.UseTextOptions = True
        Me.ec_codhhcn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_codhhcn.Caption = "Cod. conf."
        Me.ec_codhhcn.Enabled = True
        Me.ec_codhhcn.FieldName = "ec_codhhcn"
        Me.ec_codhhcn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_codhhcn.Name = "ec_codhhcn"
        Me.ec_codhhcn.NTSRepositoryComboBox = Nothing
        Me.ec_codhhcn.NTSRepositoryItemCheck = Nothing
        Me.ec_codhhcn.NTSRepositoryItemMemo = Nothing
        Me.ec_codhhcn.NTSRepositoryItemText = Nothing
        Me.ec_codhhcn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_codhhcn.OptionsFilter.AllowFilter = False
        Me.ec_codhhcn.Visible = True
        Me.ec_codhhcn.VisibleIndex = 201

        '
        'ec_hhdescont
        '
        Me.ec_hhdescont.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhdescont.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhdescont.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhdescont.Caption = "Descr. conf."
        Me.ec_hhdescont.Enabled = False
        Me.ec_hhdescont.FieldName = "ec_hhdescont"
        Me.ec_hhdescont.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhdescont.Name = "ec_hhdescont"
        Me.ec_hhdescont.NTSRepositoryComboBox = Nothing
        Me.ec_hhdescont.NTSRepositoryItemCheck = Nothing
        Me.ec_hhdescont.NTSRepositoryItemMemo = Nothing
        Me.ec_hhdescont.NTSRepositoryItemText = Nothing
        Me.ec_hhdescont.OptionsColumn.AllowEdit = False
        Me.ec_hhdescont.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhdescont.OptionsColumn.ReadOnly = True
        Me.ec_hhdescont.OptionsFilter.AllowFilter = False
        Me.ec_hhdescont.Visible = True
        Me.ec_hhdescont.VisibleIndex = 202

        '
        'ec_hhdisbase
        '
        Me.ec_hhdisbase.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhdisbase.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhdisbase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhdisbase.Caption = "Stampa di.ba."
        Me.ec_hhdisbase.Enabled = True
        Me.ec_hhdisbase.FieldName = "ec_hhdisbase"
        Me.ec_hhdisbase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhdisbase.Name = "ec_hhdisbase"
        Me.ec_hhdisbase.NTSRepositoryComboBox = Nothing
        Me.ec_hhdisbase.NTSRepositoryItemCheck = Nothing
        Me.ec_hhdisbase.NTSRepositoryItemMemo = Nothing
        Me.ec_hhdisbase.NTSRepositoryItemText = Nothing
        Me.ec_hhdisbase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhdisbase.OptionsFilter.AllowFilter = False
        Me.ec_hhdisbase.Visible = True
        Me.ec_hhdisbase.VisibleIndex = 203

        '
        'ec_hhstarmaf
        '
        Me.ec_hhstarmaf.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarmaf.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarmaf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarmaf.Caption = "St. def. reg. MAF"
        Me.ec_hhstarmaf.Enabled = True
        Me.ec_hhstarmaf.FieldName = "ec_hhstarmaf"
        Me.ec_hhstarmaf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarmaf.Name = "ec_hhstarmaf"
        Me.ec_hhstarmaf.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarmaf.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarmaf.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarmaf.NTSRepositoryItemText = Nothing
        Me.ec_hhstarmaf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarmaf.OptionsFilter.AllowFilter = False
        Me.ec_hhstarmaf.Visible = False
        Me.ec_hhstarmaf.VisibleIndex = 204

        '
        'ec_hhstarmaf2
        '
        Me.ec_hhstarmaf2.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarmaf2.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarmaf2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarmaf2.Caption = "St. def. reg. MAF2"
        Me.ec_hhstarmaf2.Enabled = True
        Me.ec_hhstarmaf2.FieldName = "ec_hhstarmaf2"
        Me.ec_hhstarmaf2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarmaf2.Name = "ec_hhstarmaf2"
        Me.ec_hhstarmaf2.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarmaf2.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarmaf2.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarmaf2.NTSRepositoryItemText = Nothing
        Me.ec_hhstarmaf2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarmaf2.OptionsFilter.AllowFilter = False
        Me.ec_hhstarmaf2.Visible = False
        Me.ec_hhstarmaf2.VisibleIndex = 205

        '
        'ec_hhstarimb
        '
        Me.ec_hhstarimb.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarimb.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarimb.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarimb.Caption = "St. def. reg. imb."
        Me.ec_hhstarimb.Enabled = True
        Me.ec_hhstarimb.FieldName = "ec_hhstarimb"
        Me.ec_hhstarimb.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarimb.Name = "ec_hhstarimb"
        Me.ec_hhstarimb.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarimb.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarimb.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarimb.NTSRepositoryItemText = Nothing
        Me.ec_hhstarimb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarimb.OptionsFilter.AllowFilter = False
        Me.ec_hhstarimb.Visible = False
        Me.ec_hhstarimb.VisibleIndex = 206

        '
        'ec_hhstarfriz
        '
        Me.ec_hhstarfriz.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarfriz.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarfriz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarfriz.Caption = "St. def. reg. frizzanti"
        Me.ec_hhstarfriz.Enabled = True
        Me.ec_hhstarfriz.FieldName = "ec_hhstarfriz"
        Me.ec_hhstarfriz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarfriz.Name = "ec_hhstarfriz"
        Me.ec_hhstarfriz.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarfriz.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarfriz.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarfriz.NTSRepositoryItemText = Nothing
        Me.ec_hhstarfriz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarfriz.OptionsFilter.AllowFilter = False
        Me.ec_hhstarfriz.Visible = False
        Me.ec_hhstarfriz.VisibleIndex = 207

        '
        'ec_hhstarspum
        '
        Me.ec_hhstarspum.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarspum.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarspum.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarspum.Caption = "St. def. reg. spumanti"
        Me.ec_hhstarspum.Enabled = True
        Me.ec_hhstarspum.FieldName = "ec_hhstarspum"
        Me.ec_hhstarspum.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarspum.Name = "ec_hhstarspum"
        Me.ec_hhstarspum.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarspum.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarspum.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarspum.NTSRepositoryItemText = Nothing
        Me.ec_hhstarspum.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarspum.OptionsFilter.AllowFilter = False
        Me.ec_hhstarspum.Visible = False
        Me.ec_hhstarspum.VisibleIndex = 208

        '
        'ec_hhstarmcr
        '
        Me.ec_hhstarmcr.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarmcr.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarmcr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarmcr.Caption = "St. def. reg. MCR"
        Me.ec_hhstarmcr.Enabled = True
        Me.ec_hhstarmcr.FieldName = "ec_hhstarmcr"
        Me.ec_hhstarmcr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarmcr.Name = "ec_hhstarmcr"
        Me.ec_hhstarmcr.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarmcr.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarmcr.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarmcr.NTSRepositoryItemText = Nothing
        Me.ec_hhstarmcr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarmcr.OptionsFilter.AllowFilter = False
        Me.ec_hhstarmcr.Visible = False
        Me.ec_hhstarmcr.VisibleIndex = 209

        '
        'ec_hhcalo
        '
        Me.ec_hhcalo.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhcalo.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhcalo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhcalo.Caption = "Cali/perdite imb."
        Me.ec_hhcalo.Enabled = True
        Me.ec_hhcalo.FieldName = "ec_hhcalo"
        Me.ec_hhcalo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhcalo.Name = "ec_hhcalo"
        Me.ec_hhcalo.NTSRepositoryComboBox = Nothing
        Me.ec_hhcalo.NTSRepositoryItemCheck = Nothing
        Me.ec_hhcalo.NTSRepositoryItemMemo = Nothing
        Me.ec_hhcalo.NTSRepositoryItemText = Nothing
        Me.ec_hhcalo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhcalo.OptionsFilter.AllowFilter = False
        Me.ec_hhcalo.Visible = True
        Me.ec_hhcalo.VisibleIndex = 210

        '
        'ec_hhvasca
        '
        Me.ec_hhvasca.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhvasca.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhvasca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhvasca.Caption = "Num. vasca"
        Me.ec_hhvasca.Enabled = True
        Me.ec_hhvasca.FieldName = "ec_hhvasca"
        Me.ec_hhvasca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhvasca.Name = "ec_hhvasca"
        Me.ec_hhvasca.NTSRepositoryComboBox = Nothing
        Me.ec_hhvasca.NTSRepositoryItemCheck = Nothing
        Me.ec_hhvasca.NTSRepositoryItemMemo = Nothing
        Me.ec_hhvasca.NTSRepositoryItemText = Nothing
        Me.ec_hhvasca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhvasca.OptionsFilter.AllowFilter = False
        Me.ec_hhvasca.Visible = True
        Me.ec_hhvasca.VisibleIndex = 211

        '
        'ec_hhelencovasi
        '
        Me.ec_hhelencovasi.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhelencovasi.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhelencovasi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhelencovasi.Caption = "Elenco vasche"
        Me.ec_hhelencovasi.Enabled = True
        Me.ec_hhelencovasi.FieldName = "ec_hhelencovasi"
        Me.ec_hhelencovasi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhelencovasi.Name = "ec_hhelencovasi"
        Me.ec_hhelencovasi.NTSRepositoryComboBox = Nothing
        Me.ec_hhelencovasi.NTSRepositoryItemCheck = Nothing
        Me.ec_hhelencovasi.NTSRepositoryItemMemo = Nothing
        Me.ec_hhelencovasi.NTSRepositoryItemText = Nothing
        Me.ec_hhelencovasi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhelencovasi.OptionsFilter.AllowFilter = False
        Me.ec_hhelencovasi.Visible = True
        Me.ec_hhelencovasi.VisibleIndex = 212

        '
        'ec_hhcapacita
        '
        Me.ec_hhcapacita.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhcapacita.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhcapacita.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhcapacita.Caption = "Capacità BT"
        Me.ec_hhcapacita.Enabled = True
        Me.ec_hhcapacita.FieldName = "ec_hhcapacita"
        Me.ec_hhcapacita.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhcapacita.Name = "ec_hhcapacita"
        Me.ec_hhcapacita.NTSRepositoryComboBox = Nothing
        Me.ec_hhcapacita.NTSRepositoryItemCheck = Nothing
        Me.ec_hhcapacita.NTSRepositoryItemMemo = Nothing
        Me.ec_hhcapacita.NTSRepositoryItemText = Nothing
        Me.ec_hhcapacita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhcapacita.OptionsFilter.AllowFilter = False
        Me.ec_hhcapacita.Visible = True
        Me.ec_hhcapacita.VisibleIndex = 213

        '
        'ec_hhcuvee
        '
        Me.ec_hhcuvee.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhcuvee.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhcuvee.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhcuvee.Caption = "Nr. partita"
        Me.ec_hhcuvee.Enabled = True
        Me.ec_hhcuvee.FieldName = "ec_hhcuvee"
        Me.ec_hhcuvee.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhcuvee.Name = "ec_hhcuvee"
        Me.ec_hhcuvee.NTSRepositoryComboBox = Nothing
        Me.ec_hhcuvee.NTSRepositoryItemCheck = Nothing
        Me.ec_hhcuvee.NTSRepositoryItemMemo = Nothing
        Me.ec_hhcuvee.NTSRepositoryItemText = Nothing
        Me.ec_hhcuvee.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhcuvee.OptionsFilter.AllowFilter = False
        Me.ec_hhcuvee.Visible = True
        Me.ec_hhcuvee.VisibleIndex = 214

        '
        'ec_hhnatcolli
        '
        Me.ec_hhnatcolli.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhnatcolli.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhnatcolli.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhnatcolli.Caption = "Natura colli"
        Me.ec_hhnatcolli.Enabled = True
        Me.ec_hhnatcolli.FieldName = "ec_hhnatcolli"
        Me.ec_hhnatcolli.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhnatcolli.Name = "ec_hhnatcolli"
        Me.ec_hhnatcolli.NTSRepositoryComboBox = Nothing
        Me.ec_hhnatcolli.NTSRepositoryItemCheck = Nothing
        Me.ec_hhnatcolli.NTSRepositoryItemMemo = Nothing
        Me.ec_hhnatcolli.NTSRepositoryItemText = Nothing
        Me.ec_hhnatcolli.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhnatcolli.OptionsFilter.AllowFilter = False
        Me.ec_hhnatcolli.Visible = True
        Me.ec_hhnatcolli.VisibleIndex = 215

        '
        'ec_hhmanip
        '
        Me.ec_hhmanip.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhmanip.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhmanip.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhmanip.Caption = "Manipolazione"
        Me.ec_hhmanip.Enabled = True
        Me.ec_hhmanip.FieldName = "ec_hhmanip"
        Me.ec_hhmanip.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhmanip.Name = "ec_hhmanip"
        Me.ec_hhmanip.NTSRepositoryComboBox = Nothing
        Me.ec_hhmanip.NTSRepositoryItemCheck = Nothing
        Me.ec_hhmanip.NTSRepositoryItemMemo = Nothing
        Me.ec_hhmanip.NTSRepositoryItemText = Nothing
        Me.ec_hhmanip.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhmanip.OptionsFilter.AllowFilter = False
        Me.ec_hhmanip.Visible = False
        Me.ec_hhmanip.VisibleIndex = 216

        '
        'ec_hhzonavit
        '
        Me.ec_hhzonavit.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhzonavit.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhzonavit.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhzonavit.Caption = "Zona vitivin."
        Me.ec_hhzonavit.Enabled = True
        Me.ec_hhzonavit.FieldName = "ec_hhzonavit"
        Me.ec_hhzonavit.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhzonavit.Name = "ec_hhzonavit"
        Me.ec_hhzonavit.NTSRepositoryComboBox = Nothing
        Me.ec_hhzonavit.NTSRepositoryItemCheck = Nothing
        Me.ec_hhzonavit.NTSRepositoryItemMemo = Nothing
        Me.ec_hhzonavit.NTSRepositoryItemText = Nothing
        Me.ec_hhzonavit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhzonavit.OptionsFilter.AllowFilter = False
        Me.ec_hhzonavit.Visible = False
        Me.ec_hhzonavit.VisibleIndex = 217

        '
        'ec_hhparmcr
        '
        Me.ec_hhparmcr.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhparmcr.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhparmcr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhparmcr.Caption = "Nr. partita MCR"
        Me.ec_hhparmcr.Enabled = True
        Me.ec_hhparmcr.FieldName = "ec_hhparmcr"
        Me.ec_hhparmcr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhparmcr.Name = "ec_hhparmcr"
        Me.ec_hhparmcr.NTSRepositoryComboBox = Nothing
        Me.ec_hhparmcr.NTSRepositoryItemCheck = Nothing
        Me.ec_hhparmcr.NTSRepositoryItemMemo = Nothing
        Me.ec_hhparmcr.NTSRepositoryItemText = Nothing
        Me.ec_hhparmcr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhparmcr.OptionsFilter.AllowFilter = False
        Me.ec_hhparmcr.Visible = True
        Me.ec_hhparmcr.VisibleIndex = 218

        '
        'ec_hhmassavol
        '
        Me.ec_hhmassavol.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhmassavol.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhmassavol.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhmassavol.Caption = "Massa volumica"
        Me.ec_hhmassavol.Enabled = True
        Me.ec_hhmassavol.FieldName = "ec_hhmassavol"
        Me.ec_hhmassavol.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhmassavol.Name = "ec_hhmassavol"
        Me.ec_hhmassavol.NTSRepositoryComboBox = Nothing
        Me.ec_hhmassavol.NTSRepositoryItemCheck = Nothing
        Me.ec_hhmassavol.NTSRepositoryItemMemo = Nothing
        Me.ec_hhmassavol.NTSRepositoryItemText = Nothing
        Me.ec_hhmassavol.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhmassavol.OptionsFilter.AllowFilter = False
        Me.ec_hhmassavol.Visible = True
        Me.ec_hhmassavol.VisibleIndex = 219

        '
        'ec_hhstarvin
        '
        Me.ec_hhstarvin.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhstarvin.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhstarvin.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhstarvin.Caption = "St. def. reg. vinificazione"
        Me.ec_hhstarvin.Enabled = True
        Me.ec_hhstarvin.FieldName = "ec_hhstarvin"
        Me.ec_hhstarvin.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhstarvin.Name = "ec_hhstarvin"
        Me.ec_hhstarvin.NTSRepositoryComboBox = Nothing
        Me.ec_hhstarvin.NTSRepositoryItemCheck = Nothing
        Me.ec_hhstarvin.NTSRepositoryItemMemo = Nothing
        Me.ec_hhstarvin.NTSRepositoryItemText = Nothing
        Me.ec_hhstarvin.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhstarvin.OptionsFilter.AllowFilter = False
        Me.ec_hhstarvin.Visible = False
        Me.ec_hhstarvin.VisibleIndex = 220

        '
        'ec_hhfltelematico
        '
        Me.ec_hhfltelematico.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhfltelematico.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhfltelematico.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhfltelematico.Caption = "Inviato SIAN"
        Me.ec_hhfltelematico.Enabled = True
        Me.ec_hhfltelematico.FieldName = "ec_hhfltelematico"
        Me.ec_hhfltelematico.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhfltelematico.Name = "ec_hhfltelematico"
        Me.ec_hhfltelematico.NTSRepositoryComboBox = Nothing
        Me.ec_hhfltelematico.NTSRepositoryItemCheck = Nothing
        Me.ec_hhfltelematico.NTSRepositoryItemMemo = Nothing
        Me.ec_hhfltelematico.NTSRepositoryItemText = Nothing
        Me.ec_hhfltelematico.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhfltelematico.OptionsFilter.AllowFilter = False
        Me.ec_hhfltelematico.Visible = True
        Me.ec_hhfltelematico.VisibleIndex = 221

        '
        'ec_hhrifrigatpbf
        '
        Me.ec_hhrifrigatpbf.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhrifrigatpbf.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhrifrigatpbf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhrifrigatpbf.Caption = "Indice prod. tel."
        Me.ec_hhrifrigatpbf.Enabled = True
        Me.ec_hhrifrigatpbf.FieldName = "ec_hhrifrigatpbf"
        Me.ec_hhrifrigatpbf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhrifrigatpbf.Name = "ec_hhrifrigatpbf"
        Me.ec_hhrifrigatpbf.NTSRepositoryComboBox = Nothing
        Me.ec_hhrifrigatpbf.NTSRepositoryItemCheck = Nothing
        Me.ec_hhrifrigatpbf.NTSRepositoryItemMemo = Nothing
        Me.ec_hhrifrigatpbf.NTSRepositoryItemText = Nothing
        Me.ec_hhrifrigatpbf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhrifrigatpbf.OptionsFilter.AllowFilter = False
        Me.ec_hhrifrigatpbf.Visible = False
        Me.ec_hhrifrigatpbf.VisibleIndex = 222

        '
        'ec_hhalcolpot
        '
        Me.ec_hhalcolpot.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhalcolpot.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhalcolpot.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhalcolpot.Caption = "Grado alcol pot."
        Me.ec_hhalcolpot.Enabled = True
        Me.ec_hhalcolpot.FieldName = "ec_hhalcolpot"
        Me.ec_hhalcolpot.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhalcolpot.Name = "ec_hhalcolpot"
        Me.ec_hhalcolpot.NTSRepositoryComboBox = Nothing
        Me.ec_hhalcolpot.NTSRepositoryItemCheck = Nothing
        Me.ec_hhalcolpot.NTSRepositoryItemMemo = Nothing
        Me.ec_hhalcolpot.NTSRepositoryItemText = Nothing
        Me.ec_hhalcolpot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhalcolpot.OptionsFilter.AllowFilter = False
        Me.ec_hhalcolpot.Visible = False
        Me.ec_hhalcolpot.VisibleIndex = 223

        '
        'ec_hhalcoleff
        '
        Me.ec_hhalcoleff.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhalcoleff.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhalcoleff.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhalcoleff.Caption = "Grado alcol eff."
        Me.ec_hhalcoleff.Enabled = True
        Me.ec_hhalcoleff.FieldName = "ec_hhalcoleff"
        Me.ec_hhalcoleff.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhalcoleff.Name = "ec_hhalcoleff"
        Me.ec_hhalcoleff.NTSRepositoryComboBox = Nothing
        Me.ec_hhalcoleff.NTSRepositoryItemCheck = Nothing
        Me.ec_hhalcoleff.NTSRepositoryItemMemo = Nothing
        Me.ec_hhalcoleff.NTSRepositoryItemText = Nothing
        Me.ec_hhalcoleff.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhalcoleff.OptionsFilter.AllowFilter = False
        Me.ec_hhalcoleff.Visible = False
        Me.ec_hhalcoleff.VisibleIndex = 224

        '
        'ec_hhalcoltot
        '
        Me.ec_hhalcoltot.AppearanceCell.Options.UseBackColor = True
        Me.ec_hhalcoltot.AppearanceCell.Options.UseTextOptions = True
        Me.ec_hhalcoltot.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ec_hhalcoltot.Caption = "Grado alcol tot."
        Me.ec_hhalcoltot.Enabled = True
        Me.ec_hhalcoltot.FieldName = "ec_hhalcoltot"
        Me.ec_hhalcoltot.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ec_hhalcoltot.Name = "ec_hhalcoltot"
        Me.ec_hhalcoltot.NTSRepositoryComboBox = Nothing
        Me.ec_hhalcoltot.NTSRepositoryItemCheck = Nothing
        Me.ec_hhalcoltot.NTSRepositoryItemMemo = Nothing
        Me.ec_hhalcoltot.NTSRepositoryItemText = Nothing
        Me.ec_hhalcoltot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ec_hhalcoltot.OptionsFilter.AllowFilter = False
        Me.ec_hhalcoltot.Visible = False
        Me.ec_hhalcoltot.VisibleIndex = 225

        '
        'xx_hhcalcolotpbf
        '
        Me.xx_hhcalcolotpbf.AppearanceCell.Options.UseBackColor = True
        Me.xx_hhcalcolotpbf.AppearanceCell.Options.UseTextOptions = True
        Me.xx_hhcalcolotpbf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_hhcalcolotpbf.Caption = "Calcolo"
        Me.xx_hhcalcolotpbf.Enabled = True
        Me.xx_hhcalcolotpbf.FieldName = "xx_hhcalcolotpbf"
        Me.xx_hhcalcolotpbf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_hhcalcolotpbf.Name = "xx_hhcalcolotpbf"
        Me.xx_hhcalcolotpbf.NTSRepositoryComboBox = Nothing
        Me.xx_hhcalcolotpbf.NTSRepositoryItemCheck = Nothing
        Me.xx_hhcalcolotpbf.NTSRepositoryItemMemo = Nothing
        Me.xx_hhcalcolotpbf.NTSRepositoryItemText = Nothing
        Me.xx_hhcalcolotpbf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_hhcalcolotpbf.OptionsColumn.ReadOnly = True
        Me.xx_hhcalcolotpbf.OptionsFilter.AllowFilter = False
        Me.xx_hhcalcolotpbf.Visible = False
        Me.xx_hhcalcolotpbf.VisibleIndex = 225

        '
        'grvRighe
        '
        Me.grvRighe.Columns.Add(Me.ec_codhhcn)
        Me.grvRighe.Columns.Add(Me.ec_hhdescont)
        Me.grvRighe.Columns.Add(Me.ec_hhdisbase)
        Me.grvRighe.Columns.Add(Me.ec_hhstarmaf)
        Me.grvRighe.Columns.Add(Me.ec_hhcalo)
        Me.grvRighe.Columns.Add(Me.ec_hhstarimb)
        Me.grvRighe.Columns.Add(Me.ec_hhvasca)
        Me.grvRighe.Columns.Add(Me.ec_hhelencovasi)
        Me.grvRighe.Columns.Add(Me.ec_hhcapacita)
        Me.grvRighe.Columns.Add(Me.ec_hhstarmaf2)
        Me.grvRighe.Columns.Add(Me.ec_hhcuvee)
        Me.grvRighe.Columns.Add(Me.ec_hhstarfriz)
        Me.grvRighe.Columns.Add(Me.ec_hhstarspum)
        Me.grvRighe.Columns.Add(Me.ec_hhstarmcr)
        Me.grvRighe.Columns.Add(Me.ec_hhnatcolli)
        Me.grvRighe.Columns.Add(Me.ec_hhmanip)
        Me.grvRighe.Columns.Add(Me.ec_hhzonavit)
        Me.grvRighe.Columns.Add(Me.ec_hhparmcr)
        Me.grvRighe.Columns.Add(Me.ec_hhmassavol)
        Me.grvRighe.Columns.Add(Me.ec_hhstarvin)
        Me.grvRighe.Columns.Add(Me.ec_hhfltelematico)
        Me.grvRighe.Columns.Add(Me.ec_hhrifrigatpbf)
        Me.grvRighe.Columns.Add(Me.ec_hhalcolpot)
        Me.grvRighe.Columns.Add(Me.ec_hhalcoleff)
        Me.grvRighe.Columns.Add(Me.ec_hhalcoltot)
        Me.grvRighe.Columns.Add(Me.xx_hhcalcolotpbf)

        'end of code

        Me.NtsBarManager1.ForceInitialize()

        Me.tlbMostoConcentrato = New NTSBarButtonItem With {
            .Caption = "Produzione mosto concentrato",
            .Id = NtsBarManager1.GetNewItemId(),
            .Name = "tlbMostoConcentrato",
            .Visible = True
        }

        Me.tlbRiclassificazione = New NTSBarButtonItem With {
            .Caption = "Riclassificazione/Assemblaggio",
            .Id = NtsBarManager1.GetNewItemId(),
            .Name = "tlbRiclassificazione",
            .Visible = True
        }

        Me.tlbDichiarazioneSpum = New NTSBarButtonItem With {
            .Caption = "Dichiarazione Spumantizzazione",
            .Id = NtsBarManager1.GetNewItemId(),
            .Name = "tlbDichiarazioneSpum",
            .Visible = True
        }
        Me.tlbFrequenti = New NTSBarButtonItem With {
            .Caption = "Frequenti",
            .Id = NtsBarManager1.GetNewItemId(),
            .Name = "tlbFrequenti",
            .Visible = True
        }

        Me.tlbTotaliTPBF = New NTSBarButtonItem With {
            .Caption = "Calcola totale",
            .Id = NtsBarManager1.GetNewItemId(),
            .Name = "tlbTotaliTPBF",
            .ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T),
            .Visible = True
        }

        Me.NtsBarManager1.Items.Add(Me.tlbTotaliTPBF)
        Me.NtsBarManager1.Items.Add(Me.tlbFrequenti)
        Me.NtsBarManager1.Items.Add(Me.tlbMostoConcentrato)
        Me.NtsBarManager1.Items.Add(Me.tlbRiclassificazione)
        Me.NtsBarManager1.Items.Add(Me.tlbDichiarazioneSpum)

        Me.tlbMnuRecord.ItemLinks.Insert(0, Me.tlbTotaliTPBF)
        Me.tlbMnuRecord.ItemLinks.Insert(0, Me.tlbFrequenti)
        Me.tlbMnuRecord.ItemLinks.Insert(0, Me.tlbMostoConcentrato)
        Me.tlbMnuRecord.ItemLinks.Insert(0, Me.tlbRiclassificazione)
        Me.tlbMnuRecord.ItemLinks.Insert(0, Me.tlbDichiarazioneSpum)

        'end codes

    End Sub
#End Region

End Class
