Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        '
        'lbXx_consegnatiV60
        '
        Me.lbXx_consegnatiV60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV60.UseMnemonic = False
        '
        'lbXx_resiV58
        '
        Me.lbXx_resiV58.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV58.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV58.Name = "lbXx_resiV58"
        Me.lbXx_resiV58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_resiV58.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV58.UseMnemonic = False
        '
        'lbXx_precedentiV56
        '
        Me.lbXx_precedentiV56.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV56.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV56.Name = "lbXx_precedentiV56"
        Me.lbXx_precedentiV56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_precedentiV56.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV56.UseMnemonic = False
        '
        'lbTm_hhvuoto60
        '
        Me.lbTm_hhvuoto60.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto60.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto60.Name = "lbTm_hhvuoto60"
        Me.lbTm_hhvuoto60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetThin
        Me.lbTm_hhvuoto60.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto60.UseMnemonic = False
        '
        'lbXx_precedentiV57
        '
        Me.lbXx_precedentiV57.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV57.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV57.Name = "lbXx_precedentiV57"
        Me.lbXx_precedentiV57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_precedentiV57.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV57.UseMnemonic = False
        '
        'lbXx_resiV57
        '
        Me.lbXx_resiV57.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV57.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV57.Name = "lbXx_resiV57"
        Me.lbXx_resiV57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_resiV57.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV57.UseMnemonic = False
        '
        'lbTm_hhdesvuoto60
        '
        Me.lbTm_hhdesvuoto60.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto60.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto60.Name = "lbTm_hhdesvuoto60"
        Me.lbTm_hhdesvuoto60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetThin
        Me.lbTm_hhdesvuoto60.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto60.UseMnemonic = False
        '
        'lbXx_resiV56
        '
        Me.lbXx_resiV56.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV56.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV56.Name = "lbXx_resiV56"
        Me.lbXx_resiV56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_resiV56.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV56.UseMnemonic = False
        '
        'lbXx_precedentiV58
        '
        Me.lbXx_precedentiV58.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV58.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV58.Name = "lbXx_precedentiV58"
        Me.lbXx_precedentiV58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_precedentiV58.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV58.UseMnemonic = False
        '
        'edTm_hhresovuoto60
        '
        Me.edTm_hhresovuoto60.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto60.EditValue = "0"
        Me.edTm_hhresovuoto60.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto60.Name = "edTm_hhresovuoto60"
        Me.edTm_hhresovuoto60.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto60.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto60.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto60.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto60.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto60.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto60.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto60.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto60.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto59
        '
        Me.lbTm_hhdesvuoto59.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto59.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto59.Name = "lbTm_hhdesvuoto59"
        Me.lbTm_hhdesvuoto59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetThin
        Me.lbTm_hhdesvuoto59.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto59.UseMnemonic = False
        '
        'edTm_hhresovuoto59
        '
        Me.edTm_hhresovuoto59.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto59.EditValue = "0"
        Me.edTm_hhresovuoto59.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto59.Name = "edTm_hhresovuoto59"
        Me.edTm_hhresovuoto59.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto59.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto59.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto59.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto59.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto59.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto59.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto59.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto59.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_precedentiV59
        '
        Me.lbXx_precedentiV59.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV59.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV59.Name = "lbXx_precedentiV59"
        Me.lbXx_precedentiV59.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_precedentiV59.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV59.UseMnemonic = False
        '
        'edTm_hhresovuoto58
        '
        Me.edTm_hhresovuoto58.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto58.EditValue = "0"
        Me.edTm_hhresovuoto58.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto58.Name = "edTm_hhresovuoto58"
        Me.edTm_hhresovuoto58.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto58.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto58.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto58.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto58.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto58.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto58.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto58.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto58.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto58
        '
        Me.lbTm_hhdesvuoto58.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto58.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto58.Name = "lbTm_hhdesvuoto58"
        Me.lbTm_hhdesvuoto58.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetThin
        Me.lbTm_hhdesvuoto58.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto58.UseMnemonic = False
        '
        'edTm_hhresovuoto57
        '
        Me.edTm_hhresovuoto57.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto57.EditValue = "0"
        Me.edTm_hhresovuoto57.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto57.Name = "edTm_hhresovuoto57"
        Me.edTm_hhresovuoto57.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto57.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto57.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto57.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto57.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto57.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto57.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto57.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto57.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_precedentiV60
        '
        Me.lbXx_precedentiV60.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV60.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV60.Name = "lbXx_precedentiV60"
        Me.lbXx_precedentiV60.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.[Single]
        Me.lbXx_precedentiV60.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV60.UseMnemonic = False
        '
        'lbTm_hhdesvuoto56
        '
        Me.lbTm_hhdesvuoto56.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto56.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto56.Name = "lbTm_hhdesvuoto56"
        Me.lbTm_hhdesvuoto56.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetThin
        Me.lbTm_hhdesvuoto56.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto56.UseMnemonic = False
        '
        'lbTm_hhdesvuoto57
        '
        Me.lbTm_hhdesvuoto57.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto57.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto57.Name = "lbTm_hhdesvuoto57"
        Me.lbTm_hhdesvuoto57.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.InsetThin
        Me.lbTm_hhdesvuoto57.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto57.UseMnemonic = False
        '
        'edTm_hhresovuoto56
        '
        Me.edTm_hhresovuoto56.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto56.EditValue = "0"
        Me.edTm_hhresovuoto56.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto56.Name = "edTm_hhresovuoto56"
        Me.edTm_hhresovuoto56.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto56.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto56.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto56.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto56.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto56.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto56.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto56.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto56.Size = New System.Drawing.Size(104, 20)
        '
        'NTSHHCVUO
        '
        Me.Controls.Add(Me.PN15GVUO)
        Me.Name = "NTSHHCVUO"
        Me.Size = New System.Drawing.Size(1804, 860)
        CType(Me.PN15GVUO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN15GVUO.ResumeLayout(False)
        Me.FL15GVUO.ResumeLayout(False)
        CType(Me.fmVuoti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti2.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti3.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti4.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti5.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti6.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti7.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti8.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti9.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti10.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto49.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti11.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto54.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto52.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmVuoti12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmVuoti12.ResumeLayout(False)
        CType(Me.edTm_hhresovuoto60.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto59.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto58.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto57.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTm_hhresovuoto56.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
