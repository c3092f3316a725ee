Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.edTm_hhresovuoto12.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto12.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto12.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto12.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto12.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV11.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV11.Name = "lbXx_consegnatiV11"
        Me.lbXx_consegnatiV11.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV11.UseMnemonic = False
        Me.edTm_hhresovuoto11.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto11.EditValue = "0"
        Me.edTm_hhresovuoto11.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto11.Name = "edTm_hhresovuoto11"
        Me.edTm_hhresovuoto11.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto11.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto11.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto11.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto11.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto11.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV12.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV12.Name = "lbXx_consegnatiV12"
        Me.lbXx_consegnatiV12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV12.UseMnemonic = False
        Me.lbXx_precedentiV15.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV15.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV15.Name = "lbXx_precedentiV15"
        Me.lbXx_precedentiV15.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV15.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV15.UseMnemonic = False
        Me.lbXx_consegnatiV13.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV13.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV13.Name = "lbXx_consegnatiV13"
        Me.lbXx_consegnatiV13.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV13.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV13.UseMnemonic = False
        Me.lbXx_precedentiV14.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV14.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV14.Name = "lbXx_precedentiV14"
        Me.lbXx_precedentiV14.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV14.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV14.UseMnemonic = False
        Me.lbXx_consegnatiV14.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV14.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV14.Name = "lbXx_consegnatiV14"
        Me.lbXx_consegnatiV14.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV14.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV14.UseMnemonic = False
        Me.lbXx_precedentiV13.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV13.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV13.Name = "lbXx_precedentiV13"
        Me.lbXx_precedentiV13.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV13.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV13.UseMnemonic = False
        Me.lbXx_consegnatiV15.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV15.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV15.Name = "lbXx_consegnatiV15"
        Me.lbXx_consegnatiV15.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV15.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV15.UseMnemonic = False
        Me.lbXx_precedentiV12.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV12.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV12.Name = "lbXx_precedentiV12"
        Me.lbXx_precedentiV12.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV12.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV12.UseMnemonic = False
        Me.lbXx_precedentiV11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV11.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV11.Name = "lbXx_precedentiV11"
        Me.lbXx_precedentiV11.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV11.UseMnemonic = False
        Me.fmVuoti4.AllowDrop = True
        Me.fmVuoti4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti4.Appearance.Options.UseBackColor = True
        Me.fmVuoti4.Controls.Add(Me.lbXx_articoli4)
        Me.fmVuoti4.Controls.Add(Me.lbXx_precedente4)
        Me.fmVuoti4.Controls.Add(Me.lbXx_consegnati4)
        Me.fmVuoti4.Controls.Add(Me.lbXx_resi4)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldo4)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhvuoto16)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoV20)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoV19)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoV18)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoV17)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoV16)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhvuoto17)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoQ20)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhvuoto18)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoQ19)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhvuoto19)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoQ18)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhvuoto20)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoQ17)
        Me.fmVuoti4.Controls.Add(Me.lbXx_saldoQ16)
        Me.fmVuoti4.Controls.Add(Me.lbXx_resiV20)
        Me.fmVuoti4.Controls.Add(Me.lbXx_resiV19)
        Me.fmVuoti4.Controls.Add(Me.lbXx_resiV18)
        Me.fmVuoti4.Controls.Add(Me.lbXx_resiV17)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhdesvuoto16)
        Me.fmVuoti4.Controls.Add(Me.lbXx_resiV16)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhdesvuoto17)
        Me.fmVuoti4.Controls.Add(Me.edTm_hhresovuoto20)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhdesvuoto18)
        Me.fmVuoti4.Controls.Add(Me.edTm_hhresovuoto19)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhdesvuoto19)
        Me.fmVuoti4.Controls.Add(Me.edTm_hhresovuoto18)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhdesvuoto20)
        Me.fmVuoti4.Controls.Add(Me.edTm_hhresovuoto17)
        Me.fmVuoti4.Controls.Add(Me.edTm_hhresovuoto16)
        Me.fmVuoti4.Controls.Add(Me.lbXx_precedentiV20)
        Me.fmVuoti4.Controls.Add(Me.lbXx_precedentiV19)
        Me.fmVuoti4.Controls.Add(Me.lbXx_precedentiV18)
        Me.fmVuoti4.Controls.Add(Me.lbXx_precedentiV17)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhprecvuoto16)
        Me.fmVuoti4.Controls.Add(Me.lbXx_precedentiV16)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhprecvuoto17)
        Me.fmVuoti4.Controls.Add(Me.lbXx_consegnatiV20)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhprecvuoto18)
        Me.fmVuoti4.Controls.Add(Me.lbXx_consegnatiV19)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhprecvuoto19)
        Me.fmVuoti4.Controls.Add(Me.lbXx_consegnatiV18)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhprecvuoto20)
        Me.fmVuoti4.Controls.Add(Me.lbXx_consegnatiV17)
        Me.fmVuoti4.Controls.Add(Me.lbXx_consegnatiV16)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhconsvuoto20)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhconsvuoto19)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhconsvuoto18)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhconsvuoto17)
        Me.fmVuoti4.Controls.Add(Me.lbTm_hhconsvuoto16)
        Me.fmVuoti4.Location = New System.Drawing.Point(700, 388)
        Me.fmVuoti4.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti4.Name = "fmVuoti4"
        Me.fmVuoti4.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti4.Text = "CASTELLETTO VUOTI 4"
        Me.fmVuoti4.Tile = True
        Me.fmVuoti4.TileIndex = 3
        Me.lbXx_articoli4.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli4.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli4.Name = "lbXx_articoli4"
        Me.lbXx_articoli4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbXx_articoli4.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli4.Text = "Articoli"
        Me.lbXx_articoli4.UseMnemonic = False
        Me.lbXx_precedente4.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente4.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente4.Name = "lbXx_precedente4"
        Me.lbXx_precedente4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbXx_precedente4.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente4.Text = "Saldo precedente"
        Me.lbXx_precedente4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente4.UseMnemonic = False
        Me.lbXx_consegnati4.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati4.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati4.Name = "lbXx_consegnati4"
        Me.lbXx_consegnati4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbXx_consegnati4.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati4.Text = "Consegnati"
        Me.lbXx_consegnati4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati4.UseMnemonic = False
        Me.lbXx_resi4.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi4.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi4.Name = "lbXx_resi4"
        Me.lbXx_resi4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbXx_resi4.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi4.Text = "Resi"
        Me.lbXx_resi4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi4.UseMnemonic = False
        Me.lbXx_saldo4.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo4.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo4.Name = "lbXx_saldo4"
        Me.lbXx_saldo4.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbXx_saldo4.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo4.Text = "Saldo attuale"
        Me.lbXx_saldo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo4.UseMnemonic = False
        Me.lbTm_hhvuoto16.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto16.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto16.Name = "lbTm_hhvuoto16"
        Me.lbTm_hhvuoto16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhvuoto16.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto16.UseMnemonic = False
        Me.lbXx_saldoV20.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV20.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV20.Name = "lbXx_saldoV20"
        Me.lbXx_saldoV20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoV20.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV20.UseMnemonic = False
        Me.lbXx_saldoV19.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV19.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV19.Name = "lbXx_saldoV19"
        Me.lbXx_saldoV19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoV19.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV19.UseMnemonic = False
        Me.lbXx_saldoV18.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV18.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV18.Name = "lbXx_saldoV18"
        Me.lbXx_saldoV18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoV18.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV18.UseMnemonic = False
        Me.lbXx_saldoV17.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV17.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV17.Name = "lbXx_saldoV17"
        Me.lbXx_saldoV17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoV17.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV17.UseMnemonic = False
        Me.lbXx_saldoV16.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV16.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV16.Name = "lbXx_saldoV16"
        Me.lbXx_saldoV16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoV16.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV16.UseMnemonic = False
        Me.lbTm_hhvuoto17.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto17.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto17.Name = "lbTm_hhvuoto17"
        Me.lbTm_hhvuoto17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhvuoto17.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto17.UseMnemonic = False
        Me.lbXx_saldoQ20.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ20.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ20.Name = "lbXx_saldoQ20"
        Me.lbXx_saldoQ20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoQ20.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ20.UseMnemonic = False
        Me.lbTm_hhvuoto18.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto18.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto18.Name = "lbTm_hhvuoto18"
        Me.lbTm_hhvuoto18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhvuoto18.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto18.UseMnemonic = False
        Me.lbXx_saldoQ19.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ19.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ19.Name = "lbXx_saldoQ19"
        Me.lbXx_saldoQ19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoQ19.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ19.UseMnemonic = False
        Me.lbTm_hhvuoto19.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto19.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto19.Name = "lbTm_hhvuoto19"
        Me.lbTm_hhvuoto19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhvuoto19.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto19.UseMnemonic = False
        Me.lbXx_saldoQ18.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ18.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ18.Name = "lbXx_saldoQ18"
        Me.lbXx_saldoQ18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoQ18.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ18.UseMnemonic = False
        Me.lbTm_hhvuoto20.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto20.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto20.Name = "lbTm_hhvuoto20"
        Me.lbTm_hhvuoto20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhvuoto20.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto20.UseMnemonic = False
        Me.lbXx_saldoQ17.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ17.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ17.Name = "lbXx_saldoQ17"
        Me.lbXx_saldoQ17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoQ17.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ17.UseMnemonic = False
        Me.lbXx_saldoQ16.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ16.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ16.Name = "lbXx_saldoQ16"
        Me.lbXx_saldoQ16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldoQ16.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ16.UseMnemonic = False
        Me.lbXx_resiV20.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV20.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV20.Name = "lbXx_resiV20"
        Me.lbXx_resiV20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_resiV20.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV20.UseMnemonic = False
        Me.lbXx_resiV19.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV19.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV19.Name = "lbXx_resiV19"
        Me.lbXx_resiV19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_resiV19.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV19.UseMnemonic = False
        Me.lbXx_resiV18.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV18.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV18.Name = "lbXx_resiV18"
        Me.lbXx_resiV18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_resiV18.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV18.UseMnemonic = False
        Me.lbXx_resiV17.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV17.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV17.Name = "lbXx_resiV17"
        Me.lbXx_resiV17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_resiV17.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV17.UseMnemonic = False
        Me.lbTm_hhdesvuoto16.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto16.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto16.Name = "lbTm_hhdesvuoto16"
        Me.lbTm_hhdesvuoto16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhdesvuoto16.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto16.UseMnemonic = False
        Me.lbXx_resiV16.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV16.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV16.Name = "lbXx_resiV16"
        Me.lbXx_resiV16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_resiV16.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV16.UseMnemonic = False
        Me.lbTm_hhdesvuoto17.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto17.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto17.Name = "lbTm_hhdesvuoto17"
        Me.lbTm_hhdesvuoto17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhdesvuoto17.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto17.UseMnemonic = False
        Me.edTm_hhresovuoto20.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto20.EditValue = "0"
        Me.edTm_hhresovuoto20.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto20.Name = "edTm_hhresovuoto20"
        Me.edTm_hhresovuoto20.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto20.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto20.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto20.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto20.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto20.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto20.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto20.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhdesvuoto18.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto18.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto18.Name = "lbTm_hhdesvuoto18"
        Me.lbTm_hhdesvuoto18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhdesvuoto18.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto18.UseMnemonic = False
        Me.edTm_hhresovuoto19.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto19.EditValue = "0"
        Me.edTm_hhresovuoto19.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto19.Name = "edTm_hhresovuoto19"
        Me.edTm_hhresovuoto19.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto19.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto19.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto19.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto19.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto19.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto19.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto19.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhdesvuoto19.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto19.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto19.Name = "lbTm_hhdesvuoto19"
        Me.lbTm_hhdesvuoto19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhdesvuoto19.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto19.UseMnemonic = False
        Me.edTm_hhresovuoto18.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto18.EditValue = "0"
        Me.edTm_hhresovuoto18.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto18.Name = "edTm_hhresovuoto18"
        Me.edTm_hhresovuoto18.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto18.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto18.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto18.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto18.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto18.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto18.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto18.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhdesvuoto20.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto20.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto20.Name = "lbTm_hhdesvuoto20"
        Me.lbTm_hhdesvuoto20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple
        Me.lbTm_hhdesvuoto20.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto20.UseMnemonic = False
        Me.edTm_hhresovuoto17.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto17.EditValue = "0"
        Me.edTm_hhresovuoto17.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto17.Name = "edTm_hhresovuoto17"
        Me.edTm_hhresovuoto17.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto17.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto17.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto17.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto17.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto17.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto17.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto17.Size = New System.Drawing.Size(104, 20)
        Me.edTm_hhresovuoto16.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto16.EditValue = "0"
        Me.edTm_hhresovuoto16.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto16.Name = "edTm_hhresovuoto16"
        Me.edTm_hhresovuoto16.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto16.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto16.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto16.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto16.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto16.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto16.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV20.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV20.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV20.Name = "lbXx_precedentiV20"
        Me.lbXx_precedentiV20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV20.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV20.UseMnemonic = False
        Me.lbXx_precedentiV19.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV19.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV19.Name = "lbXx_precedentiV19"
        Me.lbXx_precedentiV19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV19.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV19.UseMnemonic = False
        Me.lbXx_precedentiV18.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV18.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV18.Name = "lbXx_precedentiV18"
        Me.lbXx_precedentiV18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV18.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV18.UseMnemonic = False
        Me.lbXx_precedentiV17.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV17.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV17.Name = "lbXx_precedentiV17"
        Me.lbXx_precedentiV17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV17.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV17.UseMnemonic = False
        Me.lbTm_hhprecvuoto16.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto16.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto16.Name = "lbTm_hhprecvuoto16"
        Me.lbTm_hhprecvuoto16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhprecvuoto16.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto16.UseMnemonic = False
        Me.lbXx_precedentiV16.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV16.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV16.Name = "lbXx_precedentiV16"
        Me.lbXx_precedentiV16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedentiV16.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV16.UseMnemonic = False
        Me.lbTm_hhprecvuoto17.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto17.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto17.Name = "lbTm_hhprecvuoto17"
        Me.lbTm_hhprecvuoto17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhprecvuoto17.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto17.UseMnemonic = False
        Me.lbXx_consegnatiV20.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV20.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV20.Name = "lbXx_consegnatiV20"
        Me.lbXx_consegnatiV20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV20.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV20.UseMnemonic = False
        Me.lbTm_hhprecvuoto18.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto18.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto18.Name = "lbTm_hhprecvuoto18"
        Me.lbTm_hhprecvuoto18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhprecvuoto18.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto18.UseMnemonic = False
        Me.lbXx_consegnatiV19.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV19.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV19.Name = "lbXx_consegnatiV19"
        Me.lbXx_consegnatiV19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV19.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV19.UseMnemonic = False
        Me.lbTm_hhprecvuoto19.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto19.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto19.Name = "lbTm_hhprecvuoto19"
        Me.lbTm_hhprecvuoto19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhprecvuoto19.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto19.UseMnemonic = False
        Me.lbXx_consegnatiV18.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV18.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV18.Name = "lbXx_consegnatiV18"
        Me.lbXx_consegnatiV18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV18.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV18.UseMnemonic = False
        Me.lbTm_hhprecvuoto20.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto20.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto20.Name = "lbTm_hhprecvuoto20"
        Me.lbTm_hhprecvuoto20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhprecvuoto20.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto20.UseMnemonic = False
        Me.lbXx_consegnatiV17.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV17.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV17.Name = "lbXx_consegnatiV17"
        Me.lbXx_consegnatiV17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV17.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV17.UseMnemonic = False
        Me.lbXx_consegnatiV16.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV16.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV16.Name = "lbXx_consegnatiV16"
        Me.lbXx_consegnatiV16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnatiV16.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV16.UseMnemonic = False
        Me.lbTm_hhconsvuoto20.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto20.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto20.Name = "lbTm_hhconsvuoto20"
        Me.lbTm_hhconsvuoto20.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhconsvuoto20.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto20.UseMnemonic = False
        Me.lbTm_hhconsvuoto19.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto19.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto19.Name = "lbTm_hhconsvuoto19"
        Me.lbTm_hhconsvuoto19.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhconsvuoto19.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto19.UseMnemonic = False
        Me.lbTm_hhconsvuoto18.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto18.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto18.Name = "lbTm_hhconsvuoto18"
        Me.lbTm_hhconsvuoto18.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhconsvuoto18.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto18.UseMnemonic = False
        Me.lbTm_hhconsvuoto17.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto17.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto17.Name = "lbTm_hhconsvuoto17"
        Me.lbTm_hhconsvuoto17.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhconsvuoto17.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto17.UseMnemonic = False
        Me.lbTm_hhconsvuoto16.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto16.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto16.Name = "lbTm_hhconsvuoto16"
        Me.lbTm_hhconsvuoto16.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhconsvuoto16.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto16.UseMnemonic = False
        Me.fmVuoti5.AllowDrop = True
        Me.fmVuoti5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti5.Appearance.Options.UseBackColor = True
        Me.fmVuoti5.Controls.Add(Me.lbXx_articoli5)
        Me.fmVuoti5.Controls.Add(Me.lbXx_precedente5)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldo5)
        Me.fmVuoti5.Controls.Add(Me.lbXx_consegnati5)
        Me.fmVuoti5.Controls.Add(Me.lbXx_resi5)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhvuoto21)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhvuoto22)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoV25)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhvuoto23)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoV24)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhvuoto24)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoV23)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhvuoto25)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoV22)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhdesvuoto21)
    End Sub

End Class
