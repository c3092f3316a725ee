Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla tramite l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'edTm_hhresovuoto9.Properties
        '
        Me.edTm_hhresovuoto9.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto9.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto9.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto9.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto9.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto9.Size = New System.Drawing.Size(104, 20)
        '
        'edTm_hhresovuoto8
        '
        Me.edTm_hhresovuoto8.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto8.EditValue = "0"
        Me.edTm_hhresovuoto8.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto8.Name = "edTm_hhresovuoto8"
        '
        'edTm_hhresovuoto8.Properties
        '
        Me.edTm_hhresovuoto8.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto8.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto8.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto8.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto8.Size = New System.Drawing.Size(104, 20)
        '
        'edTm_hhresovuoto7
        '
        Me.edTm_hhresovuoto7.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto7.EditValue = "0"
        Me.edTm_hhresovuoto7.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto7.Name = "edTm_hhresovuoto7"
        '
        'edTm_hhresovuoto7.Properties
        '
        Me.edTm_hhresovuoto7.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto7.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto7.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto7.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto7.Size = New System.Drawing.Size(104, 20)
        '
        'edTm_hhresovuoto6
        '
        Me.edTm_hhresovuoto6.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto6.EditValue = "0"
        Me.edTm_hhresovuoto6.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto6.Name = "edTm_hhresovuoto6"
        '
        'edTm_hhresovuoto6.Properties
        '
        Me.edTm_hhresovuoto6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto6.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto6.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto6.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto6.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto6
        '
        Me.lbTm_hhdesvuoto6.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto6.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto6.Name = "lbTm_hhdesvuoto6"
        Me.lbTm_hhdesvuoto6.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto6.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto6.UseMnemonic = False
        '
        'lbXx_precedentiV10
        '
        Me.lbXx_precedentiV10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV10.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV10.Name = "lbXx_precedentiV10"
        Me.lbXx_precedentiV10.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_precedentiV10.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV10.UseMnemonic = False
        '
        'lbTm_hhdesvuoto7
        '
        Me.lbTm_hhdesvuoto7.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto7.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto7.Name = "lbTm_hhdesvuoto7"
        Me.lbTm_hhdesvuoto7.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto7.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto7.UseMnemonic = False
        '
        'lbXx_precedentiV9
        '
        Me.lbXx_precedentiV9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV9.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV9.Name = "lbXx_precedentiV9"
        Me.lbXx_precedentiV9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_precedentiV9.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV9.UseMnemonic = False
        '
        'lbTm_hhdesvuoto8
        '
        Me.lbTm_hhdesvuoto8.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto8.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto8.Name = "lbTm_hhdesvuoto8"
        Me.lbTm_hhdesvuoto8.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto8.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto8.UseMnemonic = False
        '
        'lbXx_precedentiV8
        '
        Me.lbXx_precedentiV8.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV8.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV8.Name = "lbXx_precedentiV8"
        Me.lbXx_precedentiV8.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_precedentiV8.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV8.UseMnemonic = False
        '
        'lbTm_hhdesvuoto9
        '
        Me.lbTm_hhdesvuoto9.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto9.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto9.Name = "lbTm_hhdesvuoto9"
        Me.lbTm_hhdesvuoto9.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto9.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto9.UseMnemonic = False
        '
        'lbXx_precedentiV7
        '
        Me.lbXx_precedentiV7.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV7.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV7.Name = "lbXx_precedentiV7"
        Me.lbXx_precedentiV7.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_precedentiV7.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV7.UseMnemonic = False
        '
        'lbTm_hhdesvuoto10
        '
        Me.lbTm_hhdesvuoto10.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto10.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto10.Name = "lbTm_hhdesvuoto10"
        Me.lbTm_hhdesvuoto10.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto10.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto10.UseMnemonic = False
        '
        'lbXx_precedentiV6
        '
        Me.lbXx_precedentiV6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV6.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV6.Name = "lbXx_precedentiV6"
        Me.lbXx_precedentiV6.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_precedentiV6.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV6.UseMnemonic = False
        '
        'lbXx_consegnatiV10
        '
        Me.lbXx_consegnatiV10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV10.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV10.Name = "lbXx_consegnatiV10"
        Me.lbXx_consegnatiV10.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_consegnatiV10.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV10.UseMnemonic = False
        '
        'lbXx_consegnatiV9
        '
        Me.lbXx_consegnatiV9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV9.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV9.Name = "lbXx_consegnatiV9"
        Me.lbXx_consegnatiV9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_consegnatiV9.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV9.UseMnemonic = False
        '
        'lbXx_consegnatiV8
        '
        Me.lbXx_consegnatiV8.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV8.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV8.Name = "lbXx_consegnatiV8"
        Me.lbXx_consegnatiV8.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_consegnatiV8.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV8.UseMnemonic = False
        '
        'lbXx_consegnatiV7
        '
        Me.lbXx_consegnatiV7.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV7.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV7.Name = "lbXx_consegnatiV7"
        Me.lbXx_consegnatiV7.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_consegnatiV7.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV7.UseMnemonic = False
        '
        'lbXx_consegnatiV6
        '
        Me.lbXx_consegnatiV6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV6.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV6.Name = "lbXx_consegnatiV6"
        Me.lbXx_consegnatiV6.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_consegnatiV6.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV6.UseMnemonic = False
        '
        'lbTm_hhprecvuoto6
        '
        Me.lbTm_hhprecvuoto6.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto6.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto6.Name = "lbTm_hhprecvuoto6"
        Me.lbTm_hhprecvuoto6.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto6.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto6.UseMnemonic = False
        '
        'lbTm_hhconsvuoto10
        '
        Me.lbTm_hhconsvuoto10.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto10.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto10.Name = "lbTm_hhconsvuoto10"
        Me.lbTm_hhconsvuoto10.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto10.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto10.UseMnemonic = False
        '
        'lbTm_hhprecvuoto7
        '
        Me.lbTm_hhprecvuoto7.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto7.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto7.Name = "lbTm_hhprecvuoto7"
        Me.lbTm_hhprecvuoto7.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto7.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto7.UseMnemonic = False
        '
        'lbTm_hhconsvuoto9
        '
        Me.lbTm_hhconsvuoto9.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto9.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto9.Name = "lbTm_hhconsvuoto9"
        Me.lbTm_hhconsvuoto9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto9.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto9.UseMnemonic = False
        '
        'lbTm_hhprecvuoto8
        '
        Me.lbTm_hhprecvuoto8.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto8.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto8.Name = "lbTm_hhprecvuoto8"
        Me.lbTm_hhprecvuoto8.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto8.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto8.UseMnemonic = False
        '
        'lbTm_hhconsvuoto8
        '
        Me.lbTm_hhconsvuoto8.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto8.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto8.Name = "lbTm_hhconsvuoto8"
        Me.lbTm_hhconsvuoto8.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto8.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto8.UseMnemonic = False
        '
        'lbTm_hhprecvuoto9
        '
        Me.lbTm_hhprecvuoto9.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto9.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto9.Name = "lbTm_hhprecvuoto9"
        Me.lbTm_hhprecvuoto9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto9.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto9.UseMnemonic = False
        '
        'lbTm_hhconsvuoto7
        '
        Me.lbTm_hhconsvuoto7.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto7.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto7.Name = "lbTm_hhconsvuoto7"
        Me.lbTm_hhconsvuoto7.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto7.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto7.UseMnemonic = False
        '
        'lbTm_hhprecvuoto10
        '
        Me.lbTm_hhprecvuoto10.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto10.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto10.Name = "lbTm_hhprecvuoto10"
        Me.lbTm_hhprecvuoto10.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto10.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto10.UseMnemonic = False
        '
        'lbTm_hhconsvuoto6
        '
        Me.lbTm_hhconsvuoto6.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto6.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto6.Name = "lbTm_hhconsvuoto6"
        Me.lbTm_hhconsvuoto6.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto6.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto6.UseMnemonic = False
        '
        'fmVuoti3
        '
        Me.fmVuoti3.AllowDrop = True
        Me.fmVuoti3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti3.Appearance.Options.UseBackColor = True
        Me.fmVuoti3.Controls.Add(Me.lbXx_articoli3)
        Me.fmVuoti3.Controls.Add(Me.lbXx_precedente3)
        Me.fmVuoti3.Controls.Add(Me.lbXx_consegnati3)
        Me.fmVuoti3.Controls.Add(Me.lbXx_resi3)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldo3)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhvuoto11)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhvuoto12)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoV15)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhvuoto13)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoV14)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhvuoto14)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoV13)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhvuoto15)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoV12)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhdesvuoto11)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoV11)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhdesvuoto12)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoQ15)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhdesvuoto13)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoQ14)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhdesvuoto14)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoQ13)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhdesvuoto15)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoQ12)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhprecvuoto11)
        Me.fmVuoti3.Controls.Add(Me.lbXx_saldoQ11)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhprecvuoto12)
        Me.fmVuoti3.Controls.Add(Me.lbXx_resiV15)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhprecvuoto13)
        Me.fmVuoti3.Controls.Add(Me.lbXx_resiV14)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhprecvuoto14)
        Me.fmVuoti3.Controls.Add(Me.lbXx_resiV13)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhprecvuoto15)
        Me.fmVuoti3.Controls.Add(Me.lbXx_resiV12)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhconsvuoto11)
        Me.fmVuoti3.Controls.Add(Me.lbXx_resiV11)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhconsvuoto12)
        Me.fmVuoti3.Controls.Add(Me.edTm_hhresovuoto15)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhconsvuoto13)
        Me.fmVuoti3.Controls.Add(Me.edTm_hhresovuoto14)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhconsvuoto14)
        Me.fmVuoti3.Controls.Add(Me.edTm_hhresovuoto13)
        Me.fmVuoti3.Controls.Add(Me.lbTm_hhconsvuoto15)
        Me.fmVuoti3.Controls.Add(Me.edTm_hhresovuoto12)
        Me.fmVuoti3.Controls.Add(Me.lbXx_consegnatiV11)
        Me.fmVuoti3.Controls.Add(Me.edTm_hhresovuoto11)
        Me.fmVuoti3.Controls.Add(Me.lbXx_consegnatiV12)
        Me.fmVuoti3.Controls.Add(Me.lbXx_precedentiV15)
        Me.fmVuoti3.Controls.Add(Me.lbXx_consegnatiV13)
        Me.fmVuoti3.Controls.Add(Me.lbXx_precedentiV14)
        Me.fmVuoti3.Controls.Add(Me.lbXx_consegnatiV14)
        Me.fmVuoti3.Controls.Add(Me.lbXx_precedentiV13)
        Me.fmVuoti3.Controls.Add(Me.lbXx_consegnatiV15)
        Me.fmVuoti3.Controls.Add(Me.lbXx_precedentiV12)
        Me.fmVuoti3.Controls.Add(Me.lbXx_precedentiV11)
        Me.fmVuoti3.Location = New System.Drawing.Point(4, 388)
        Me.fmVuoti3.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti3.Name = "fmVuoti3"
        Me.fmVuoti3.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti3.Text = "CASTELLETTO VUOTI 3"
        Me.fmVuoti3.Tile = True
        Me.fmVuoti3.TileIndex = 2
        '
        'lbXx_articoli3
        '
        Me.lbXx_articoli3.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli3.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli3.Name = "lbXx_articoli3"
        Me.lbXx_articoli3.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbXx_articoli3.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli3.Text = "Articoli"
        Me.lbXx_articoli3.UseMnemonic = False
        '
        'lbXx_precedente3
        '
        Me.lbXx_precedente3.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente3.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente3.Name = "lbXx_precedente3"
        Me.lbXx_precedente3.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbXx_precedente3.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente3.Text = "Saldo precedente"
        Me.lbXx_precedente3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente3.UseMnemonic = False
        '
        'lbXx_consegnati3
        '
        Me.lbXx_consegnati3.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati3.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati3.Name = "lbXx_consegnati3"
        Me.lbXx_consegnati3.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbXx_consegnati3.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati3.Text = "Consegnati"
        Me.lbXx_consegnati3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati3.UseMnemonic = False
        '
        'lbXx_resi3
        '
        Me.lbXx_resi3.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi3.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi3.Name = "lbXx_resi3"
        Me.lbXx_resi3.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbXx_resi3.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi3.Text = "Resi"
        Me.lbXx_resi3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi3.UseMnemonic = False
        '
        'lbXx_saldo3
        '
        Me.lbXx_saldo3.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo3.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo3.Name = "lbXx_saldo3"
        Me.lbXx_saldo3.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbXx_saldo3.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo3.Text = "Saldo attuale"
        Me.lbXx_saldo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo3.UseMnemonic = False
        '
        'lbTm_hhvuoto11
        '
        Me.lbTm_hhvuoto11.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto11.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto11.Name = "lbTm_hhvuoto11"
        Me.lbTm_hhvuoto11.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhvuoto11.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto11.UseMnemonic = False
        '
        'lbTm_hhvuoto12
        '
        Me.lbTm_hhvuoto12.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto12.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto12.Name = "lbTm_hhvuoto12"
        Me.lbTm_hhvuoto12.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhvuoto12.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto12.UseMnemonic = False
        '
        'lbXx_saldoV15
        '
        Me.lbXx_saldoV15.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV15.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV15.Name = "lbXx_saldoV15"
        Me.lbXx_saldoV15.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoV15.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV15.UseMnemonic = False
        '
        'lbTm_hhvuoto13
        '
        Me.lbTm_hhvuoto13.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto13.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto13.Name = "lbTm_hhvuoto13"
        Me.lbTm_hhvuoto13.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhvuoto13.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto13.UseMnemonic = False
        '
        'lbXx_saldoV14
        '
        Me.lbXx_saldoV14.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV14.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV14.Name = "lbXx_saldoV14"
        Me.lbXx_saldoV14.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoV14.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV14.UseMnemonic = False
        '
        'lbTm_hhvuoto14
        '
        Me.lbTm_hhvuoto14.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto14.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto14.Name = "lbTm_hhvuoto14"
        Me.lbTm_hhvuoto14.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhvuoto14.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto14.UseMnemonic = False
        '
        'lbXx_saldoV13
        '
        Me.lbXx_saldoV13.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV13.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV13.Name = "lbXx_saldoV13"
        Me.lbXx_saldoV13.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoV13.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV13.UseMnemonic = False
        '
        'lbTm_hhvuoto15
        '
        Me.lbTm_hhvuoto15.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto15.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto15.Name = "lbTm_hhvuoto15"
        Me.lbTm_hhvuoto15.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhvuoto15.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto15.UseMnemonic = False
        '
        'lbXx_saldoV12
        '
        Me.lbXx_saldoV12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV12.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV12.Name = "lbXx_saldoV12"
        Me.lbXx_saldoV12.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoV12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV12.UseMnemonic = False
        '
        'lbTm_hhdesvuoto11
        '
        Me.lbTm_hhdesvuoto11.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto11.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto11.Name = "lbTm_hhdesvuoto11"
        Me.lbTm_hhdesvuoto11.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto11.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto11.UseMnemonic = False
        '
        'lbXx_saldoV11
        '
        Me.lbXx_saldoV11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV11.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV11.Name = "lbXx_saldoV11"
        Me.lbXx_saldoV11.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoV11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV11.UseMnemonic = False
        '
        'lbTm_hhdesvuoto12
        '
        Me.lbTm_hhdesvuoto12.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto12.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto12.Name = "lbTm_hhdesvuoto12"
        Me.lbTm_hhdesvuoto12.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto12.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto12.UseMnemonic = False
        '
        'lbXx_saldoQ15
        '
        Me.lbXx_saldoQ15.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ15.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ15.Name = "lbXx_saldoQ15"
        Me.lbXx_saldoQ15.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoQ15.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ15.UseMnemonic = False
        '
        'lbTm_hhdesvuoto13
        '
        Me.lbTm_hhdesvuoto13.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto13.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto13.Name = "lbTm_hhdesvuoto13"
        Me.lbTm_hhdesvuoto13.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto13.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto13.UseMnemonic = False
        '
        'lbXx_saldoQ14
        '
        Me.lbXx_saldoQ14.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ14.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ14.Name = "lbXx_saldoQ14"
        Me.lbXx_saldoQ14.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoQ14.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ14.UseMnemonic = False
        '
        'lbTm_hhdesvuoto14
        '
        Me.lbTm_hhdesvuoto14.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto14.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto14.Name = "lbTm_hhdesvuoto14"
        Me.lbTm_hhdesvuoto14.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto14.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto14.UseMnemonic = False
        '
        'lbXx_saldoQ13
        '
        Me.lbXx_saldoQ13.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ13.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ13.Name = "lbXx_saldoQ13"
        Me.lbXx_saldoQ13.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoQ13.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ13.UseMnemonic = False
        '
        'lbTm_hhdesvuoto15
        '
        Me.lbTm_hhdesvuoto15.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto15.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto15.Name = "lbTm_hhdesvuoto15"
        Me.lbTm_hhdesvuoto15.NTSBordeStyle = NTSLabel.NTSBorderStyle.None
        Me.lbTm_hhdesvuoto15.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto15.UseMnemonic = False
        '
        'lbXx_saldoQ12
        '
        Me.lbXx_saldoQ12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ12.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ12.Name = "lbXx_saldoQ12"
        Me.lbXx_saldoQ12.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoQ12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ12.UseMnemonic = False
        '
        'lbTm_hhprecvuoto11
        '
        Me.lbTm_hhprecvuoto11.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto11.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto11.Name = "lbTm_hhprecvuoto11"
        Me.lbTm_hhprecvuoto11.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto11.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto11.UseMnemonic = False
        '
        'lbXx_saldoQ11
        '
        Me.lbXx_saldoQ11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ11.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ11.Name = "lbXx_saldoQ11"
        Me.lbXx_saldoQ11.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_saldoQ11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ11.UseMnemonic = False
        '
        'lbTm_hhprecvuoto12
        '
        Me.lbTm_hhprecvuoto12.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto12.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto12.Name = "lbTm_hhprecvuoto12"
        Me.lbTm_hhprecvuoto12.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto12.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto12.UseMnemonic = False
        '
        'lbXx_resiV15
        '
        Me.lbXx_resiV15.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV15.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV15.Name = "lbXx_resiV15"
        Me.lbXx_resiV15.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_resiV15.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV15.UseMnemonic = False
        '
        'lbTm_hhprecvuoto13
        '
        Me.lbTm_hhprecvuoto13.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto13.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto13.Name = "lbTm_hhprecvuoto13"
        Me.lbTm_hhprecvuoto13.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto13.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto13.UseMnemonic = False
        '
        'lbXx_resiV14
        '
        Me.lbXx_resiV14.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV14.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV14.Name = "lbXx_resiV14"
        Me.lbXx_resiV14.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_resiV14.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV14.UseMnemonic = False
        '
        'lbTm_hhprecvuoto14
        '
        Me.lbTm_hhprecvuoto14.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto14.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto14.Name = "lbTm_hhprecvuoto14"
        Me.lbTm_hhprecvuoto14.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto14.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto14.UseMnemonic = False
        '
        'lbXx_resiV13
        '
        Me.lbXx_resiV13.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV13.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV13.Name = "lbXx_resiV13"
        Me.lbXx_resiV13.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_resiV13.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV13.UseMnemonic = False
        '
        'lbTm_hhprecvuoto15
        '
        Me.lbTm_hhprecvuoto15.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto15.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto15.Name = "lbTm_hhprecvuoto15"
        Me.lbTm_hhprecvuoto15.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhprecvuoto15.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto15.UseMnemonic = False
        '
        'lbXx_resiV12
        '
        Me.lbXx_resiV12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV12.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV12.Name = "lbXx_resiV12"
        Me.lbXx_resiV12.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_resiV12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV12.UseMnemonic = False
        '
        'lbTm_hhconsvuoto11
        '
        Me.lbTm_hhconsvuoto11.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto11.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto11.Name = "lbTm_hhconsvuoto11"
        Me.lbTm_hhconsvuoto11.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto11.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto11.UseMnemonic = False
        '
        'lbXx_resiV11
        '
        Me.lbXx_resiV11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV11.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV11.Name = "lbXx_resiV11"
        Me.lbXx_resiV11.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbXx_resiV11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV11.UseMnemonic = False
        '
        'lbTm_hhconsvuoto12
        '
        Me.lbTm_hhconsvuoto12.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto12.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto12.Name = "lbTm_hhconsvuoto12"
        Me.lbTm_hhconsvuoto12.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto12.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto12.UseMnemonic = False
        '
        'edTm_hhresovuoto15
        '
        Me.edTm_hhresovuoto15.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto15.EditValue = "0"
        Me.edTm_hhresovuoto15.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto15.Name = "edTm_hhresovuoto15"
        '
        'edTm_hhresovuoto15.Properties
        '
        Me.edTm_hhresovuoto15.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto15.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto15.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto15.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto15.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto15.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto15.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhconsvuoto13
        '
        Me.lbTm_hhconsvuoto13.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto13.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto13.Name = "lbTm_hhconsvuoto13"
        Me.lbTm_hhconsvuoto13.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto13.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto13.UseMnemonic = False
        '
        'edTm_hhresovuoto14
        '
        Me.edTm_hhresovuoto14.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto14.EditValue = "0"
        Me.edTm_hhresovuoto14.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto14.Name = "edTm_hhresovuoto14"
        '
        'edTm_hhresovuoto14.Properties
        '
        Me.edTm_hhresovuoto14.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto14.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto14.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto14.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto14.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto14.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto14.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhconsvuoto14
        '
        Me.lbTm_hhconsvuoto14.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto14.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto14.Name = "lbTm_hhconsvuoto14"
        Me.lbTm_hhconsvuoto14.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto14.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto14.UseMnemonic = False
        '
        'edTm_hhresovuoto13
        '
        Me.edTm_hhresovuoto13.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto13.EditValue = "0"
        Me.edTm_hhresovuoto13.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto13.Name = "edTm_hhresovuoto13"
        '
        'edTm_hhresovuoto13.Properties
        '
        Me.edTm_hhresovuoto13.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto13.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto13.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto13.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto13.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto13.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto13.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhconsvuoto15
        '
        Me.lbTm_hhconsvuoto15.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto15.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto15.Name = "lbTm_hhconsvuoto15"
        Me.lbTm_hhconsvuoto15.NTSBordeStyle = NTSLabel.NTSBorderStyle.Solid
        Me.lbTm_hhconsvuoto15.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto15.UseMnemonic = False
        '
        'edTm_hhresovuoto12
        '
        Me.edTm_hhresovuoto12.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto12.EditValue = "0"
        Me.edTm_hhresovuoto12.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto12.Name = "edTm_hhresovuoto12"
        '
        'edTm_hhresovuoto12.Properties
        '
        Me.edTm_hhresovuoto12.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
