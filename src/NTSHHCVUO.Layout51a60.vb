Partial Public Class NTSHHCVUO
    Inherits NTSUserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        '
        'lbTm_hhconsvuoto53
        '
        Me.lbTm_hhconsvuoto53.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto53.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto53.Name = "lbTm_hhconsvuoto53"
        Me.lbTm_hhconsvuoto53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto53.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto53.UseMnemonic = False
        '
        'lbXx_saldoV51
        '
        Me.lbXx_saldoV51.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV51.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV51.Name = "lbXx_saldoV51"
        Me.lbXx_saldoV51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoV51.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV51.UseMnemonic = False
        '
        'lbTm_hhprecvuoto54
        '
        Me.lbTm_hhprecvuoto54.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto54.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto54.Name = "lbTm_hhprecvuoto54"
        Me.lbTm_hhprecvuoto54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto54.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto54.UseMnemonic = False
        '
        'lbXx_saldoQ55
        '
        Me.lbXx_saldoQ55.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ55.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ55.Name = "lbXx_saldoQ55"
        Me.lbXx_saldoQ55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ55.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ55.UseMnemonic = False
        '
        'lbTm_hhconsvuoto54
        '
        Me.lbTm_hhconsvuoto54.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto54.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto54.Name = "lbTm_hhconsvuoto54"
        Me.lbTm_hhconsvuoto54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto54.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto54.UseMnemonic = False
        '
        'lbXx_saldoQ54
        '
        Me.lbXx_saldoQ54.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ54.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ54.Name = "lbXx_saldoQ54"
        Me.lbXx_saldoQ54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ54.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ54.UseMnemonic = False
        '
        'lbTm_hhprecvuoto53
        '
        Me.lbTm_hhprecvuoto53.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto53.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto53.Name = "lbTm_hhprecvuoto53"
        Me.lbTm_hhprecvuoto53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto53.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto53.UseMnemonic = False
        '
        'lbXx_saldoQ53
        '
        Me.lbXx_saldoQ53.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ53.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ53.Name = "lbXx_saldoQ53"
        Me.lbXx_saldoQ53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ53.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ53.UseMnemonic = False
        '
        'lbTm_hhconsvuoto55
        '
        Me.lbTm_hhconsvuoto55.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto55.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto55.Name = "lbTm_hhconsvuoto55"
        Me.lbTm_hhconsvuoto55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto55.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto55.UseMnemonic = False
        '
        'lbXx_saldoQ52
        '
        Me.lbXx_saldoQ52.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ52.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ52.Name = "lbXx_saldoQ52"
        Me.lbXx_saldoQ52.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ52.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ52.UseMnemonic = False
        '
        'lbTm_hhprecvuoto52
        '
        Me.lbTm_hhprecvuoto52.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto52.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto52.Name = "lbTm_hhprecvuoto52"
        Me.lbTm_hhprecvuoto52.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto52.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto52.UseMnemonic = False
        '
        'lbXx_saldoQ51
        '
        Me.lbXx_saldoQ51.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ51.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ51.Name = "lbXx_saldoQ51"
        Me.lbXx_saldoQ51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ51.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ51.UseMnemonic = False
        '
        'lbXx_consegnatiV51
        '
        Me.lbXx_consegnatiV51.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV51.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV51.Name = "lbXx_consegnatiV51"
        Me.lbXx_consegnatiV51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV51.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV51.UseMnemonic = False
        '
        'lbTm_hhprecvuoto51
        '
        Me.lbTm_hhprecvuoto51.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto51.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto51.Name = "lbTm_hhprecvuoto51"
        Me.lbTm_hhprecvuoto51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto51.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto51.UseMnemonic = False
        '
        'lbXx_resiV55
        '
        Me.lbXx_resiV55.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV55.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV55.Name = "lbXx_resiV55"
        Me.lbXx_resiV55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV55.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV55.UseMnemonic = False
        '
        'lbXx_consegnatiV52
        '
        Me.lbXx_consegnatiV52.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV52.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV52.Name = "lbXx_consegnatiV52"
        Me.lbXx_consegnatiV52.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV52.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV52.UseMnemonic = False
        '
        'lbTm_hhvuoto53
        '
        Me.lbTm_hhvuoto53.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto53.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto53.Name = "lbTm_hhvuoto53"
        Me.lbTm_hhvuoto53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto53.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto53.UseMnemonic = False
        '
        'lbXx_consegnatiV53
        '
        Me.lbXx_consegnatiV53.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV53.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV53.Name = "lbXx_consegnatiV53"
        Me.lbXx_consegnatiV53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV53.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV53.UseMnemonic = False
        '
        'lbXx_resiV54
        '
        Me.lbXx_resiV54.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV54.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV54.Name = "lbXx_resiV54"
        Me.lbXx_resiV54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV54.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV54.UseMnemonic = False
        '
        'lbXx_consegnatiV54
        '
        Me.lbXx_consegnatiV54.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV54.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV54.Name = "lbXx_consegnatiV54"
        Me.lbXx_consegnatiV54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV54.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV54.UseMnemonic = False
        '
        'lbTm_hhvuoto54
        '
        Me.lbTm_hhvuoto54.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto54.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto54.Name = "lbTm_hhvuoto54"
        Me.lbTm_hhvuoto54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto54.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto54.UseMnemonic = False
        '
        'lbXx_consegnatiV55
        '
        Me.lbXx_consegnatiV55.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV55.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV55.Name = "lbXx_consegnatiV55"
        Me.lbXx_consegnatiV55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV55.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV55.UseMnemonic = False
        '
        'lbXx_resiV53
        '
        Me.lbXx_resiV53.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV53.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV53.Name = "lbXx_resiV53"
        Me.lbXx_resiV53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV53.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV53.UseMnemonic = False
        '
        'lbXx_precedentiV51
        '
        Me.lbXx_precedentiV51.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV51.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV51.Name = "lbXx_precedentiV51"
        Me.lbXx_precedentiV51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_precedentiV51.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV51.UseMnemonic = False
        '
        'lbTm_hhvuoto55
        '
        Me.lbTm_hhvuoto55.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto55.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto55.Name = "lbTm_hhvuoto55"
        Me.lbTm_hhvuoto55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto55.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto55.UseMnemonic = False
        '
        'lbXx_precedentiV52
        '
        Me.lbXx_precedentiV52.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV52.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV52.Name = "lbXx_precedentiV52"
        Me.lbXx_precedentiV52.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_precedentiV52.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV52.UseMnemonic = False
        '
        'lbXx_resiV52
        '
        Me.lbXx_resiV52.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV52.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV52.Name = "lbXx_resiV52"
        Me.lbXx_resiV52.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV52.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV52.UseMnemonic = False
        '
        'lbTm_hhdesvuoto55
        '
        Me.lbTm_hhdesvuoto55.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto55.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto55.Name = "lbTm_hhdesvuoto55"
        Me.lbTm_hhdesvuoto55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhdesvuoto55.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto55.UseMnemonic = False
        '
        'lbXx_resiV51
        '
        Me.lbXx_resiV51.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV51.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV51.Name = "lbXx_resiV51"
        Me.lbXx_resiV51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV51.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV51.UseMnemonic = False
        '
        'lbXx_precedentiV53
        '
        Me.lbXx_precedentiV53.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV53.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV53.Name = "lbXx_precedentiV53"
        Me.lbXx_precedentiV53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_precedentiV53.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV53.UseMnemonic = False
        '
        'edTm_hhresovuoto55
        '
        Me.edTm_hhresovuoto55.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto55.EditValue = "0"
        Me.edTm_hhresovuoto55.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto55.Name = "edTm_hhresovuoto55"
        Me.edTm_hhresovuoto55.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto55.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto55.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto55.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto55.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto55.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto55.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto55.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto55.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto54
        '
        Me.lbTm_hhdesvuoto54.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto54.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto54.Name = "lbTm_hhdesvuoto54"
        Me.lbTm_hhdesvuoto54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhdesvuoto54.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto54.UseMnemonic = False
        '
        'edTm_hhresovuoto54
        '
        Me.edTm_hhresovuoto54.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto54.EditValue = "0"
        Me.edTm_hhresovuoto54.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto54.Name = "edTm_hhresovuoto54"
        Me.edTm_hhresovuoto54.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto54.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto54.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto54.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto54.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto54.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto54.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto54.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto54.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_precedentiV54
        '
        Me.lbXx_precedentiV54.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV54.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV54.Name = "lbXx_precedentiV54"
        Me.lbXx_precedentiV54.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_precedentiV54.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV54.UseMnemonic = False
        '
        'edTm_hhresovuoto53
        '
        Me.edTm_hhresovuoto53.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto53.EditValue = "0"
        Me.edTm_hhresovuoto53.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto53.Name = "edTm_hhresovuoto53"
        Me.edTm_hhresovuoto53.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto53.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto53.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto53.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto53.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto53.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto53.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto53.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto53.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto53
        '
        Me.lbTm_hhdesvuoto53.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto53.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto53.Name = "lbTm_hhdesvuoto53"
        Me.lbTm_hhdesvuoto53.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhdesvuoto53.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto53.UseMnemonic = False
        '
        'edTm_hhresovuoto52
        '
        Me.edTm_hhresovuoto52.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto52.EditValue = "0"
        Me.edTm_hhresovuoto52.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto52.Name = "edTm_hhresovuoto52"
        Me.edTm_hhresovuoto52.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto52.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto52.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto52.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto52.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto52.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto52.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto52.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto52.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_precedentiV55
        '
        Me.lbXx_precedentiV55.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV55.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV55.Name = "lbXx_precedentiV55"
        Me.lbXx_precedentiV55.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_precedentiV55.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV55.UseMnemonic = False
        '
        'lbTm_hhdesvuoto51
        '
        Me.lbTm_hhdesvuoto51.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto51.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto51.Name = "lbTm_hhdesvuoto51"
        Me.lbTm_hhdesvuoto51.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhdesvuoto51.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto51.UseMnemonic = False
        '
        'lbTm_hhdesvuoto52
        '
        Me.lbTm_hhdesvuoto52.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto52.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto52.Name = "lbTm_hhdesvuoto52"
        Me.lbTm_hhdesvuoto52.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhdesvuoto52.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto52.UseMnemonic = False
        '
        'edTm_hhresovuoto51
        '
        Me.edTm_hhresovuoto51.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto51.EditValue = "0"
        Me.edTm_hhresovuoto51.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto51.Name = "edTm_hhresovuoto51"
        Me.edTm_hhresovuoto51.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto51.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto51.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto51.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto51.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto51.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto51.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto51.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto51.Size = New System.Drawing.Size(104, 20)
        '
        'fmVuoti12
        '
        Me.fmVuoti12.AllowDrop = True
        Me.fmVuoti12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti12.Appearance.Options.UseBackColor = True
        Me.fmVuoti12.Controls.Add(Me.lbXx_articoli12)
        Me.fmVuoti12.Controls.Add(Me.lbXx_precedente12)
        Me.fmVuoti12.Controls.Add(Me.lbXx_consegnati12)
        Me.fmVuoti12.Controls.Add(Me.lbXx_resi12)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldo12)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhvuoto56)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhvuoto57)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoV60)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhconsvuoto56)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoV59)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhconsvuoto57)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoV58)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhprecvuoto60)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoV57)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhconsvuoto58)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoV56)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhprecvuoto59)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoQ60)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhconsvuoto59)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoQ59)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhprecvuoto58)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoQ58)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhconsvuoto60)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoQ57)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhprecvuoto57)
        Me.fmVuoti12.Controls.Add(Me.lbXx_saldoQ56)
        Me.fmVuoti12.Controls.Add(Me.lbXx_consegnatiV56)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhprecvuoto56)
        Me.fmVuoti12.Controls.Add(Me.lbXx_resiV60)
        Me.fmVuoti12.Controls.Add(Me.lbXx_consegnatiV57)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhvuoto58)
        Me.fmVuoti12.Controls.Add(Me.lbXx_consegnatiV58)
        Me.fmVuoti12.Controls.Add(Me.lbXx_resiV59)
        Me.fmVuoti12.Controls.Add(Me.lbXx_consegnatiV59)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhvuoto59)
        Me.fmVuoti12.Controls.Add(Me.lbXx_consegnatiV60)
        Me.fmVuoti12.Controls.Add(Me.lbXx_resiV58)
        Me.fmVuoti12.Controls.Add(Me.lbXx_precedentiV56)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhvuoto60)
        Me.fmVuoti12.Controls.Add(Me.lbXx_precedentiV57)
        Me.fmVuoti12.Controls.Add(Me.lbXx_resiV57)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhdesvuoto60)
        Me.fmVuoti12.Controls.Add(Me.lbXx_resiV56)
        Me.fmVuoti12.Controls.Add(Me.lbXx_precedentiV58)
        Me.fmVuoti12.Controls.Add(Me.edTm_hhresovuoto60)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhdesvuoto59)
        Me.fmVuoti12.Controls.Add(Me.edTm_hhresovuoto59)
        Me.fmVuoti12.Controls.Add(Me.lbXx_precedentiV59)
        Me.fmVuoti12.Controls.Add(Me.edTm_hhresovuoto58)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhdesvuoto58)
        Me.fmVuoti12.Controls.Add(Me.edTm_hhresovuoto57)
        Me.fmVuoti12.Controls.Add(Me.lbXx_precedentiV60)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhdesvuoto56)
        Me.fmVuoti12.Controls.Add(Me.lbTm_hhdesvuoto57)
        Me.fmVuoti12.Controls.Add(Me.edTm_hhresovuoto56)
        Me.fmVuoti12.Location = New System.Drawing.Point(700, 2244)
        Me.fmVuoti12.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti12.Name = "fmVuoti12"
        Me.fmVuoti12.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti12.Text = "CASTELLETTO VUOTI 12"
        Me.fmVuoti12.Tile = True
        Me.fmVuoti12.TileIndex = 11
        '
        'lbXx_articoli12
        '
        Me.lbXx_articoli12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli12.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli12.Name = "lbXx_articoli12"
        Me.lbXx_articoli12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbXx_articoli12.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli12.Text = "Articoli"
        Me.lbXx_articoli12.UseMnemonic = False
        '
        'lbXx_precedente12
        '
        Me.lbXx_precedente12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente12.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente12.Name = "lbXx_precedente12"
        Me.lbXx_precedente12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbXx_precedente12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente12.Text = "Saldo precedente"
        Me.lbXx_precedente12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente12.UseMnemonic = False
        '
        'lbXx_consegnati12
        '
        Me.lbXx_consegnati12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati12.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati12.Name = "lbXx_consegnati12"
        Me.lbXx_consegnati12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbXx_consegnati12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati12.Text = "Consegnati"
        Me.lbXx_consegnati12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati12.UseMnemonic = False
        '
        'lbXx_resi12
        '
        Me.lbXx_resi12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi12.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi12.Name = "lbXx_resi12"
        Me.lbXx_resi12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbXx_resi12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi12.Text = "Resi"
        Me.lbXx_resi12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi12.UseMnemonic = False
        '
        'lbXx_saldo12
        '
        Me.lbXx_saldo12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo12.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo12.Name = "lbXx_saldo12"
        Me.lbXx_saldo12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbXx_saldo12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo12.Text = "Saldo attuale"
        Me.lbXx_saldo12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo12.UseMnemonic = False
        '
        'lbTm_hhvuoto56
        '
        Me.lbTm_hhvuoto56.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto56.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto56.Name = "lbTm_hhvuoto56"
        Me.lbTm_hhvuoto56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto56.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto56.UseMnemonic = False
        '
        'lbTm_hhvuoto57
        '
        Me.lbTm_hhvuoto57.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto57.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto57.Name = "lbTm_hhvuoto57"
        Me.lbTm_hhvuoto57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto57.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto57.UseMnemonic = False
        '
        'lbXx_saldoV60
        '
        Me.lbXx_saldoV60.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV60.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV60.Name = "lbXx_saldoV60"
        Me.lbXx_saldoV60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoV60.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV60.UseMnemonic = False
        '
        'lbTm_hhconsvuoto56
        '
        Me.lbTm_hhconsvuoto56.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto56.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto56.Name = "lbTm_hhconsvuoto56"
        Me.lbTm_hhconsvuoto56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto56.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto56.UseMnemonic = False
        '
        'lbXx_saldoV59
        '
        Me.lbXx_saldoV59.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV59.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV59.Name = "lbXx_saldoV59"
        Me.lbXx_saldoV59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoV59.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV59.UseMnemonic = False
        '
        'lbTm_hhconsvuoto57
        '
        Me.lbTm_hhconsvuoto57.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto57.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto57.Name = "lbTm_hhconsvuoto57"
        Me.lbTm_hhconsvuoto57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto57.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto57.UseMnemonic = False
        '
        'lbXx_saldoV58
        '
        Me.lbXx_saldoV58.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV58.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV58.Name = "lbXx_saldoV58"
        Me.lbXx_saldoV58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoV58.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV58.UseMnemonic = False
        '
        'lbTm_hhprecvuoto60
        '
        Me.lbTm_hhprecvuoto60.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto60.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto60.Name = "lbTm_hhprecvuoto60"
        Me.lbTm_hhprecvuoto60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto60.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto60.UseMnemonic = False
        '
        'lbXx_saldoV57
        '
        Me.lbXx_saldoV57.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV57.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV57.Name = "lbXx_saldoV57"
        Me.lbXx_saldoV57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoV57.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV57.UseMnemonic = False
        '
        'lbTm_hhconsvuoto58
        '
        Me.lbTm_hhconsvuoto58.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto58.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto58.Name = "lbTm_hhconsvuoto58"
        Me.lbTm_hhconsvuoto58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto58.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto58.UseMnemonic = False
        '
        'lbXx_saldoV56
        '
        Me.lbXx_saldoV56.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV56.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV56.Name = "lbXx_saldoV56"
        Me.lbXx_saldoV56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoV56.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV56.UseMnemonic = False
        '
        'lbTm_hhprecvuoto59
        '
        Me.lbTm_hhprecvuoto59.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto59.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto59.Name = "lbTm_hhprecvuoto59"
        Me.lbTm_hhprecvuoto59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto59.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto59.UseMnemonic = False
        '
        'lbXx_saldoQ60
        '
        Me.lbXx_saldoQ60.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ60.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ60.Name = "lbXx_saldoQ60"
        Me.lbXx_saldoQ60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ60.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ60.UseMnemonic = False
        '
        'lbTm_hhconsvuoto59
        '
        Me.lbTm_hhconsvuoto59.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto59.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto59.Name = "lbTm_hhconsvuoto59"
        Me.lbTm_hhconsvuoto59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto59.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto59.UseMnemonic = False
        '
        'lbXx_saldoQ59
        '
        Me.lbXx_saldoQ59.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ59.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ59.Name = "lbXx_saldoQ59"
        Me.lbXx_saldoQ59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ59.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ59.UseMnemonic = False
        '
        'lbTm_hhprecvuoto58
        '
        Me.lbTm_hhprecvuoto58.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto58.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto58.Name = "lbTm_hhprecvuoto58"
        Me.lbTm_hhprecvuoto58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto58.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto58.UseMnemonic = False
        '
        'lbXx_saldoQ58
        '
        Me.lbXx_saldoQ58.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ58.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ58.Name = "lbXx_saldoQ58"
        Me.lbXx_saldoQ58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ58.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ58.UseMnemonic = False
        '
        'lbTm_hhconsvuoto60
        '
        Me.lbTm_hhconsvuoto60.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto60.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto60.Name = "lbTm_hhconsvuoto60"
        Me.lbTm_hhconsvuoto60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhconsvuoto60.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto60.UseMnemonic = False
        '
        'lbXx_saldoQ57
        '
        Me.lbXx_saldoQ57.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ57.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ57.Name = "lbXx_saldoQ57"
        Me.lbXx_saldoQ57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ57.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ57.UseMnemonic = False
        '
        'lbTm_hhprecvuoto57
        '
        Me.lbTm_hhprecvuoto57.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto57.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto57.Name = "lbTm_hhprecvuoto57"
        Me.lbTm_hhprecvuoto57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto57.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto57.UseMnemonic = False
        '
        'lbXx_saldoQ56
        '
        Me.lbXx_saldoQ56.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ56.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ56.Name = "lbXx_saldoQ56"
        Me.lbXx_saldoQ56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_saldoQ56.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ56.UseMnemonic = False
        '
        'lbXx_consegnatiV56
        '
        Me.lbXx_consegnatiV56.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV56.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV56.Name = "lbXx_consegnatiV56"
        Me.lbXx_consegnatiV56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV56.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV56.UseMnemonic = False
        '
        'lbTm_hhprecvuoto56
        '
        Me.lbTm_hhprecvuoto56.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto56.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto56.Name = "lbTm_hhprecvuoto56"
        Me.lbTm_hhprecvuoto56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbTm_hhprecvuoto56.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto56.UseMnemonic = False
        '
        'lbXx_resiV60
        '
        Me.lbXx_resiV60.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV60.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV60.Name = "lbXx_resiV60"
        Me.lbXx_resiV60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV60.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV60.UseMnemonic = False
        '
        'lbXx_consegnatiV57
        '
        Me.lbXx_consegnatiV57.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV57.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV57.Name = "lbXx_consegnatiV57"
        Me.lbXx_consegnatiV57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV57.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV57.UseMnemonic = False
        '
        'lbTm_hhvuoto58
        '
        Me.lbTm_hhvuoto58.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto58.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto58.Name = "lbTm_hhvuoto58"
        Me.lbTm_hhvuoto58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto58.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto58.UseMnemonic = False
        '
        'lbXx_consegnatiV58
        '
        Me.lbXx_consegnatiV58.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV58.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV58.Name = "lbXx_consegnatiV58"
        Me.lbXx_consegnatiV58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV58.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV58.UseMnemonic = False
        '
        'lbXx_resiV59
        '
        Me.lbXx_resiV59.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV59.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV59.Name = "lbXx_resiV59"
        Me.lbXx_resiV59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_resiV59.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV59.UseMnemonic = False
        '
        'lbXx_consegnatiV59
        '
        Me.lbXx_consegnatiV59.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV59.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV59.Name = "lbXx_consegnatiV59"
        Me.lbXx_consegnatiV59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV59.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV59.UseMnemonic = False
        '
        'lbTm_hhvuoto59
        '
        Me.lbTm_hhvuoto59.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto59.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto59.Name = "lbTm_hhvuoto59"
        Me.lbTm_hhvuoto59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ext
        Me.lbTm_hhvuoto59.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto59.UseMnemonic = False
        '
        'lbXx_consegnatiV60
        '
        Me.lbXx_consegnatiV60.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV60.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV60.Name = "lbXx_consegnatiV60"
        Me.lbXx_consegnatiV60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Bisel
        Me.lbXx_consegnatiV60.Size = New System.Drawing.Size(104, 20)
    End Sub

End Class
