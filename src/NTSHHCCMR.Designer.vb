<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NTSHHCCMR
    Inherits SytaVan.NTSUserControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents PN15GCMR As NTSPanel
    Public WithEvents FL15GCMR As NTSFlowLayoutPanel
    Public WithEvents fmDA As NTSGroupBox
    Public WithEvents fmCMR As NTSGroupBox
    Public WithEvents lbEt_hhda As NTSLabel
    Public WithEvents edEt_hhda As NTSTextBoxStr
    Public WithEvents edEt_hhdamezzo As NTSTextBoxStr
    Public WithEvents lbEt_hhdamezzo As NTSLabel
    Public WithEvents edEt_hhdatarga As NTSTextBoxStr
    Public WithEvents lbEt_hhdatarga As NTSLabel
    Public WithEvents edEt_hhdacond As NTSTextBoxStr
    Public WithEvents lbEt_hhdacond As NTSLabel
    Public WithEvents edEt_hhdaindir As NTSTextBoxStr
    Public WithEvents lbEt_hhdaindir As NTSLabel
    Public WithEvents edEt_hhcmrnumero As NTSTextBoxStr
    Public WithEvents lbEt_hhcmrnumero As NTSLabel
    Public WithEvents edEt_hhcmrmotrice As NTSTextBoxStr
    Public WithEvents lbEt_hhcmrmotrice As NTSLabel
    Public WithEvents edEt_hhcmrrimorchio As NTSTextBoxStr
    Public WithEvents lbEt_hhcmrrimorchio As NTSLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Overridable Sub InitializeComponent()
        Me.PN15GCMR = New SytaVan.NTSPanel()
        Me.FL15GCMR = New SytaVan.NTSFlowLayoutPanel()
        Me.fmDA = New SytaVan.NTSGroupBox()
        Me.lbEt_hhda = New SytaVan.NTSLabel()
        Me.lbEt_hhdamezzo = New SytaVan.NTSLabel()
        Me.lbEt_hhdatarga = New SytaVan.NTSLabel()
        Me.lbEt_hhdacond = New SytaVan.NTSLabel()
        Me.lbEt_hhdaindir = New SytaVan.NTSLabel()
        Me.edEt_hhdamezzo = New SytaVan.NTSTextBoxStr()
        Me.edEt_hhdatarga = New SytaVan.NTSTextBoxStr()
        Me.edEt_hhdacond = New SytaVan.NTSTextBoxStr()
        Me.edEt_hhdaindir = New SytaVan.NTSTextBoxStr()
        Me.fmCMR = New SytaVan.NTSGroupBox()
        Me.lbEt_hhcmrnumero = New SytaVan.NTSLabel()
        Me.lbEt_hhcmrmotrice = New SytaVan.NTSLabel()
        Me.lbEt_hhcmrrimorchio = New SytaVan.NTSLabel()
        Me.edEt_hhcmrnumero = New SytaVan.NTSTextBoxStr()
        Me.edEt_hhcmrmotrice = New SytaVan.NTSTextBoxStr()
        Me.edEt_hhcmrrimorchio = New SytaVan.NTSTextBoxStr()
        Me.edEt_hhda = New SytaVan.NTSTextBoxStr()
        CType(Me.PN15GCMR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN15GCMR.SuspendLayout()
        Me.FL15GCMR.SuspendLayout()
        CType(Me.fmDA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDA.SuspendLayout()
        CType(Me.edEt_hhdamezzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhdatarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhdacond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhdaindir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCMR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmCMR.SuspendLayout()
        CType(Me.edEt_hhcmrnumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhcmrmotrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhcmrrimorchio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PN15GCMR
        '
        Me.PN15GCMR.AllowDrop = True
        Me.PN15GCMR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PN15GCMR.Controls.Add(Me.FL15GCMR)
        Me.PN15GCMR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PN15GCMR.FreeLayout = False
        Me.PN15GCMR.Location = New System.Drawing.Point(0, 0)
        Me.PN15GCMR.Manager = Nothing
        Me.PN15GCMR.Name = "PN15GVUO"
        Me.PN15GCMR.NTSAutoScroll = False
        Me.PN15GCMR.Size = New System.Drawing.Size(568, 476)
        Me.PN15GCMR.TabIndex = 0
        '
        'FL15GCMR
        '
        Me.FL15GCMR.AllowDrop = True
        Me.FL15GCMR.AutoScroll = True
        Me.FL15GCMR.Controls.Add(Me.fmDA)
        Me.FL15GCMR.Controls.Add(Me.fmCMR)
        Me.FL15GCMR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FL15GCMR.Location = New System.Drawing.Point(0, 0)
        Me.FL15GCMR.Name = "FL15GVUO"
        Me.FL15GCMR.Size = New System.Drawing.Size(568, 476)
        Me.FL15GCMR.TabIndex = 0
        '
        'fmDA
        '
        Me.fmDA.AllowDrop = True
        Me.fmDA.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDA.Appearance.Options.UseBackColor = True
        Me.fmDA.Controls.Add(Me.edEt_hhda)
        Me.fmDA.Controls.Add(Me.lbEt_hhda)
        Me.fmDA.Controls.Add(Me.lbEt_hhdamezzo)
        Me.fmDA.Controls.Add(Me.lbEt_hhdatarga)
        Me.fmDA.Controls.Add(Me.lbEt_hhdacond)
        Me.fmDA.Controls.Add(Me.lbEt_hhdaindir)
        Me.fmDA.Controls.Add(Me.edEt_hhdamezzo)
        Me.fmDA.Controls.Add(Me.edEt_hhdatarga)
        Me.fmDA.Controls.Add(Me.edEt_hhdacond)
        Me.fmDA.Controls.Add(Me.edEt_hhdaindir)
        Me.fmDA.Location = New System.Drawing.Point(4, 4)
        Me.fmDA.Margin = New System.Windows.Forms.Padding(4)
        Me.fmDA.Name = "fmVuoti"
        Me.fmDA.Size = New System.Drawing.Size(456, 248)
        Me.fmDA.TabIndex = 0
        Me.fmDA.Text = "D.A."
        Me.fmDA.Tile = True
        Me.fmDA.TileIndex = 0
        '
        'lbEt_hhda
        '
        Me.lbEt_hhda.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhda.Location = New System.Drawing.Point(4, 24)
        Me.lbEt_hhda.Name = "lbEt_hhda"
        Me.lbEt_hhda.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhda.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhda.TabIndex = 12
        Me.lbEt_hhda.Text = "Numero D.A."
        Me.lbEt_hhda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhda.Tooltip = ""
        Me.lbEt_hhda.UseMnemonic = False
        '
        'lbEt_hhdamezzo
        '
        Me.lbEt_hhdamezzo.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhdamezzo.Location = New System.Drawing.Point(4, 48)
        Me.lbEt_hhdamezzo.Name = "lbEt_hhdamezzo"
        Me.lbEt_hhdamezzo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhdamezzo.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhdamezzo.TabIndex = 12
        Me.lbEt_hhdamezzo.Text = "Mezzo di trasporto"
        Me.lbEt_hhdamezzo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhdamezzo.Tooltip = ""
        Me.lbEt_hhdamezzo.UseMnemonic = False
        '
        'lbEt_hhdatarga
        '
        Me.lbEt_hhdatarga.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhdatarga.Location = New System.Drawing.Point(4, 72)
        Me.lbEt_hhdatarga.Name = "lbEt_hhdatarga"
        Me.lbEt_hhdatarga.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhdatarga.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhdatarga.TabIndex = 12
        Me.lbEt_hhdatarga.Text = "Targa"
        Me.lbEt_hhdatarga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhdatarga.Tooltip = ""
        Me.lbEt_hhdatarga.UseMnemonic = False
        '
        'lbEt_hhdacond
        '
        Me.lbEt_hhdacond.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhdacond.Location = New System.Drawing.Point(4, 96)
        Me.lbEt_hhdacond.Name = "lbEt_hhdacond"
        Me.lbEt_hhdacond.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhdacond.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhdacond.TabIndex = 12
        Me.lbEt_hhdacond.Text = "Conducente"
        Me.lbEt_hhdacond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhdacond.Tooltip = ""
        Me.lbEt_hhdacond.UseMnemonic = False
        '
        'lbEt_hhdaindir
        '
        Me.lbEt_hhdaindir.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhdaindir.Location = New System.Drawing.Point(4, 120)
        Me.lbEt_hhdaindir.Name = "lbEt_hhdaindir"
        Me.lbEt_hhdaindir.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhdaindir.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhdaindir.TabIndex = 12
        Me.lbEt_hhdaindir.Text = "Indirizzo"
        Me.lbEt_hhdaindir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhdaindir.Tooltip = ""
        Me.lbEt_hhdaindir.UseMnemonic = False
        '
        'edEt_hhdamezzo
        '
        Me.edEt_hhdamezzo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhdamezzo.Location = New System.Drawing.Point(128, 48)
        Me.edEt_hhdamezzo.Name = "edEt_hhdamezzo"
        Me.edEt_hhdamezzo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhdamezzo.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhdamezzo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhdamezzo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhdamezzo.Properties.AutoHeight = False
        Me.edEt_hhdamezzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhdamezzo.Properties.MaxLength = 65536
        Me.edEt_hhdamezzo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhdamezzo.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhdamezzo.TabIndex = 65
        '
        'edEt_hhdatarga
        '
        Me.edEt_hhdatarga.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhdatarga.Location = New System.Drawing.Point(128, 72)
        Me.edEt_hhdatarga.Name = "edEt_hhdatarga"
        Me.edEt_hhdatarga.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhdatarga.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhdatarga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhdatarga.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhdatarga.Properties.AutoHeight = False
        Me.edEt_hhdatarga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhdatarga.Properties.MaxLength = 65536
        Me.edEt_hhdatarga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhdatarga.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhdatarga.TabIndex = 65
        '
        'edEt_hhdacond
        '
        Me.edEt_hhdacond.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhdacond.Location = New System.Drawing.Point(128, 96)
        Me.edEt_hhdacond.Name = "edEt_hhdacond"
        Me.edEt_hhdacond.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhdacond.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhdacond.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhdacond.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhdacond.Properties.AutoHeight = False
        Me.edEt_hhdacond.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhdacond.Properties.MaxLength = 65536
        Me.edEt_hhdacond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhdacond.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhdacond.TabIndex = 65
        '
        'edEt_hhdaindir
        '
        Me.edEt_hhdaindir.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhdaindir.Location = New System.Drawing.Point(128, 120)
        Me.edEt_hhdaindir.Name = "edEt_hhdaindir"
        Me.edEt_hhdaindir.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhdaindir.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhdaindir.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhdaindir.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhdaindir.Properties.AutoHeight = False
        Me.edEt_hhdaindir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhdaindir.Properties.MaxLength = 65536
        Me.edEt_hhdaindir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhdaindir.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhdaindir.TabIndex = 65
        '
        'fmCMR
        '
        Me.fmCMR.AllowDrop = True
        Me.fmCMR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmCMR.Appearance.Options.UseBackColor = True
        Me.fmCMR.Controls.Add(Me.lbEt_hhcmrnumero)
        Me.fmCMR.Controls.Add(Me.lbEt_hhcmrmotrice)
        Me.fmCMR.Controls.Add(Me.lbEt_hhcmrrimorchio)
        Me.fmCMR.Controls.Add(Me.edEt_hhcmrnumero)
        Me.fmCMR.Controls.Add(Me.edEt_hhcmrmotrice)
        Me.fmCMR.Controls.Add(Me.edEt_hhcmrrimorchio)
        Me.fmCMR.Location = New System.Drawing.Point(4, 260)
        Me.fmCMR.Margin = New System.Windows.Forms.Padding(4)
        Me.fmCMR.Name = "fmCMR"
        Me.fmCMR.Size = New System.Drawing.Size(456, 120)
        Me.fmCMR.TabIndex = 0
        Me.fmCMR.Text = "CMR"
        Me.fmCMR.Tile = True
        Me.fmCMR.TileIndex = 1
        '
        'lbEt_hhcmrnumero
        '
        Me.lbEt_hhcmrnumero.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhcmrnumero.Location = New System.Drawing.Point(4, 24)
        Me.lbEt_hhcmrnumero.Name = "lbEt_hhcmrnumero"
        Me.lbEt_hhcmrnumero.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhcmrnumero.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhcmrnumero.TabIndex = 12
        Me.lbEt_hhcmrnumero.Text = "Numero CMR"
        Me.lbEt_hhcmrnumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhcmrnumero.Tooltip = ""
        Me.lbEt_hhcmrnumero.UseMnemonic = False
        '
        'lbEt_hhcmrmotrice
        '
        Me.lbEt_hhcmrmotrice.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhcmrmotrice.Location = New System.Drawing.Point(4, 48)
        Me.lbEt_hhcmrmotrice.Name = "lbEt_hhcmrmotrice"
        Me.lbEt_hhcmrmotrice.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhcmrmotrice.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhcmrmotrice.TabIndex = 12
        Me.lbEt_hhcmrmotrice.Text = "Targa motrice"
        Me.lbEt_hhcmrmotrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhcmrmotrice.Tooltip = ""
        Me.lbEt_hhcmrmotrice.UseMnemonic = False
        '
        'lbEt_hhcmrrimorchio
        '
        Me.lbEt_hhcmrrimorchio.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhcmrrimorchio.Location = New System.Drawing.Point(4, 72)
        Me.lbEt_hhcmrrimorchio.Name = "lbEt_hhcmrrimorchio"
        Me.lbEt_hhcmrrimorchio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.NTSBorderRight
        Me.lbEt_hhcmrrimorchio.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhcmrrimorchio.TabIndex = 12
        Me.lbEt_hhcmrrimorchio.Text = "Targa rimorchio"
        Me.lbEt_hhcmrrimorchio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbEt_hhcmrrimorchio.Tooltip = ""
        Me.lbEt_hhcmrrimorchio.UseMnemonic = False
        '
        'edEt_hhcmrnumero
        '
        Me.edEt_hhcmrnumero.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhcmrnumero.Location = New System.Drawing.Point(128, 24)
        Me.edEt_hhcmrnumero.Name = "edEt_hhcmrnumero"
        Me.edEt_hhcmrnumero.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhcmrnumero.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhcmrnumero.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhcmrnumero.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhcmrnumero.Properties.AutoHeight = False
        Me.edEt_hhcmrnumero.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhcmrnumero.Properties.MaxLength = 65536
        Me.edEt_hhcmrnumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhcmrnumero.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhcmrnumero.TabIndex = 65
        '
        'edEt_hhcmrmotrice
        '
        Me.edEt_hhcmrmotrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhcmrmotrice.Location = New System.Drawing.Point(128, 48)
        Me.edEt_hhcmrmotrice.Name = "edEt_hhcmrmotrice"
        Me.edEt_hhcmrmotrice.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhcmrmotrice.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhcmrmotrice.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhcmrmotrice.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhcmrmotrice.Properties.AutoHeight = False
        Me.edEt_hhcmrmotrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhcmrmotrice.Properties.MaxLength = 65536
        Me.edEt_hhcmrmotrice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhcmrmotrice.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhcmrmotrice.TabIndex = 65
        '
        'edEt_hhcmrrimorchio
        '
        Me.edEt_hhcmrrimorchio.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhcmrrimorchio.Location = New System.Drawing.Point(128, 72)
        Me.edEt_hhcmrrimorchio.Name = "edEt_hhcmrrimorchio"
        Me.edEt_hhcmrrimorchio.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhcmrrimorchio.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhcmrrimorchio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhcmrrimorchio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhcmrrimorchio.Properties.AutoHeight = False
        Me.edEt_hhcmrrimorchio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhcmrrimorchio.Properties.MaxLength = 65536
        Me.edEt_hhcmrrimorchio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhcmrrimorchio.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhcmrrimorchio.TabIndex = 65
        '
        'edEt_hhda
        '
        Me.edEt_hhda.EditValue = ""
        Me.edEt_hhda.Location = New System.Drawing.Point(128, 24)
        Me.edEt_hhda.Name = "edEt_hhda"
        Me.edEt_hhda.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhda.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhda.Properties.AutoHeight = False
        Me.edEt_hhda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhda.Properties.MaxLength = 65536
        Me.edEt_hhda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhda.Size = New System.Drawing.Size(324, 20)
        Me.edEt_hhda.TabIndex = 66
        '
        'NTSHHCCMR
        '
        Me.Controls.Add(Me.PN15GCMR)
        Me.Name = "NTSHHCCMR"
        Me.Size = New System.Drawing.Size(568, 476)
        CType(Me.PN15GCMR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN15GCMR.ResumeLayout(False)
        Me.FL15GCMR.ResumeLayout(False)
        CType(Me.fmDA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmDA.ResumeLayout(False)
        CType(Me.edEt_hhdamezzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhdatarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhdacond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhdaindir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCMR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmCMR.ResumeLayout(False)
        CType(Me.edEt_hhcmrnumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhcmrmotrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhcmrrimorchio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
