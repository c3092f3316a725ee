Partial Class NTSHHCVUO
  Inherits NTSUserControl

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart6()
    '
    'lbTm_hhvuoto27
    '
    Me.lbTm_hhvuoto27.Name = "lbTm_hhvuoto27"
    Me.lbTm_hhvuoto27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto27.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto27.UseMnemonic = False
    '
    'lbXx_saldoQ30
    '
    Me.lbXx_saldoQ30.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ30.Location = New System.Drawing.Point(580, 240)
    Me.lbXx_saldoQ30.Name = "lbXx_saldoQ30"
    Me.lbXx_saldoQ30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ30.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ30.UseMnemonic = False
    '
    'lbTm_hhvuoto28
    '
    Me.lbTm_hhvuoto28.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto28.Location = New System.Drawing.Point(4, 144)
    Me.lbTm_hhvuoto28.Name = "lbTm_hhvuoto28"
    Me.lbTm_hhvuoto28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto28.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto28.UseMnemonic = False
    '
    'lbXx_saldoQ29
    '
    Me.lbXx_saldoQ29.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ29.Location = New System.Drawing.Point(580, 192)
    Me.lbXx_saldoQ29.Name = "lbXx_saldoQ29"
    Me.lbXx_saldoQ29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ29.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ29.UseMnemonic = False
    '
    'lbTm_hhvuoto29
    '
    Me.lbTm_hhvuoto29.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto29.Location = New System.Drawing.Point(4, 192)
    Me.lbTm_hhvuoto29.Name = "lbTm_hhvuoto29"
    Me.lbTm_hhvuoto29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto29.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto29.UseMnemonic = False
    '
    'lbXx_saldoQ28
    '
    Me.lbXx_saldoQ28.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ28.Location = New System.Drawing.Point(580, 144)
    Me.lbXx_saldoQ28.Name = "lbXx_saldoQ28"
    Me.lbXx_saldoQ28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ28.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ28.UseMnemonic = False
    '
    'lbTm_hhvuoto30
    '
    Me.lbTm_hhvuoto30.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto30.Location = New System.Drawing.Point(4, 240)
    Me.lbTm_hhvuoto30.Name = "lbTm_hhvuoto30"
    Me.lbTm_hhvuoto30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto30.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto30.UseMnemonic = False
    '
    'lbXx_saldoQ27
    '
    Me.lbXx_saldoQ27.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ27.Location = New System.Drawing.Point(580, 96)
    Me.lbXx_saldoQ27.Name = "lbXx_saldoQ27"
    Me.lbXx_saldoQ27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ27.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ27.UseMnemonic = False
    '
    'lbXx_saldoQ26
    '
    Me.lbXx_saldoQ26.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ26.Location = New System.Drawing.Point(580, 48)
    Me.lbXx_saldoQ26.Name = "lbXx_saldoQ26"
    Me.lbXx_saldoQ26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ26.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ26.UseMnemonic = False
    '
    'lbXx_resiV30
    '
    Me.lbXx_resiV30.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV30.Location = New System.Drawing.Point(472, 264)
    Me.lbXx_resiV30.Name = "lbXx_resiV30"
    Me.lbXx_resiV30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_resiV30.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV30.UseMnemonic = False
    '
    'lbXx_resiV29
    '
    Me.lbXx_resiV29.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV29.Location = New System.Drawing.Point(472, 216)
    Me.lbXx_resiV29.Name = "lbXx_resiV29"
    Me.lbXx_resiV29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_resiV29.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV29.UseMnemonic = False
    '
    'lbXx_resiV28
    '
    Me.lbXx_resiV28.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV28.Location = New System.Drawing.Point(472, 168)
    Me.lbXx_resiV28.Name = "lbXx_resiV28"
    Me.lbXx_resiV28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_resiV28.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV28.UseMnemonic = False
    '
    'lbXx_resiV27
    '
    Me.lbXx_resiV27.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV27.Location = New System.Drawing.Point(472, 120)
    Me.lbXx_resiV27.Name = "lbXx_resiV27"
    Me.lbXx_resiV27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_resiV27.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV27.UseMnemonic = False
    '
    'lbTm_hhdesvuoto26
    '
    Me.lbTm_hhdesvuoto26.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto26.Location = New System.Drawing.Point(108, 48)
    Me.lbTm_hhdesvuoto26.Name = "lbTm_hhdesvuoto26"
    Me.lbTm_hhdesvuoto26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhdesvuoto26.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto26.UseMnemonic = False
    '
    'lbXx_resiV26
    '
    Me.lbXx_resiV26.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV26.Location = New System.Drawing.Point(472, 72)
    Me.lbXx_resiV26.Name = "lbXx_resiV26"
    Me.lbXx_resiV26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_resiV26.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV26.UseMnemonic = False
    '
    'lbTm_hhdesvuoto27
    '
    Me.lbTm_hhdesvuoto27.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto27.Location = New System.Drawing.Point(108, 96)
    Me.lbTm_hhdesvuoto27.Name = "lbTm_hhdesvuoto27"
    Me.lbTm_hhdesvuoto27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhdesvuoto27.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto27.UseMnemonic = False
    '
    'edTm_hhresovuoto30
    '
    Me.edTm_hhresovuoto30.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto30.EditValue = "0"
    Me.edTm_hhresovuoto30.Location = New System.Drawing.Point(472, 240)
    Me.edTm_hhresovuoto30.Name = "edTm_hhresovuoto30"
    Me.edTm_hhresovuoto30.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto30.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto30.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto30.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto30.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto30.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto30.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto30.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto30.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto30.Size = New System.Drawing.Size(104, 20)
    '
    'lbTm_hhdesvuoto28
    '
    Me.lbTm_hhdesvuoto28.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto28.Location = New System.Drawing.Point(108, 144)
    Me.lbTm_hhdesvuoto28.Name = "lbTm_hhdesvuoto28"
    Me.lbTm_hhdesvuoto28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhdesvuoto28.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto28.UseMnemonic = False
    '
    'edTm_hhresovuoto29
    '
    Me.edTm_hhresovuoto29.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto29.EditValue = "0"
    Me.edTm_hhresovuoto29.Location = New System.Drawing.Point(472, 192)
    Me.edTm_hhresovuoto29.Name = "edTm_hhresovuoto29"
    Me.edTm_hhresovuoto29.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto29.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto29.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto29.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto29.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto29.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto29.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto29.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto29.Size = New System.Drawing.Size(104, 20)
    '
    'lbTm_hhdesvuoto29
    '
    Me.lbTm_hhdesvuoto29.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto29.Location = New System.Drawing.Point(108, 192)
    Me.lbTm_hhdesvuoto29.Name = "lbTm_hhdesvuoto29"
    Me.lbTm_hhdesvuoto29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhdesvuoto29.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto29.UseMnemonic = False
    '
    'edTm_hhresovuoto28
    '
    Me.edTm_hhresovuoto28.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto28.EditValue = "0"
    Me.edTm_hhresovuoto28.Location = New System.Drawing.Point(472, 144)
    Me.edTm_hhresovuoto28.Name = "edTm_hhresovuoto28"
    Me.edTm_hhresovuoto28.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto28.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto28.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto28.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto28.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto28.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto28.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto28.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto28.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto28.Size = New System.Drawing.Size(104, 20)
    '
    'lbTm_hhdesvuoto30
    '
    Me.lbTm_hhdesvuoto30.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto30.Location = New System.Drawing.Point(108, 240)
    Me.lbTm_hhdesvuoto30.Name = "lbTm_hhdesvuoto30"
    Me.lbTm_hhdesvuoto30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhdesvuoto30.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto30.UseMnemonic = False
    '
    'edTm_hhresovuoto27
    '
    Me.edTm_hhresovuoto27.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto27.EditValue = "0"
    Me.edTm_hhresovuoto27.Location = New System.Drawing.Point(472, 96)
    Me.edTm_hhresovuoto27.Name = "edTm_hhresovuoto27"
    Me.edTm_hhresovuoto27.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto27.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto27.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto27.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto27.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto27.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto27.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto27.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto27.Size = New System.Drawing.Size(104, 20)
    '
    'edTm_hhresovuoto26
    '
    Me.edTm_hhresovuoto26.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto26.EditValue = "0"
    Me.edTm_hhresovuoto26.Location = New System.Drawing.Point(472, 48)
    Me.edTm_hhresovuoto26.Name = "edTm_hhresovuoto26"
    Me.edTm_hhresovuoto26.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto26.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto26.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto26.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto26.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto26.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto26.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto26.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto26.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto26.Size = New System.Drawing.Size(104, 20)
    '
    'lbXx_precedentiV30
    '
    Me.lbXx_precedentiV30.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV30.Location = New System.Drawing.Point(256, 264)
    Me.lbXx_precedentiV30.Name = "lbXx_precedentiV30"
    Me.lbXx_precedentiV30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV30.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV30.UseMnemonic = False
    '
    'lbXx_precedentiV29
    '
    Me.lbXx_precedentiV29.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV29.Location = New System.Drawing.Point(256, 216)
    Me.lbXx_precedentiV29.Name = "lbXx_precedentiV29"
    Me.lbXx_precedentiV29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV29.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV29.UseMnemonic = False
    '
    'lbXx_precedentiV28
    '
    Me.lbXx_precedentiV28.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV28.Location = New System.Drawing.Point(256, 168)
    Me.lbXx_precedentiV28.Name = "lbXx_precedentiV28"
    Me.lbXx_precedentiV28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV28.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV28.UseMnemonic = False
    '
    'lbXx_precedentiV27
    '
    Me.lbXx_precedentiV27.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV27.Location = New System.Drawing.Point(256, 120)
    Me.lbXx_precedentiV27.Name = "lbXx_precedentiV27"
    Me.lbXx_precedentiV27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV27.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV27.UseMnemonic = False
    '
    'lbTm_hhprecvuoto26
    '
    Me.lbTm_hhprecvuoto26.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto26.Location = New System.Drawing.Point(256, 48)
    Me.lbTm_hhprecvuoto26.Name = "lbTm_hhprecvuoto26"
    Me.lbTm_hhprecvuoto26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhprecvuoto26.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto26.UseMnemonic = False
    '
    'lbXx_precedentiV26
    '
    Me.lbXx_precedentiV26.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV26.Location = New System.Drawing.Point(256, 72)
    Me.lbXx_precedentiV26.Name = "lbXx_precedentiV26"
    Me.lbXx_precedentiV26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV26.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV26.UseMnemonic = False
    '
    'lbTm_hhprecvuoto27
    '
    Me.lbTm_hhprecvuoto27.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto27.Location = New System.Drawing.Point(256, 96)
    Me.lbTm_hhprecvuoto27.Name = "lbTm_hhprecvuoto27"
    Me.lbTm_hhprecvuoto27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhprecvuoto27.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto27.UseMnemonic = False
    '
    'lbXx_consegnatiV30
    '
    Me.lbXx_consegnatiV30.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV30.Location = New System.Drawing.Point(364, 264)
    Me.lbXx_consegnatiV30.Name = "lbXx_consegnatiV30"
    Me.lbXx_consegnatiV30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV30.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV30.UseMnemonic = False
    '
    'lbTm_hhprecvuoto28
    '
    Me.lbTm_hhprecvuoto28.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto28.Location = New System.Drawing.Point(256, 144)
    Me.lbTm_hhprecvuoto28.Name = "lbTm_hhprecvuoto28"
    Me.lbTm_hhprecvuoto28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhprecvuoto28.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto28.UseMnemonic = False
    '
    'lbXx_consegnatiV29
    '
    Me.lbXx_consegnatiV29.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV29.Location = New System.Drawing.Point(364, 216)
    Me.lbXx_consegnatiV29.Name = "lbXx_consegnatiV29"
    Me.lbXx_consegnatiV29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV29.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV29.UseMnemonic = False
    '
    'lbTm_hhprecvuoto29
    '
    Me.lbTm_hhprecvuoto29.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto29.Location = New System.Drawing.Point(256, 192)
    Me.lbTm_hhprecvuoto29.Name = "lbTm_hhprecvuoto29"
    Me.lbTm_hhprecvuoto29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhprecvuoto29.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto29.UseMnemonic = False
    '
    'lbXx_consegnatiV28
    '
    Me.lbXx_consegnatiV28.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV28.Location = New System.Drawing.Point(364, 168)
    Me.lbXx_consegnatiV28.Name = "lbXx_consegnatiV28"
    Me.lbXx_consegnatiV28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV28.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV28.UseMnemonic = False
    '
    'lbTm_hhprecvuoto30
    '
    Me.lbTm_hhprecvuoto30.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto30.Location = New System.Drawing.Point(256, 240)
    Me.lbTm_hhprecvuoto30.Name = "lbTm_hhprecvuoto30"
    Me.lbTm_hhprecvuoto30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhprecvuoto30.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto30.UseMnemonic = False
    '
    'lbXx_consegnatiV27
    '
    Me.lbXx_consegnatiV27.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV27.Location = New System.Drawing.Point(364, 120)
    Me.lbXx_consegnatiV27.Name = "lbXx_consegnatiV27"
    Me.lbXx_consegnatiV27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV27.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV27.UseMnemonic = False
    '
    'lbXx_consegnatiV26
    '
    Me.lbXx_consegnatiV26.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV26.Location = New System.Drawing.Point(364, 72)
    Me.lbXx_consegnatiV26.Name = "lbXx_consegnatiV26"
    Me.lbXx_consegnatiV26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV26.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV26.UseMnemonic = False
    '
    'lbTm_hhconsvuoto30
    '
    Me.lbTm_hhconsvuoto30.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto30.Location = New System.Drawing.Point(364, 240)
    Me.lbTm_hhconsvuoto30.Name = "lbTm_hhconsvuoto30"
    Me.lbTm_hhconsvuoto30.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto30.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto30.UseMnemonic = False
    '
    'lbTm_hhconsvuoto29
    '
    Me.lbTm_hhconsvuoto29.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto29.Location = New System.Drawing.Point(364, 192)
    Me.lbTm_hhconsvuoto29.Name = "lbTm_hhconsvuoto29"
    Me.lbTm_hhconsvuoto29.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto29.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto29.UseMnemonic = False
    '
    'lbTm_hhconsvuoto28
    '
    Me.lbTm_hhconsvuoto28.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto28.Location = New System.Drawing.Point(364, 144)
    Me.lbTm_hhconsvuoto28.Name = "lbTm_hhconsvuoto28"
    Me.lbTm_hhconsvuoto28.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto28.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto28.UseMnemonic = False
    '
    'lbTm_hhconsvuoto27
    '
    Me.lbTm_hhconsvuoto27.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto27.Location = New System.Drawing.Point(364, 96)
    Me.lbTm_hhconsvuoto27.Name = "lbTm_hhconsvuoto27"
    Me.lbTm_hhconsvuoto27.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto27.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto27.UseMnemonic = False
    '
    'lbTm_hhconsvuoto26
    '
    Me.lbTm_hhconsvuoto26.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto26.Location = New System.Drawing.Point(364, 48)
    Me.lbTm_hhconsvuoto26.Name = "lbTm_hhconsvuoto26"
    Me.lbTm_hhconsvuoto26.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto26.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto26.UseMnemonic = False
    '
    'fmVuoti7
    '
    Me.fmVuoti7.AllowDrop = True
    Me.fmVuoti7.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fmVuoti7.Appearance.Options.UseBackColor = True
    Me.fmVuoti7.Controls.Add(Me.lbXx_articoli7)
    Me.fmVuoti7.Controls.Add(Me.lbXx_precedente7)
    Me.fmVuoti7.Controls.Add(Me.lbXx_consegnatiV34)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoV35)
    Me.fmVuoti7.Controls.Add(Me.lbXx_consegnatiV33)
    Me.fmVuoti7.Controls.Add(Me.lbXx_consegnati7)
    Me.fmVuoti7.Controls.Add(Me.lbXx_consegnatiV35)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoV34)
    Me.fmVuoti7.Controls.Add(Me.lbXx_consegnatiV32)
    Me.fmVuoti7.Controls.Add(Me.lbXx_resi7)
    Me.fmVuoti7.Controls.Add(Me.lbXx_precedentiV31)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoV33)
    Me.fmVuoti7.Controls.Add(Me.lbXx_consegnatiV31)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldo7)
    Me.fmVuoti7.Controls.Add(Me.lbXx_precedentiV32)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoV32)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhconsvuoto35)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhvuoto31)
    Me.fmVuoti7.Controls.Add(Me.lbXx_precedentiV33)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoV31)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhconsvuoto34)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhvuoto32)
    Me.fmVuoti7.Controls.Add(Me.lbXx_precedentiV34)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoQ35)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhconsvuoto33)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhvuoto33)
    Me.fmVuoti7.Controls.Add(Me.lbXx_precedentiV35)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoQ34)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhconsvuoto32)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhvuoto34)
    Me.fmVuoti7.Controls.Add(Me.edTm_hhresovuoto31)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoQ33)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhconsvuoto31)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhvuoto35)
    Me.fmVuoti7.Controls.Add(Me.edTm_hhresovuoto32)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoQ32)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhprecvuoto35)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhdesvuoto31)
    Me.fmVuoti7.Controls.Add(Me.edTm_hhresovuoto33)
    Me.fmVuoti7.Controls.Add(Me.lbXx_saldoQ31)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhprecvuoto34)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhdesvuoto32)
    Me.fmVuoti7.Controls.Add(Me.edTm_hhresovuoto34)
    Me.fmVuoti7.Controls.Add(Me.lbXx_resiV35)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhprecvuoto33)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhdesvuoto33)
    Me.fmVuoti7.Controls.Add(Me.edTm_hhresovuoto35)
    Me.fmVuoti7.Controls.Add(Me.lbXx_resiV34)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhprecvuoto32)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhdesvuoto34)
    Me.fmVuoti7.Controls.Add(Me.lbXx_resiV31)
    Me.fmVuoti7.Controls.Add(Me.lbXx_resiV33)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhprecvuoto31)
    Me.fmVuoti7.Controls.Add(Me.lbTm_hhdesvuoto35)
    Me.fmVuoti7.Controls.Add(Me.lbXx_resiV32)
    Me.fmVuoti7.Location = New System.Drawing.Point(4, 1316)
    Me.fmVuoti7.Margin = New System.Windows.Forms.Padding(4)
    Me.fmVuoti7.Name = "fmVuoti7"
    Me.fmVuoti7.Size = New System.Drawing.Size(688, 456)
    Me.fmVuoti7.Text = "CASTELLETTO VUOTI 7"
    Me.fmVuoti7.Tile = True
    Me.fmVuoti7.TileIndex = 6
    '
    'lbXx_articoli7
    '
    Me.lbXx_articoli7.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_articoli7.Location = New System.Drawing.Point(4, 24)
    Me.lbXx_articoli7.Name = "lbXx_articoli7"
    Me.lbXx_articoli7.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbXx_articoli7.Size = New System.Drawing.Size(100, 20)
    Me.lbXx_articoli7.Text = "Articoli"
    Me.lbXx_articoli7.UseMnemonic = False
    '
    'lbXx_precedente7
    '
    Me.lbXx_precedente7.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedente7.Location = New System.Drawing.Point(256, 24)
    Me.lbXx_precedente7.Name = "lbXx_precedente7"
    Me.lbXx_precedente7.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbXx_precedente7.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedente7.Text = "Saldo precedente"
    Me.lbXx_precedente7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_precedente7.UseMnemonic = False
    '
    'lbXx_consegnatiV34
    '
    Me.lbXx_consegnatiV34.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV34.Location = New System.Drawing.Point(364, 216)
    Me.lbXx_consegnatiV34.Name = "lbXx_consegnatiV34"
    Me.lbXx_consegnatiV34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV34.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV34.UseMnemonic = False
    '
    'lbXx_saldoV35
    '
    Me.lbXx_saldoV35.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV35.Location = New System.Drawing.Point(580, 264)
    Me.lbXx_saldoV35.Name = "lbXx_saldoV35"
    Me.lbXx_saldoV35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoV35.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV35.UseMnemonic = False
    '
    'lbXx_consegnatiV33
    '
    Me.lbXx_consegnatiV33.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV33.Location = New System.Drawing.Point(364, 168)
    Me.lbXx_consegnatiV33.Name = "lbXx_consegnatiV33"
    Me.lbXx_consegnatiV33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV33.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV33.UseMnemonic = False
    '
    'lbXx_consegnati7
    '
    Me.lbXx_consegnati7.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnati7.Location = New System.Drawing.Point(364, 24)
    Me.lbXx_consegnati7.Name = "lbXx_consegnati7"
    Me.lbXx_consegnati7.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbXx_consegnati7.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnati7.Text = "Consegnati"
    Me.lbXx_consegnati7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_consegnati7.UseMnemonic = False
    '
    'lbXx_consegnatiV35
    '
    Me.lbXx_consegnatiV35.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV35.Location = New System.Drawing.Point(364, 264)
    Me.lbXx_consegnatiV35.Name = "lbXx_consegnatiV35"
    Me.lbXx_consegnatiV35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV35.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV35.UseMnemonic = False
    '
    'lbXx_saldoV34
    '
    Me.lbXx_saldoV34.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV34.Location = New System.Drawing.Point(580, 216)
    Me.lbXx_saldoV34.Name = "lbXx_saldoV34"
    Me.lbXx_saldoV34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoV34.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV34.UseMnemonic = False
    '
    'lbXx_consegnatiV32
    '
    Me.lbXx_consegnatiV32.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV32.Location = New System.Drawing.Point(364, 120)
    Me.lbXx_consegnatiV32.Name = "lbXx_consegnatiV32"
    Me.lbXx_consegnatiV32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV32.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV32.UseMnemonic = False
    '
    'lbXx_resi7
    '
    Me.lbXx_resi7.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resi7.Location = New System.Drawing.Point(472, 24)
    Me.lbXx_resi7.Name = "lbXx_resi7"
    Me.lbXx_resi7.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbXx_resi7.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resi7.Text = "Resi"
    Me.lbXx_resi7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_resi7.UseMnemonic = False
    '
    'lbXx_precedentiV31
    '
    Me.lbXx_precedentiV31.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV31.Location = New System.Drawing.Point(256, 72)
    Me.lbXx_precedentiV31.Name = "lbXx_precedentiV31"
    Me.lbXx_precedentiV31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV31.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV31.UseMnemonic = False
    '
    'lbXx_saldoV33
    '
    Me.lbXx_saldoV33.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV33.Location = New System.Drawing.Point(580, 168)
    Me.lbXx_saldoV33.Name = "lbXx_saldoV33"
    Me.lbXx_saldoV33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoV33.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV33.UseMnemonic = False
    '
    'lbXx_consegnatiV31
    '
    Me.lbXx_consegnatiV31.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV31.Location = New System.Drawing.Point(364, 72)
    Me.lbXx_consegnatiV31.Name = "lbXx_consegnatiV31"
    Me.lbXx_consegnatiV31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_consegnatiV31.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV31.UseMnemonic = False
    '
    'lbXx_saldo7
    '
    Me.lbXx_saldo7.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldo7.Location = New System.Drawing.Point(580, 24)
    Me.lbXx_saldo7.Name = "lbXx_saldo7"
    Me.lbXx_saldo7.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbXx_saldo7.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldo7.Text = "Saldo attuale"
    Me.lbXx_saldo7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_saldo7.UseMnemonic = False
    '
    'lbXx_precedentiV32
    '
    Me.lbXx_precedentiV32.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV32.Location = New System.Drawing.Point(256, 120)
    Me.lbXx_precedentiV32.Name = "lbXx_precedentiV32"
    Me.lbXx_precedentiV32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV32.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV32.UseMnemonic = False
    '
    'lbXx_saldoV32
    '
    Me.lbXx_saldoV32.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV32.Location = New System.Drawing.Point(580, 120)
    Me.lbXx_saldoV32.Name = "lbXx_saldoV32"
    Me.lbXx_saldoV32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoV32.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV32.UseMnemonic = False
    '
    'lbTm_hhconsvuoto35
    '
    Me.lbTm_hhconsvuoto35.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto35.Location = New System.Drawing.Point(364, 240)
    Me.lbTm_hhconsvuoto35.Name = "lbTm_hhconsvuoto35"
    Me.lbTm_hhconsvuoto35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto35.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto35.UseMnemonic = False
    '
    'lbTm_hhvuoto31
    '
    Me.lbTm_hhvuoto31.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto31.Location = New System.Drawing.Point(4, 48)
    Me.lbTm_hhvuoto31.Name = "lbTm_hhvuoto31"
    Me.lbTm_hhvuoto31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto31.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto31.UseMnemonic = False
    '
    'lbXx_precedentiV33
    '
    Me.lbXx_precedentiV33.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV33.Location = New System.Drawing.Point(256, 168)
    Me.lbXx_precedentiV33.Name = "lbXx_precedentiV33"
    Me.lbXx_precedentiV33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV33.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV33.UseMnemonic = False
    '
    'lbXx_saldoV31
    '
    Me.lbXx_saldoV31.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV31.Location = New System.Drawing.Point(580, 72)
    Me.lbXx_saldoV31.Name = "lbXx_saldoV31"
    Me.lbXx_saldoV31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoV31.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV31.UseMnemonic = False
    '
    'lbTm_hhconsvuoto34
    '
    Me.lbTm_hhconsvuoto34.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto34.Location = New System.Drawing.Point(364, 192)
    Me.lbTm_hhconsvuoto34.Name = "lbTm_hhconsvuoto34"
    Me.lbTm_hhconsvuoto34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto34.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto34.UseMnemonic = False
    '
    'lbTm_hhvuoto32
    '
    Me.lbTm_hhvuoto32.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto32.Location = New System.Drawing.Point(4, 96)
    Me.lbTm_hhvuoto32.Name = "lbTm_hhvuoto32"
    Me.lbTm_hhvuoto32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto32.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto32.UseMnemonic = False
    '
    'lbXx_precedentiV34
    '
    Me.lbXx_precedentiV34.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV34.Location = New System.Drawing.Point(256, 216)
    Me.lbXx_precedentiV34.Name = "lbXx_precedentiV34"
    Me.lbXx_precedentiV34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV34.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV34.UseMnemonic = False
    '
    'lbXx_saldoQ35
    '
    Me.lbXx_saldoQ35.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ35.Location = New System.Drawing.Point(580, 240)
    Me.lbXx_saldoQ35.Name = "lbXx_saldoQ35"
    Me.lbXx_saldoQ35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ35.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ35.UseMnemonic = False
    '
    'lbTm_hhconsvuoto33
    '
    Me.lbTm_hhconsvuoto33.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto33.Location = New System.Drawing.Point(364, 144)
    Me.lbTm_hhconsvuoto33.Name = "lbTm_hhconsvuoto33"
    Me.lbTm_hhconsvuoto33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto33.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto33.UseMnemonic = False
    '
    'lbTm_hhvuoto33
    '
    Me.lbTm_hhvuoto33.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto33.Location = New System.Drawing.Point(4, 144)
    Me.lbTm_hhvuoto33.Name = "lbTm_hhvuoto33"
    Me.lbTm_hhvuoto33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto33.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto33.UseMnemonic = False
    '
    'lbXx_precedentiV35
    '
    Me.lbXx_precedentiV35.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV35.Location = New System.Drawing.Point(256, 264)
    Me.lbXx_precedentiV35.Name = "lbXx_precedentiV35"
    Me.lbXx_precedentiV35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_precedentiV35.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV35.UseMnemonic = False
    '
    'lbXx_saldoQ34
    '
    Me.lbXx_saldoQ34.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ34.Location = New System.Drawing.Point(580, 192)
    Me.lbXx_saldoQ34.Name = "lbXx_saldoQ34"
    Me.lbXx_saldoQ34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbXx_saldoQ34.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ34.UseMnemonic = False
    '
    'lbTm_hhconsvuoto32
    '
    Me.lbTm_hhconsvuoto32.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto32.Location = New System.Drawing.Point(364, 96)
    Me.lbTm_hhconsvuoto32.Name = "lbTm_hhconsvuoto32"
    Me.lbTm_hhconsvuoto32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ridge
    Me.lbTm_hhconsvuoto32.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto32.UseMnemonic = False
    '
    'lbTm_hhvuoto34
    '
    Me.lbTm_hhvuoto34.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto34.Location = New System.Drawing.Point(4, 192)
    Me.lbTm_hhvuoto34.Name = "lbTm_hhvuoto34"
    Me.lbTm_hhvuoto34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Flat
    Me.lbTm_hhvuoto34.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto34.UseMnemonic = False
    '
    'edTm_hhresovuoto31
    '
    Me.edTm_hhresovuoto31.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto31.EditValue = "0"
    Me.edTm_hhresovuoto31.Location = New System.Drawing.Point(472, 48)
    Me.edTm_hhresovuoto31.Name = "edTm_hhresovuoto31"
    Me.edTm_hhresovuoto31.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto31.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto31.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto31.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
  End Sub

End Class
