Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        lbTm_hhvuoto2.UseMnemonic = False
        lbTm_hhvuoto3.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto3.Location = New System.Drawing.Point(4, 168)
        lbTm_hhvuoto3.Name = "lbTm_hhvuoto3"
        lbTm_hhvuoto3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto3.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto3.UseMnemonic = False
        lbTm_hhvuoto4.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto4.Location = New System.Drawing.Point(4, 216)
        lbTm_hhvuoto4.Name = "lbTm_hhvuoto4"
        lbTm_hhvuoto4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto4.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto4.UseMnemonic = False
        lbTm_hhvuoto5.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto5.Location = New System.Drawing.Point(4, 264)
        lbTm_hhvuoto5.Name = "lbTm_hhvuoto5"
        lbTm_hhvuoto5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto5.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto5.UseMnemonic = False
        lbTm_hhdesvuoto1.BackColor = System.Drawing.Color.Transparent
        lbTm_hhdesvuoto1.Location = New System.Drawing.Point(108, 72)
        lbTm_hhdesvuoto1.Name = "lbTm_hhdesvuoto1"
        lbTm_hhdesvuoto1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhdesvuoto1.Size = New System.Drawing.Size(144, 20)
        lbTm_hhdesvuoto1.UseMnemonic = False
        lbTm_hhdesvuoto2.BackColor = System.Drawing.Color.Transparent
        lbTm_hhdesvuoto2.Location = New System.Drawing.Point(108, 120)
        lbTm_hhdesvuoto2.Name = "lbTm_hhdesvuoto2"
        lbTm_hhdesvuoto2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhdesvuoto2.Size = New System.Drawing.Size(144, 20)
        lbTm_hhdesvuoto2.UseMnemonic = False
        lbTm_hhdesvuoto3.BackColor = System.Drawing.Color.Transparent
        lbTm_hhdesvuoto3.Location = New System.Drawing.Point(108, 168)
        lbTm_hhdesvuoto3.Name = "lbTm_hhdesvuoto3"
        lbTm_hhdesvuoto3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhdesvuoto3.Size = New System.Drawing.Size(144, 20)
        lbTm_hhdesvuoto3.UseMnemonic = False
        lbTm_hhdesvuoto4.BackColor = System.Drawing.Color.Transparent
        lbTm_hhdesvuoto4.Location = New System.Drawing.Point(108, 216)
        lbTm_hhdesvuoto4.Name = "lbTm_hhdesvuoto4"
        lbTm_hhdesvuoto4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhdesvuoto4.Size = New System.Drawing.Size(144, 20)
        lbTm_hhdesvuoto4.UseMnemonic = False
        lbTm_hhdesvuoto5.BackColor = System.Drawing.Color.Transparent
        lbTm_hhdesvuoto5.Location = New System.Drawing.Point(108, 264)
        lbTm_hhdesvuoto5.Name = "lbTm_hhdesvuoto5"
        lbTm_hhdesvuoto5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhdesvuoto5.Size = New System.Drawing.Size(144, 20)
        lbTm_hhdesvuoto5.UseMnemonic = False
        lbTm_hhprecvuoto1.BackColor = System.Drawing.Color.Transparent
        lbTm_hhprecvuoto1.Location = New System.Drawing.Point(256, 72)
        lbTm_hhprecvuoto1.Name = "lbTm_hhprecvuoto1"
        lbTm_hhprecvuoto1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhprecvuoto1.Size = New System.Drawing.Size(104, 20)
        lbTm_hhprecvuoto1.UseMnemonic = False
        lbTm_hhprecvuoto2.BackColor = System.Drawing.Color.Transparent
        lbTm_hhprecvuoto2.Location = New System.Drawing.Point(256, 120)
        lbTm_hhprecvuoto2.Name = "lbTm_hhprecvuoto2"
        lbTm_hhprecvuoto2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhprecvuoto2.Size = New System.Drawing.Size(104, 20)
        lbTm_hhprecvuoto2.UseMnemonic = False
        lbTm_hhprecvuoto3.BackColor = System.Drawing.Color.Transparent
        lbTm_hhprecvuoto3.Location = New System.Drawing.Point(256, 168)
        lbTm_hhprecvuoto3.Name = "lbTm_hhprecvuoto3"
        lbTm_hhprecvuoto3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhprecvuoto3.Size = New System.Drawing.Size(104, 20)
        lbTm_hhprecvuoto3.UseMnemonic = False
        lbTm_hhprecvuoto4.BackColor = System.Drawing.Color.Transparent
        lbTm_hhprecvuoto4.Location = New System.Drawing.Point(256, 216)
        lbTm_hhprecvuoto4.Name = "lbTm_hhprecvuoto4"
        lbTm_hhprecvuoto4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhprecvuoto4.Size = New System.Drawing.Size(104, 20)
        lbTm_hhprecvuoto4.UseMnemonic = False
        lbTm_hhprecvuoto5.BackColor = System.Drawing.Color.Transparent
        lbTm_hhprecvuoto5.Location = New System.Drawing.Point(256, 264)
        lbTm_hhprecvuoto5.Name = "lbTm_hhprecvuoto5"
        lbTm_hhprecvuoto5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhprecvuoto5.Size = New System.Drawing.Size(104, 20)
        lbTm_hhprecvuoto5.UseMnemonic = False
        lbTm_hhconsvuoto1.BackColor = System.Drawing.Color.Transparent
        lbTm_hhconsvuoto1.Location = New System.Drawing.Point(364, 72)
        lbTm_hhconsvuoto1.Name = "lbTm_hhconsvuoto1"
        lbTm_hhconsvuoto1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhconsvuoto1.Size = New System.Drawing.Size(104, 20)
        lbTm_hhconsvuoto1.UseMnemonic = False
        lbTm_hhconsvuoto2.BackColor = System.Drawing.Color.Transparent
        lbTm_hhconsvuoto2.Location = New System.Drawing.Point(364, 120)
        lbTm_hhconsvuoto2.Name = "lbTm_hhconsvuoto2"
        lbTm_hhconsvuoto2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhconsvuoto2.Size = New System.Drawing.Size(104, 20)
        lbTm_hhconsvuoto2.UseMnemonic = False
        lbTm_hhconsvuoto3.BackColor = System.Drawing.Color.Transparent
        lbTm_hhconsvuoto3.Location = New System.Drawing.Point(364, 168)
        lbTm_hhconsvuoto3.Name = "lbTm_hhconsvuoto3"
        lbTm_hhconsvuoto3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhconsvuoto3.Size = New System.Drawing.Size(104, 20)
        lbTm_hhconsvuoto3.UseMnemonic = False
        lbTm_hhconsvuoto4.BackColor = System.Drawing.Color.Transparent
        lbTm_hhconsvuoto4.Location = New System.Drawing.Point(364, 216)
        lbTm_hhconsvuoto4.Name = "lbTm_hhconsvuoto4"
        lbTm_hhconsvuoto4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhconsvuoto4.Size = New System.Drawing.Size(104, 20)
        lbTm_hhconsvuoto4.UseMnemonic = False
        lbTm_hhconsvuoto5.BackColor = System.Drawing.Color.Transparent
        lbTm_hhconsvuoto5.Location = New System.Drawing.Point(364, 264)
        lbTm_hhconsvuoto5.Name = "lbTm_hhconsvuoto5"
        lbTm_hhconsvuoto5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbTm_hhconsvuoto5.Size = New System.Drawing.Size(104, 20)
        lbTm_hhconsvuoto5.UseMnemonic = False
        lbXx_consegnatiV1.BackColor = System.Drawing.Color.Transparent
        lbXx_consegnatiV1.Location = New System.Drawing.Point(364, 96)
        lbXx_consegnatiV1.Name = "lbXx_consegnatiV1"
        lbXx_consegnatiV1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_consegnatiV1.Size = New System.Drawing.Size(104, 20)
        lbXx_consegnatiV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_consegnatiV1.UseMnemonic = False
        lbXx_consegnatiV2.BackColor = System.Drawing.Color.Transparent
        lbXx_consegnatiV2.Location = New System.Drawing.Point(364, 144)
        lbXx_consegnatiV2.Name = "lbXx_consegnatiV2"
        lbXx_consegnatiV2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_consegnatiV2.Size = New System.Drawing.Size(104, 20)
        lbXx_consegnatiV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_consegnatiV2.UseMnemonic = False
        lbXx_consegnatiV3.BackColor = System.Drawing.Color.Transparent
        lbXx_consegnatiV3.Location = New System.Drawing.Point(364, 192)
        lbXx_consegnatiV3.Name = "lbXx_consegnatiV3"
        lbXx_consegnatiV3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_consegnatiV3.Size = New System.Drawing.Size(104, 20)
        lbXx_consegnatiV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_consegnatiV3.UseMnemonic = False
        lbXx_consegnatiV4.BackColor = System.Drawing.Color.Transparent
        lbXx_consegnatiV4.Location = New System.Drawing.Point(364, 240)
        lbXx_consegnatiV4.Name = "lbXx_consegnatiV4"
        lbXx_consegnatiV4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_consegnatiV4.Size = New System.Drawing.Size(104, 20)
        lbXx_consegnatiV4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_consegnatiV4.UseMnemonic = False
        lbXx_consegnatiV5.BackColor = System.Drawing.Color.Transparent
        lbXx_consegnatiV5.Location = New System.Drawing.Point(364, 288)
        lbXx_consegnatiV5.Name = "lbXx_consegnatiV5"
        lbXx_consegnatiV5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_consegnatiV5.Size = New System.Drawing.Size(104, 20)
        lbXx_consegnatiV5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_consegnatiV5.UseMnemonic = False
        lbXx_precedentiV1.BackColor = System.Drawing.Color.Transparent
        lbXx_precedentiV1.Location = New System.Drawing.Point(256, 96)
        lbXx_precedentiV1.Name = "lbXx_precedentiV1"
        lbXx_precedentiV1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_precedentiV1.Size = New System.Drawing.Size(104, 20)
        lbXx_precedentiV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_precedentiV1.UseMnemonic = False
        lbXx_precedentiV2.BackColor = System.Drawing.Color.Transparent
        lbXx_precedentiV2.Location = New System.Drawing.Point(256, 144)
        lbXx_precedentiV2.Name = "lbXx_precedentiV2"
        lbXx_precedentiV2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_precedentiV2.Size = New System.Drawing.Size(104, 20)
        lbXx_precedentiV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_precedentiV2.UseMnemonic = False
        lbXx_precedentiV3.BackColor = System.Drawing.Color.Transparent
        lbXx_precedentiV3.Location = New System.Drawing.Point(256, 192)
        lbXx_precedentiV3.Name = "lbXx_precedentiV3"
        lbXx_precedentiV3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_precedentiV3.Size = New System.Drawing.Size(104, 20)
        lbXx_precedentiV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_precedentiV3.UseMnemonic = False
        lbXx_precedentiV4.BackColor = System.Drawing.Color.Transparent
        lbXx_precedentiV4.Location = New System.Drawing.Point(256, 240)
        lbXx_precedentiV4.Name = "lbXx_precedentiV4"
        lbXx_precedentiV4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_precedentiV4.Size = New System.Drawing.Size(104, 20)
        lbXx_precedentiV4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_precedentiV4.UseMnemonic = False
        lbXx_precedentiV5.BackColor = System.Drawing.Color.Transparent
        lbXx_precedentiV5.Location = New System.Drawing.Point(256, 288)
        lbXx_precedentiV5.Name = "lbXx_precedentiV5"
        lbXx_precedentiV5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_precedentiV5.Size = New System.Drawing.Size(104, 20)
        lbXx_precedentiV5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_precedentiV5.UseMnemonic = False
        edTm_hhresovuoto1.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto1.EditValue = "0"
        edTm_hhresovuoto1.Location = New System.Drawing.Point(472, 72)
        edTm_hhresovuoto1.Name = "edTm_hhresovuoto1"
        edTm_hhresovuoto1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        edTm_hhresovuoto1.Properties.Appearance.Options.UseBackColor = True
        edTm_hhresovuoto1.Properties.Appearance.Options.UseTextOptions = True
        edTm_hhresovuoto1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edTm_hhresovuoto1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edTm_hhresovuoto1.Properties.AppearanceDisabled.Options.UseForeColor = True
        edTm_hhresovuoto1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edTm_hhresovuoto1.Properties.MaxLength = 65536
        edTm_hhresovuoto1.RightToLeft = System.Windows.Forms.RightToLeft.No
        edTm_hhresovuoto1.Size = New System.Drawing.Size(104, 20)
        edTm_hhresovuoto2.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto2.EditValue = "0"
        edTm_hhresovuoto2.Location = New System.Drawing.Point(472, 120)
        edTm_hhresovuoto2.Name = "edTm_hhresovuoto2"
        edTm_hhresovuoto2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        edTm_hhresovuoto2.Properties.Appearance.Options.UseBackColor = True
        edTm_hhresovuoto2.Properties.Appearance.Options.UseTextOptions = True
        edTm_hhresovuoto2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edTm_hhresovuoto2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edTm_hhresovuoto2.Properties.AppearanceDisabled.Options.UseForeColor = True
        edTm_hhresovuoto2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edTm_hhresovuoto2.Properties.MaxLength = 65536
        edTm_hhresovuoto2.RightToLeft = System.Windows.Forms.RightToLeft.No
        edTm_hhresovuoto2.Size = New System.Drawing.Size(104, 20)
        edTm_hhresovuoto3.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto3.EditValue = "0"
        edTm_hhresovuoto3.Location = New System.Drawing.Point(472, 168)
        edTm_hhresovuoto3.Name = "edTm_hhresovuoto3"
        edTm_hhresovuoto3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        edTm_hhresovuoto3.Properties.Appearance.Options.UseBackColor = True
        edTm_hhresovuoto3.Properties.Appearance.Options.UseTextOptions = True
        edTm_hhresovuoto3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edTm_hhresovuoto3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edTm_hhresovuoto3.Properties.AppearanceDisabled.Options.UseForeColor = True
        edTm_hhresovuoto3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edTm_hhresovuoto3.Properties.MaxLength = 65536
        edTm_hhresovuoto3.RightToLeft = System.Windows.Forms.RightToLeft.No
        edTm_hhresovuoto3.Size = New System.Drawing.Size(104, 20)
        edTm_hhresovuoto4.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto4.EditValue = "0"
        edTm_hhresovuoto4.Location = New System.Drawing.Point(472, 216)
        edTm_hhresovuoto4.Name = "edTm_hhresovuoto4"
        edTm_hhresovuoto4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        edTm_hhresovuoto4.Properties.Appearance.Options.UseBackColor = True
        edTm_hhresovuoto4.Properties.Appearance.Options.UseTextOptions = True
        edTm_hhresovuoto4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edTm_hhresovuoto4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edTm_hhresovuoto4.Properties.AppearanceDisabled.Options.UseForeColor = True
        edTm_hhresovuoto4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edTm_hhresovuoto4.Properties.MaxLength = 65536
        edTm_hhresovuoto4.RightToLeft = System.Windows.Forms.RightToLeft.No
        edTm_hhresovuoto4.Size = New System.Drawing.Size(104, 20)
        edTm_hhresovuoto5.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto5.EditValue = "0"
        edTm_hhresovuoto5.Location = New System.Drawing.Point(472, 264)
        edTm_hhresovuoto5.Name = "edTm_hhresovuoto5"
        edTm_hhresovuoto5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        edTm_hhresovuoto5.Properties.Appearance.Options.UseBackColor = True
        edTm_hhresovuoto5.Properties.Appearance.Options.UseTextOptions = True
        edTm_hhresovuoto5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edTm_hhresovuoto5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edTm_hhresovuoto5.Properties.AppearanceDisabled.Options.UseForeColor = True
        edTm_hhresovuoto5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edTm_hhresovuoto5.Properties.MaxLength = 65536
        edTm_hhresovuoto5.RightToLeft = System.Windows.Forms.RightToLeft.No
        edTm_hhresovuoto5.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV1.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV1.Location = New System.Drawing.Point(472, 96)
        lbXx_resiV1.Name = "lbXx_resiV1"
        lbXx_resiV1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV1.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV1.UseMnemonic = False
        lbXx_resiV2.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV2.Location = New System.Drawing.Point(472, 144)
        lbXx_resiV2.Name = "lbXx_resiV2"
        lbXx_resiV2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV2.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV2.UseMnemonic = False
        lbXx_resiV3.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV3.Location = New System.Drawing.Point(472, 192)
        lbXx_resiV3.Name = "lbXx_resiV3"
        lbXx_resiV3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV3.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV3.UseMnemonic = False
        lbXx_resiV4.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV4.Location = New System.Drawing.Point(472, 240)
        lbXx_resiV4.Name = "lbXx_resiV4"
        lbXx_resiV4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV4.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV4.UseMnemonic = False
        lbXx_resiV5.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV5.Location = New System.Drawing.Point(472, 288)
        lbXx_resiV5.Name = "lbXx_resiV5"
        lbXx_resiV5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV5.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV5.UseMnemonic = False
        lbXx_saldoQ1.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ1.Location = New System.Drawing.Point(580, 72)
        lbXx_saldoQ1.Name = "lbXx_saldoQ1"
        lbXx_saldoQ1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ1.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ1.UseMnemonic = False
        lbXx_saldoQ2.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ2.Location = New System.Drawing.Point(580, 120)
        lbXx_saldoQ2.Name = "lbXx_saldoQ2"
        lbXx_saldoQ2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ2.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ2.UseMnemonic = False
        lbXx_saldoQ3.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ3.Location = New System.Drawing.Point(580, 168)
        lbXx_saldoQ3.Name = "lbXx_saldoQ3"
        lbXx_saldoQ3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ3.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ3.UseMnemonic = False
        lbXx_saldoQ4.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ4.Location = New System.Drawing.Point(580, 216)
        lbXx_saldoQ4.Name = "lbXx_saldoQ4"
        lbXx_saldoQ4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ4.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ4.UseMnemonic = False
        lbXx_saldoQ5.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ5.Location = New System.Drawing.Point(580, 264)
        lbXx_saldoQ5.Name = "lbXx_saldoQ5"
        lbXx_saldoQ5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ5.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ5.UseMnemonic = False
        lbXx_saldoV1.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV1.Location = New System.Drawing.Point(580, 96)
        lbXx_saldoV1.Name = "lbXx_saldoV1"
        lbXx_saldoV1.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV1.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV1.UseMnemonic = False
        lbXx_saldoV2.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV2.Location = New System.Drawing.Point(580, 144)
        lbXx_saldoV2.Name = "lbXx_saldoV2"
        lbXx_saldoV2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV2.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV2.UseMnemonic = False
        lbXx_saldoV3.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV3.Location = New System.Drawing.Point(580, 192)
        lbXx_saldoV3.Name = "lbXx_saldoV3"
        lbXx_saldoV3.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV3.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV3.UseMnemonic = False
        lbXx_saldoV4.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV4.Location = New System.Drawing.Point(580, 240)
        lbXx_saldoV4.Name = "lbXx_saldoV4"
        lbXx_saldoV4.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV4.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV4.UseMnemonic = False
        lbXx_saldoV5.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV5.Location = New System.Drawing.Point(580, 288)
        lbXx_saldoV5.Name = "lbXx_saldoV5"
        lbXx_saldoV5.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV5.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV5.UseMnemonic = False
        fmVuoti2.AllowDrop = True
        fmVuoti2.Appearance.BackColor = System.Drawing.Color.Transparent
        fmVuoti2.Appearance.Options.UseBackColor = True
        fmVuoti2.Controls.Add(Me.lbXx_articoli2)
        fmVuoti2.Controls.Add(Me.lbXx_precedente2)
        fmVuoti2.Controls.Add(Me.lbXx_consegnati2)
        fmVuoti2.Controls.Add(Me.lbXx_resi2)
        fmVuoti2.Controls.Add(Me.lbXx_saldo2)
        fmVuoti2.Controls.Add(Me.lbTm_hhvuoto6)
        fmVuoti2.Controls.Add(Me.lbXx_saldoV10)
        fmVuoti2.Controls.Add(Me.lbXx_saldoV9)
        fmVuoti2.Controls.Add(Me.lbXx_saldoV8)
        fmVuoti2.Controls.Add(Me.lbXx_saldoV7)
        fmVuoti2.Controls.Add(Me.lbXx_saldoV6)
        fmVuoti2.Controls.Add(Me.lbXx_saldoQ10)
        fmVuoti2.Controls.Add(Me.lbXx_saldoQ9)
        fmVuoti2.Controls.Add(Me.lbXx_saldoQ8)
        fmVuoti2.Controls.Add(Me.lbXx_saldoQ7)
        fmVuoti2.Controls.Add(Me.lbXx_saldoQ6)
        fmVuoti2.Controls.Add(Me.lbXx_resiV10)
        fmVuoti2.Controls.Add(Me.lbTm_hhvuoto7)
        fmVuoti2.Controls.Add(Me.lbXx_resiV9)
        fmVuoti2.Controls.Add(Me.lbTm_hhvuoto8)
        fmVuoti2.Controls.Add(Me.lbXx_resiV8)
        fmVuoti2.Controls.Add(Me.lbTm_hhvuoto9)
        fmVuoti2.Controls.Add(Me.lbXx_resiV7)
        fmVuoti2.Controls.Add(Me.lbTm_hhvuoto10)
        fmVuoti2.Controls.Add(Me.lbXx_resiV6)
        fmVuoti2.Controls.Add(Me.edTm_hhresovuoto10)
        fmVuoti2.Controls.Add(Me.edTm_hhresovuoto9)
        fmVuoti2.Controls.Add(Me.edTm_hhresovuoto8)
        fmVuoti2.Controls.Add(Me.edTm_hhresovuoto7)
        fmVuoti2.Controls.Add(Me.edTm_hhresovuoto6)
        fmVuoti2.Controls.Add(Me.lbTm_hhdesvuoto6)
        fmVuoti2.Controls.Add(Me.lbXx_precedentiV10)
        fmVuoti2.Controls.Add(Me.lbTm_hhdesvuoto7)
        fmVuoti2.Controls.Add(Me.lbXx_precedentiV9)
        fmVuoti2.Controls.Add(Me.lbTm_hhdesvuoto8)
        fmVuoti2.Controls.Add(Me.lbXx_precedentiV8)
        fmVuoti2.Controls.Add(Me.lbTm_hhdesvuoto9)
        fmVuoti2.Controls.Add(Me.lbXx_precedentiV7)
        fmVuoti2.Controls.Add(Me.lbTm_hhdesvuoto10)
        fmVuoti2.Controls.Add(Me.lbXx_precedentiV6)
        fmVuoti2.Controls.Add(Me.lbXx_consegnatiV10)
        fmVuoti2.Controls.Add(Me.lbXx_consegnatiV9)
        fmVuoti2.Controls.Add(Me.lbXx_consegnatiV8)
        fmVuoti2.Controls.Add(Me.lbXx_consegnatiV7)
        fmVuoti2.Controls.Add(Me.lbXx_consegnatiV6)
        fmVuoti2.Controls.Add(Me.lbTm_hhprecvuoto6)
        fmVuoti2.Controls.Add(Me.lbTm_hhconsvuoto10)
        fmVuoti2.Controls.Add(Me.lbTm_hhprecvuoto7)
        fmVuoti2.Controls.Add(Me.lbTm_hhconsvuoto9)
        fmVuoti2.Controls.Add(Me.lbTm_hhprecvuoto8)
        fmVuoti2.Controls.Add(Me.lbTm_hhconsvuoto8)
        fmVuoti2.Controls.Add(Me.lbTm_hhprecvuoto9)
        fmVuoti2.Controls.Add(Me.lbTm_hhconsvuoto7)
        fmVuoti2.Controls.Add(Me.lbTm_hhprecvuoto10)
        fmVuoti2.Controls.Add(Me.lbTm_hhconsvuoto6)
        fmVuoti2.Location = New System.Drawing.Point(700, 4)
        fmVuoti2.Margin = New System.Windows.Forms.Padding(4)
        fmVuoti2.Name = "fmVuoti2"
        fmVuoti2.Size = New System.Drawing.Size(688, 376)
        fmVuoti2.Text = "CASTELLETTO VUOTI 2"
        fmVuoti2.Tile = True
        fmVuoti2.TileIndex = 1
        lbXx_articoli2.BackColor = System.Drawing.Color.Transparent
        lbXx_articoli2.Location = New System.Drawing.Point(4, 24)
        lbXx_articoli2.Name = "lbXx_articoli2"
        lbXx_articoli2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbXx_articoli2.Size = New System.Drawing.Size(100, 20)
        lbXx_articoli2.Text = "Articoli"
        lbXx_articoli2.UseMnemonic = False
        lbXx_precedente2.BackColor = System.Drawing.Color.Transparent
        lbXx_precedente2.Location = New System.Drawing.Point(256, 24)
        lbXx_precedente2.Name = "lbXx_precedente2"
        lbXx_precedente2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbXx_precedente2.Size = New System.Drawing.Size(104, 20)
        lbXx_precedente2.Text = "Saldo precedente"
        lbXx_precedente2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbXx_precedente2.UseMnemonic = False
        lbXx_consegnati2.BackColor = System.Drawing.Color.Transparent
        lbXx_consegnati2.Location = New System.Drawing.Point(364, 24)
        lbXx_consegnati2.Name = "lbXx_consegnati2"
        lbXx_consegnati2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbXx_consegnati2.Size = New System.Drawing.Size(104, 20)
        lbXx_consegnati2.Text = "Consegnati"
        lbXx_consegnati2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbXx_consegnati2.UseMnemonic = False
        lbXx_resi2.BackColor = System.Drawing.Color.Transparent
        lbXx_resi2.Location = New System.Drawing.Point(472, 24)
        lbXx_resi2.Name = "lbXx_resi2"
        lbXx_resi2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbXx_resi2.Size = New System.Drawing.Size(104, 20)
        lbXx_resi2.Text = "Resi"
        lbXx_resi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbXx_resi2.UseMnemonic = False
        lbXx_saldo2.BackColor = System.Drawing.Color.Transparent
        lbXx_saldo2.Location = New System.Drawing.Point(580, 24)
        lbXx_saldo2.Name = "lbXx_saldo2"
        lbXx_saldo2.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbXx_saldo2.Size = New System.Drawing.Size(104, 20)
        lbXx_saldo2.Text = "Saldo attuale"
        lbXx_saldo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbXx_saldo2.UseMnemonic = False
        lbTm_hhvuoto6.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto6.Location = New System.Drawing.Point(4, 48)
        lbTm_hhvuoto6.Name = "lbTm_hhvuoto6"
        lbTm_hhvuoto6.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto6.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto6.UseMnemonic = False
        lbXx_saldoV10.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV10.Location = New System.Drawing.Point(580, 264)
        lbXx_saldoV10.Name = "lbXx_saldoV10"
        lbXx_saldoV10.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV10.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV10.UseMnemonic = False
        lbXx_saldoV9.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV9.Location = New System.Drawing.Point(580, 216)
        lbXx_saldoV9.Name = "lbXx_saldoV9"
        lbXx_saldoV9.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV9.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV9.UseMnemonic = False
        lbXx_saldoV8.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV8.Location = New System.Drawing.Point(580, 168)
        lbXx_saldoV8.Name = "lbXx_saldoV8"
        lbXx_saldoV8.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV8.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV8.UseMnemonic = False
        lbXx_saldoV7.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV7.Location = New System.Drawing.Point(580, 120)
        lbXx_saldoV7.Name = "lbXx_saldoV7"
        lbXx_saldoV7.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV7.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV7.UseMnemonic = False
        lbXx_saldoV6.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoV6.Location = New System.Drawing.Point(580, 72)
        lbXx_saldoV6.Name = "lbXx_saldoV6"
        lbXx_saldoV6.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoV6.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoV6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_saldoV6.UseMnemonic = False
        lbXx_saldoQ10.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ10.Location = New System.Drawing.Point(580, 240)
        lbXx_saldoQ10.Name = "lbXx_saldoQ10"
        lbXx_saldoQ10.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ10.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ10.UseMnemonic = False
        lbXx_saldoQ9.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ9.Location = New System.Drawing.Point(580, 192)
        lbXx_saldoQ9.Name = "lbXx_saldoQ9"
        lbXx_saldoQ9.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ9.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ9.UseMnemonic = False
        lbXx_saldoQ8.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ8.Location = New System.Drawing.Point(580, 144)
        lbXx_saldoQ8.Name = "lbXx_saldoQ8"
        lbXx_saldoQ8.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ8.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ8.UseMnemonic = False
        lbXx_saldoQ7.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ7.Location = New System.Drawing.Point(580, 96)
        lbXx_saldoQ7.Name = "lbXx_saldoQ7"
        lbXx_saldoQ7.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ7.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ7.UseMnemonic = False
        lbXx_saldoQ6.BackColor = System.Drawing.Color.Transparent
        lbXx_saldoQ6.Location = New System.Drawing.Point(580, 48)
        lbXx_saldoQ6.Name = "lbXx_saldoQ6"
        lbXx_saldoQ6.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_saldoQ6.Size = New System.Drawing.Size(104, 20)
        lbXx_saldoQ6.UseMnemonic = False
        lbXx_resiV10.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV10.Location = New System.Drawing.Point(472, 264)
        lbXx_resiV10.Name = "lbXx_resiV10"
        lbXx_resiV10.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV10.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV10.UseMnemonic = False
        lbTm_hhvuoto7.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto7.Location = New System.Drawing.Point(4, 96)
        lbTm_hhvuoto7.Name = "lbTm_hhvuoto7"
        lbTm_hhvuoto7.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto7.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto7.UseMnemonic = False
        lbXx_resiV9.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV9.Location = New System.Drawing.Point(472, 216)
        lbXx_resiV9.Name = "lbXx_resiV9"
        lbXx_resiV9.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV9.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV9.UseMnemonic = False
        lbTm_hhvuoto8.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto8.Location = New System.Drawing.Point(4, 144)
        lbTm_hhvuoto8.Name = "lbTm_hhvuoto8"
        lbTm_hhvuoto8.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto8.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto8.UseMnemonic = False
        lbXx_resiV8.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV8.Location = New System.Drawing.Point(472, 168)
        lbXx_resiV8.Name = "lbXx_resiV8"
        lbXx_resiV8.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV8.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV8.UseMnemonic = False
        lbTm_hhvuoto9.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto9.Location = New System.Drawing.Point(4, 192)
        lbTm_hhvuoto9.Name = "lbTm_hhvuoto9"
        lbTm_hhvuoto9.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto9.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto9.UseMnemonic = False
        lbXx_resiV7.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV7.Location = New System.Drawing.Point(472, 120)
        lbXx_resiV7.Name = "lbXx_resiV7"
        lbXx_resiV7.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV7.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV7.UseMnemonic = False
        lbTm_hhvuoto10.BackColor = System.Drawing.Color.Transparent
        lbTm_hhvuoto10.Location = New System.Drawing.Point(4, 240)
        lbTm_hhvuoto10.Name = "lbTm_hhvuoto10"
        lbTm_hhvuoto10.NTSBordeStyle = NTSLabel.NTSBorderStyle.ClassicShadowBorder
        lbTm_hhvuoto10.Size = New System.Drawing.Size(100, 20)
        lbTm_hhvuoto10.UseMnemonic = False
        lbXx_resiV6.BackColor = System.Drawing.Color.Transparent
        lbXx_resiV6.Location = New System.Drawing.Point(472, 72)
        lbXx_resiV6.Name = "lbXx_resiV6"
        lbXx_resiV6.NTSBordeStyle = NTSLabel.NTSBorderStyle.ShadowBorder
        lbXx_resiV6.Size = New System.Drawing.Size(104, 20)
        lbXx_resiV6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbXx_resiV6.UseMnemonic = False
        edTm_hhresovuoto10.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto10.EditValue = "0"
        edTm_hhresovuoto10.Location = New System.Drawing.Point(472, 240)
        edTm_hhresovuoto10.Name = "edTm_hhresovuoto10"
        edTm_hhresovuoto10.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        edTm_hhresovuoto10.Properties.Appearance.Options.UseBackColor = True
        edTm_hhresovuoto10.Properties.Appearance.Options.UseTextOptions = True
        edTm_hhresovuoto10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edTm_hhresovuoto10.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edTm_hhresovuoto10.Properties.AppearanceDisabled.Options.UseForeColor = True
        edTm_hhresovuoto10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edTm_hhresovuoto10.Properties.MaxLength = 65536
        edTm_hhresovuoto10.RightToLeft = System.Windows.Forms.RightToLeft.No
        edTm_hhresovuoto10.Size = New System.Drawing.Size(104, 20)
        edTm_hhresovuoto9.Cursor = System.Windows.Forms.Cursors.Default
        edTm_hhresovuoto9.EditValue = "0"
        edTm_hhresovuoto9.Location = New System.Drawing.Point(472, 192)
        edTm_hhresovuoto9.Name = "edTm_hhresovuoto9"
        edTm_hhresovuoto9.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
