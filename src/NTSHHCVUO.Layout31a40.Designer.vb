Partial Class NTSHHCVUO
  Inherits NTSUserControl

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata solo in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart7()
    Me.edTm_hhresovuoto31.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto31.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto31.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto31.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto31.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto31.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ33.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ33.Location = New System.Drawing.Point(580, 144)
    Me.lbXx_saldoQ33.Name = "lbXx_saldoQ33"
    Me.lbXx_saldoQ33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ33.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ33.UseMnemonic = False
    Me.lbTm_hhconsvuoto31.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto31.Location = New System.Drawing.Point(364, 48)
    Me.lbTm_hhconsvuoto31.Name = "lbTm_hhconsvuoto31"
    Me.lbTm_hhconsvuoto31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhconsvuoto31.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto31.UseMnemonic = False
    Me.lbTm_hhvuoto35.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto35.Location = New System.Drawing.Point(4, 240)
    Me.lbTm_hhvuoto35.Name = "lbTm_hhvuoto35"
    Me.lbTm_hhvuoto35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhvuoto35.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto35.UseMnemonic = False
    Me.edTm_hhresovuoto32.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto32.EditValue = "0"
    Me.edTm_hhresovuoto32.Location = New System.Drawing.Point(472, 96)
    Me.edTm_hhresovuoto32.Name = "edTm_hhresovuoto32"
    Me.edTm_hhresovuoto32.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto32.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto32.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto32.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto32.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto32.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto32.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto32.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto32.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto32.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ32.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ32.Location = New System.Drawing.Point(580, 96)
    Me.lbXx_saldoQ32.Name = "lbXx_saldoQ32"
    Me.lbXx_saldoQ32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ32.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ32.UseMnemonic = False
    Me.lbTm_hhprecvuoto35.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto35.Location = New System.Drawing.Point(256, 240)
    Me.lbTm_hhprecvuoto35.Name = "lbTm_hhprecvuoto35"
    Me.lbTm_hhprecvuoto35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto35.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto35.UseMnemonic = False
    Me.lbTm_hhdesvuoto31.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto31.Location = New System.Drawing.Point(108, 48)
    Me.lbTm_hhdesvuoto31.Name = "lbTm_hhdesvuoto31"
    Me.lbTm_hhdesvuoto31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto31.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto31.UseMnemonic = False
    Me.edTm_hhresovuoto33.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto33.EditValue = "0"
    Me.edTm_hhresovuoto33.Location = New System.Drawing.Point(472, 144)
    Me.edTm_hhresovuoto33.Name = "edTm_hhresovuoto33"
    Me.edTm_hhresovuoto33.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto33.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto33.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto33.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto33.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto33.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto33.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto33.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto33.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto33.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ31.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ31.Location = New System.Drawing.Point(580, 48)
    Me.lbXx_saldoQ31.Name = "lbXx_saldoQ31"
    Me.lbXx_saldoQ31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ31.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ31.UseMnemonic = False
    Me.lbTm_hhprecvuoto34.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto34.Location = New System.Drawing.Point(256, 192)
    Me.lbTm_hhprecvuoto34.Name = "lbTm_hhprecvuoto34"
    Me.lbTm_hhprecvuoto34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto34.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto34.UseMnemonic = False
    Me.lbTm_hhdesvuoto32.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto32.Location = New System.Drawing.Point(108, 96)
    Me.lbTm_hhdesvuoto32.Name = "lbTm_hhdesvuoto32"
    Me.lbTm_hhdesvuoto32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto32.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto32.UseMnemonic = False
    Me.edTm_hhresovuoto34.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto34.EditValue = "0"
    Me.edTm_hhresovuoto34.Location = New System.Drawing.Point(472, 192)
    Me.edTm_hhresovuoto34.Name = "edTm_hhresovuoto34"
    Me.edTm_hhresovuoto34.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto34.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto34.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto34.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto34.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto34.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto34.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto34.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto34.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV35.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV35.Location = New System.Drawing.Point(472, 264)
    Me.lbXx_resiV35.Name = "lbXx_resiV35"
    Me.lbXx_resiV35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV35.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV35.UseMnemonic = False
    Me.lbTm_hhprecvuoto33.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto33.Location = New System.Drawing.Point(256, 144)
    Me.lbTm_hhprecvuoto33.Name = "lbTm_hhprecvuoto33"
    Me.lbTm_hhprecvuoto33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto33.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto33.UseMnemonic = False
    Me.lbTm_hhdesvuoto33.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto33.Location = New System.Drawing.Point(108, 144)
    Me.lbTm_hhdesvuoto33.Name = "lbTm_hhdesvuoto33"
    Me.lbTm_hhdesvuoto33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto33.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto33.UseMnemonic = False
    Me.edTm_hhresovuoto35.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto35.EditValue = "0"
    Me.edTm_hhresovuoto35.Location = New System.Drawing.Point(472, 240)
    Me.edTm_hhresovuoto35.Name = "edTm_hhresovuoto35"
    Me.edTm_hhresovuoto35.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto35.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto35.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto35.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto35.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto35.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto35.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto35.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto35.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto35.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV34.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV34.Location = New System.Drawing.Point(472, 216)
    Me.lbXx_resiV34.Name = "lbXx_resiV34"
    Me.lbXx_resiV34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV34.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV34.UseMnemonic = False
    Me.lbTm_hhprecvuoto32.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto32.Location = New System.Drawing.Point(256, 96)
    Me.lbTm_hhprecvuoto32.Name = "lbTm_hhprecvuoto32"
    Me.lbTm_hhprecvuoto32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto32.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto32.UseMnemonic = False
    Me.lbTm_hhdesvuoto34.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto34.Location = New System.Drawing.Point(108, 192)
    Me.lbTm_hhdesvuoto34.Name = "lbTm_hhdesvuoto34"
    Me.lbTm_hhdesvuoto34.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto34.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto34.UseMnemonic = False
    Me.lbXx_resiV31.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV31.Location = New System.Drawing.Point(472, 72)
    Me.lbXx_resiV31.Name = "lbXx_resiV31"
    Me.lbXx_resiV31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV31.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV31.UseMnemonic = False
    Me.lbXx_resiV33.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV33.Location = New System.Drawing.Point(472, 168)
    Me.lbXx_resiV33.Name = "lbXx_resiV33"
    Me.lbXx_resiV33.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV33.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV33.UseMnemonic = False
    Me.lbTm_hhprecvuoto31.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto31.Location = New System.Drawing.Point(256, 48)
    Me.lbTm_hhprecvuoto31.Name = "lbTm_hhprecvuoto31"
    Me.lbTm_hhprecvuoto31.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto31.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto31.UseMnemonic = False
    Me.lbTm_hhdesvuoto35.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto35.Location = New System.Drawing.Point(108, 240)
    Me.lbTm_hhdesvuoto35.Name = "lbTm_hhdesvuoto35"
    Me.lbTm_hhdesvuoto35.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto35.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto35.UseMnemonic = False
    Me.lbXx_resiV32.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV32.Location = New System.Drawing.Point(472, 120)
    Me.lbXx_resiV32.Name = "lbXx_resiV32"
    Me.lbXx_resiV32.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV32.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV32.UseMnemonic = False
    Me.fmVuoti8.AllowDrop = True
    Me.fmVuoti8.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fmVuoti8.Appearance.Options.UseBackColor = True
    Me.fmVuoti8.Controls.Add(Me.lbXx_articoli8)
    Me.fmVuoti8.Controls.Add(Me.lbXx_precedente8)
    Me.fmVuoti8.Controls.Add(Me.lbXx_consegnati8)
    Me.fmVuoti8.Controls.Add(Me.lbXx_resi8)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldo8)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhvuoto36)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhvuoto37)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoV40)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhconsvuoto36)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoV39)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhconsvuoto37)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoV38)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhprecvuoto40)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoV37)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhconsvuoto38)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoV36)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhprecvuoto39)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoQ40)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhconsvuoto39)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoQ39)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhprecvuoto38)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoQ38)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhconsvuoto40)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoQ37)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhprecvuoto37)
    Me.fmVuoti8.Controls.Add(Me.lbXx_saldoQ36)
    Me.fmVuoti8.Controls.Add(Me.lbXx_consegnatiV36)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhprecvuoto36)
    Me.fmVuoti8.Controls.Add(Me.lbXx_resiV40)
    Me.fmVuoti8.Controls.Add(Me.lbXx_consegnatiV37)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhvuoto38)
    Me.fmVuoti8.Controls.Add(Me.lbXx_consegnatiV38)
    Me.fmVuoti8.Controls.Add(Me.lbXx_resiV39)
    Me.fmVuoti8.Controls.Add(Me.lbXx_consegnatiV39)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhvuoto39)
    Me.fmVuoti8.Controls.Add(Me.lbXx_consegnatiV40)
    Me.fmVuoti8.Controls.Add(Me.lbXx_resiV38)
    Me.fmVuoti8.Controls.Add(Me.lbXx_precedentiV36)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhvuoto40)
    Me.fmVuoti8.Controls.Add(Me.lbXx_precedentiV37)
    Me.fmVuoti8.Controls.Add(Me.lbXx_resiV37)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhdesvuoto40)
    Me.fmVuoti8.Controls.Add(Me.lbXx_resiV36)
    Me.fmVuoti8.Controls.Add(Me.lbXx_precedentiV38)
    Me.fmVuoti8.Controls.Add(Me.edTm_hhresovuoto40)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhdesvuoto39)
    Me.fmVuoti8.Controls.Add(Me.edTm_hhresovuoto39)
    Me.fmVuoti8.Controls.Add(Me.lbXx_precedentiV39)
    Me.fmVuoti8.Controls.Add(Me.edTm_hhresovuoto38)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhdesvuoto38)
    Me.fmVuoti8.Controls.Add(Me.edTm_hhresovuoto37)
    Me.fmVuoti8.Controls.Add(Me.lbXx_precedentiV40)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhdesvuoto36)
    Me.fmVuoti8.Controls.Add(Me.lbTm_hhdesvuoto37)
    Me.fmVuoti8.Controls.Add(Me.edTm_hhresovuoto36)
    Me.fmVuoti8.Location = New System.Drawing.Point(700, 1316)
    Me.fmVuoti8.Margin = New System.Windows.Forms.Padding(4)
    Me.fmVuoti8.Name = "fmVuoti8"
    Me.fmVuoti8.Size = New System.Drawing.Size(688, 456)
    Me.fmVuoti8.Text = "CASTELLETTO VUOTI 8"
    Me.fmVuoti8.Tile = True
    Me.fmVuoti8.TileIndex = 7
    Me.lbXx_articoli8.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_articoli8.Location = New System.Drawing.Point(4, 24)
    Me.lbXx_articoli8.Name = "lbXx_articoli8"
    Me.lbXx_articoli8.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbXx_articoli8.Size = New System.Drawing.Size(100, 20)
    Me.lbXx_articoli8.Text = "Articoli"
    Me.lbXx_articoli8.UseMnemonic = False
    Me.lbXx_precedente8.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedente8.Location = New System.Drawing.Point(256, 24)
    Me.lbXx_precedente8.Name = "lbXx_precedente8"
    Me.lbXx_precedente8.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbXx_precedente8.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedente8.Text = "Saldo precedente"
    Me.lbXx_precedente8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_precedente8.UseMnemonic = False
    Me.lbXx_consegnati8.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnati8.Location = New System.Drawing.Point(364, 24)
    Me.lbXx_consegnati8.Name = "lbXx_consegnati8"
    Me.lbXx_consegnati8.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbXx_consegnati8.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnati8.Text = "Consegnati"
    Me.lbXx_consegnati8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_consegnati8.UseMnemonic = False
    Me.lbXx_resi8.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resi8.Location = New System.Drawing.Point(472, 24)
    Me.lbXx_resi8.Name = "lbXx_resi8"
    Me.lbXx_resi8.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbXx_resi8.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resi8.Text = "Resi"
    Me.lbXx_resi8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_resi8.UseMnemonic = False
    Me.lbXx_saldo8.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldo8.Location = New System.Drawing.Point(580, 24)
    Me.lbXx_saldo8.Name = "lbXx_saldo8"
    Me.lbXx_saldo8.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbXx_saldo8.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldo8.Text = "Saldo attuale"
    Me.lbXx_saldo8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.lbXx_saldo8.UseMnemonic = False
    Me.lbTm_hhvuoto36.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto36.Location = New System.Drawing.Point(4, 48)
    Me.lbTm_hhvuoto36.Name = "lbTm_hhvuoto36"
    Me.lbTm_hhvuoto36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhvuoto36.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto36.UseMnemonic = False
    Me.lbTm_hhvuoto37.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto37.Location = New System.Drawing.Point(4, 96)
    Me.lbTm_hhvuoto37.Name = "lbTm_hhvuoto37"
    Me.lbTm_hhvuoto37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhvuoto37.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto37.UseMnemonic = False
    Me.lbXx_saldoV40.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV40.Location = New System.Drawing.Point(580, 264)
    Me.lbXx_saldoV40.Name = "lbXx_saldoV40"
    Me.lbXx_saldoV40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoV40.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV40.UseMnemonic = False
    Me.lbTm_hhconsvuoto36.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto36.Location = New System.Drawing.Point(364, 48)
    Me.lbTm_hhconsvuoto36.Name = "lbTm_hhconsvuoto36"
    Me.lbTm_hhconsvuoto36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhconsvuoto36.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto36.UseMnemonic = False
    Me.lbXx_saldoV39.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV39.Location = New System.Drawing.Point(580, 216)
    Me.lbXx_saldoV39.Name = "lbXx_saldoV39"
    Me.lbXx_saldoV39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoV39.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV39.UseMnemonic = False
    Me.lbTm_hhconsvuoto37.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto37.Location = New System.Drawing.Point(364, 96)
    Me.lbTm_hhconsvuoto37.Name = "lbTm_hhconsvuoto37"
    Me.lbTm_hhconsvuoto37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhconsvuoto37.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto37.UseMnemonic = False
    Me.lbXx_saldoV38.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV38.Location = New System.Drawing.Point(580, 168)
    Me.lbXx_saldoV38.Name = "lbXx_saldoV38"
    Me.lbXx_saldoV38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoV38.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV38.UseMnemonic = False
    Me.lbTm_hhprecvuoto40.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto40.Location = New System.Drawing.Point(256, 240)
    Me.lbTm_hhprecvuoto40.Name = "lbTm_hhprecvuoto40"
    Me.lbTm_hhprecvuoto40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto40.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto40.UseMnemonic = False
    Me.lbXx_saldoV37.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV37.Location = New System.Drawing.Point(580, 120)
    Me.lbXx_saldoV37.Name = "lbXx_saldoV37"
    Me.lbXx_saldoV37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoV37.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV37.UseMnemonic = False
    Me.lbTm_hhconsvuoto38.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto38.Location = New System.Drawing.Point(364, 144)
    Me.lbTm_hhconsvuoto38.Name = "lbTm_hhconsvuoto38"
    Me.lbTm_hhconsvuoto38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhconsvuoto38.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto38.UseMnemonic = False
    Me.lbXx_saldoV36.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoV36.Location = New System.Drawing.Point(580, 72)
    Me.lbXx_saldoV36.Name = "lbXx_saldoV36"
    Me.lbXx_saldoV36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoV36.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoV36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_saldoV36.UseMnemonic = False
    Me.lbTm_hhprecvuoto39.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto39.Location = New System.Drawing.Point(256, 192)
    Me.lbTm_hhprecvuoto39.Name = "lbTm_hhprecvuoto39"
    Me.lbTm_hhprecvuoto39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto39.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto39.UseMnemonic = False
    Me.lbXx_saldoQ40.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ40.Location = New System.Drawing.Point(580, 240)
    Me.lbXx_saldoQ40.Name = "lbXx_saldoQ40"
    Me.lbXx_saldoQ40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ40.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ40.UseMnemonic = False
    Me.lbTm_hhconsvuoto39.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto39.Location = New System.Drawing.Point(364, 192)
    Me.lbTm_hhconsvuoto39.Name = "lbTm_hhconsvuoto39"
    Me.lbTm_hhconsvuoto39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhconsvuoto39.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto39.UseMnemonic = False
    Me.lbXx_saldoQ39.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ39.Location = New System.Drawing.Point(580, 192)
    Me.lbXx_saldoQ39.Name = "lbXx_saldoQ39"
    Me.lbXx_saldoQ39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ39.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ39.UseMnemonic = False
    Me.lbTm_hhprecvuoto38.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto38.Location = New System.Drawing.Point(256, 144)
    Me.lbTm_hhprecvuoto38.Name = "lbTm_hhprecvuoto38"
    Me.lbTm_hhprecvuoto38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto38.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto38.UseMnemonic = False
    Me.lbXx_saldoQ38.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ38.Location = New System.Drawing.Point(580, 144)
    Me.lbXx_saldoQ38.Name = "lbXx_saldoQ38"
    Me.lbXx_saldoQ38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ38.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ38.UseMnemonic = False
    Me.lbTm_hhconsvuoto40.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhconsvuoto40.Location = New System.Drawing.Point(364, 240)
    Me.lbTm_hhconsvuoto40.Name = "lbTm_hhconsvuoto40"
    Me.lbTm_hhconsvuoto40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhconsvuoto40.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhconsvuoto40.UseMnemonic = False
    Me.lbXx_saldoQ37.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ37.Location = New System.Drawing.Point(580, 96)
    Me.lbXx_saldoQ37.Name = "lbXx_saldoQ37"
    Me.lbXx_saldoQ37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ37.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ37.UseMnemonic = False
    Me.lbTm_hhprecvuoto37.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto37.Location = New System.Drawing.Point(256, 96)
    Me.lbTm_hhprecvuoto37.Name = "lbTm_hhprecvuoto37"
    Me.lbTm_hhprecvuoto37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto37.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto37.UseMnemonic = False
    Me.lbXx_saldoQ36.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_saldoQ36.Location = New System.Drawing.Point(580, 48)
    Me.lbXx_saldoQ36.Name = "lbXx_saldoQ36"
    Me.lbXx_saldoQ36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_saldoQ36.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_saldoQ36.UseMnemonic = False
    Me.lbXx_consegnatiV36.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV36.Location = New System.Drawing.Point(364, 72)
    Me.lbXx_consegnatiV36.Name = "lbXx_consegnatiV36"
    Me.lbXx_consegnatiV36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_consegnatiV36.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV36.UseMnemonic = False
    Me.lbTm_hhprecvuoto36.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhprecvuoto36.Location = New System.Drawing.Point(256, 48)
    Me.lbTm_hhprecvuoto36.Name = "lbTm_hhprecvuoto36"
    Me.lbTm_hhprecvuoto36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbTm_hhprecvuoto36.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhprecvuoto36.UseMnemonic = False
    Me.lbXx_resiV40.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV40.Location = New System.Drawing.Point(472, 264)
    Me.lbXx_resiV40.Name = "lbXx_resiV40"
    Me.lbXx_resiV40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV40.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV40.UseMnemonic = False
    Me.lbXx_consegnatiV37.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV37.Location = New System.Drawing.Point(364, 120)
    Me.lbXx_consegnatiV37.Name = "lbXx_consegnatiV37"
    Me.lbXx_consegnatiV37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_consegnatiV37.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV37.UseMnemonic = False
    Me.lbTm_hhvuoto38.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto38.Location = New System.Drawing.Point(4, 144)
    Me.lbTm_hhvuoto38.Name = "lbTm_hhvuoto38"
    Me.lbTm_hhvuoto38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhvuoto38.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto38.UseMnemonic = False
    Me.lbXx_consegnatiV38.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV38.Location = New System.Drawing.Point(364, 168)
    Me.lbXx_consegnatiV38.Name = "lbXx_consegnatiV38"
    Me.lbXx_consegnatiV38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_consegnatiV38.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV38.UseMnemonic = False
    Me.lbXx_resiV39.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV39.Location = New System.Drawing.Point(472, 216)
    Me.lbXx_resiV39.Name = "lbXx_resiV39"
    Me.lbXx_resiV39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV39.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV39.UseMnemonic = False
    Me.lbXx_consegnatiV39.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV39.Location = New System.Drawing.Point(364, 216)
    Me.lbXx_consegnatiV39.Name = "lbXx_consegnatiV39"
    Me.lbXx_consegnatiV39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_consegnatiV39.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV39.UseMnemonic = False
    Me.lbTm_hhvuoto39.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto39.Location = New System.Drawing.Point(4, 192)
    Me.lbTm_hhvuoto39.Name = "lbTm_hhvuoto39"
    Me.lbTm_hhvuoto39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhvuoto39.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto39.UseMnemonic = False
    Me.lbXx_consegnatiV40.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_consegnatiV40.Location = New System.Drawing.Point(364, 264)
    Me.lbXx_consegnatiV40.Name = "lbXx_consegnatiV40"
    Me.lbXx_consegnatiV40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_consegnatiV40.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_consegnatiV40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_consegnatiV40.UseMnemonic = False
    Me.lbXx_resiV38.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV38.Location = New System.Drawing.Point(472, 168)
    Me.lbXx_resiV38.Name = "lbXx_resiV38"
    Me.lbXx_resiV38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV38.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV38.UseMnemonic = False
    Me.lbXx_precedentiV36.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV36.Location = New System.Drawing.Point(256, 72)
    Me.lbXx_precedentiV36.Name = "lbXx_precedentiV36"
    Me.lbXx_precedentiV36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_precedentiV36.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV36.UseMnemonic = False
    Me.lbTm_hhvuoto40.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhvuoto40.Location = New System.Drawing.Point(4, 240)
    Me.lbTm_hhvuoto40.Name = "lbTm_hhvuoto40"
    Me.lbTm_hhvuoto40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhvuoto40.Size = New System.Drawing.Size(100, 20)
    Me.lbTm_hhvuoto40.UseMnemonic = False
    Me.lbXx_precedentiV37.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV37.Location = New System.Drawing.Point(256, 120)
    Me.lbXx_precedentiV37.Name = "lbXx_precedentiV37"
    Me.lbXx_precedentiV37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_precedentiV37.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV37.UseMnemonic = False
    Me.lbXx_resiV37.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV37.Location = New System.Drawing.Point(472, 120)
    Me.lbXx_resiV37.Name = "lbXx_resiV37"
    Me.lbXx_resiV37.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV37.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV37.UseMnemonic = False
    Me.lbTm_hhdesvuoto40.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto40.Location = New System.Drawing.Point(108, 240)
    Me.lbTm_hhdesvuoto40.Name = "lbTm_hhdesvuoto40"
    Me.lbTm_hhdesvuoto40.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto40.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto40.UseMnemonic = False
    Me.lbXx_resiV36.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_resiV36.Location = New System.Drawing.Point(472, 72)
    Me.lbXx_resiV36.Name = "lbXx_resiV36"
    Me.lbXx_resiV36.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_resiV36.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_resiV36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_resiV36.UseMnemonic = False
    Me.lbXx_precedentiV38.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV38.Location = New System.Drawing.Point(256, 168)
    Me.lbXx_precedentiV38.Name = "lbXx_precedentiV38"
    Me.lbXx_precedentiV38.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_precedentiV38.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV38.UseMnemonic = False
    Me.edTm_hhresovuoto40.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto40.EditValue = "0"
    Me.edTm_hhresovuoto40.Location = New System.Drawing.Point(472, 240)
    Me.edTm_hhresovuoto40.Name = "edTm_hhresovuoto40"
    Me.edTm_hhresovuoto40.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto40.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto40.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto40.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto40.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto40.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto40.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto40.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto40.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto40.Size = New System.Drawing.Size(104, 20)
    Me.lbTm_hhdesvuoto39.BackColor = System.Drawing.Color.Transparent
    Me.lbTm_hhdesvuoto39.Location = New System.Drawing.Point(108, 192)
    Me.lbTm_hhdesvuoto39.Name = "lbTm_hhdesvuoto39"
    Me.lbTm_hhdesvuoto39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Incavato
    Me.lbTm_hhdesvuoto39.Size = New System.Drawing.Size(144, 20)
    Me.lbTm_hhdesvuoto39.UseMnemonic = False
    Me.edTm_hhresovuoto39.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto39.EditValue = "0"
    Me.edTm_hhresovuoto39.Location = New System.Drawing.Point(472, 192)
    Me.edTm_hhresovuoto39.Name = "edTm_hhresovuoto39"
    Me.edTm_hhresovuoto39.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.edTm_hhresovuoto39.Properties.Appearance.Options.UseBackColor = True
    Me.edTm_hhresovuoto39.Properties.Appearance.Options.UseTextOptions = True
    Me.edTm_hhresovuoto39.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edTm_hhresovuoto39.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTm_hhresovuoto39.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTm_hhresovuoto39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTm_hhresovuoto39.Properties.MaxLength = 65536
    Me.edTm_hhresovuoto39.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTm_hhresovuoto39.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV39.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_precedentiV39.Location = New System.Drawing.Point(256, 216)
    Me.lbXx_precedentiV39.Name = "lbXx_precedentiV39"
    Me.lbXx_precedentiV39.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Scolpito
    Me.lbXx_precedentiV39.Size = New System.Drawing.Size(104, 20)
    Me.lbXx_precedentiV39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lbXx_precedentiV39.UseMnemonic = False
    Me.edTm_hhresovuoto38.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTm_hhresovuoto38.EditValue = "0"
    Me.edTm_hhresovuoto38.Location = New System.Drawing.Point(472, 144)
    Me.edTm_hhresovuoto38.Name = "edTm_hhresovuoto38"
  End Sub
End Class
