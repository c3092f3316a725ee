Partial Class NTSHHCVUO
    Inherits NTSUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto38.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto38.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto38.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhdesvuoto38.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto38.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto38.Name = "lbTm_hhdesvuoto38"
        Me.lbTm_hhdesvuoto38.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto38.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto38.UseMnemonic = False
        Me.edTm_hhresovuoto37.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto37.EditValue = "0"
        Me.edTm_hhresovuoto37.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto37.Name = "edTm_hhresovuoto37"
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto37.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto37.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto37.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV40.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV40.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV40.Name = "lbXx_precedentiV40"
        Me.lbXx_precedentiV40.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_precedentiV40.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV40.UseMnemonic = False
        Me.lbTm_hhdesvuoto36.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto36.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto36.Name = "lbTm_hhdesvuoto36"
        Me.lbTm_hhdesvuoto36.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto36.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto36.UseMnemonic = False
        Me.lbTm_hhdesvuoto37.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto37.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto37.Name = "lbTm_hhdesvuoto37"
        Me.lbTm_hhdesvuoto37.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto37.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto37.UseMnemonic = False
        Me.edTm_hhresovuoto36.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto36.EditValue = "0"
        Me.edTm_hhresovuoto36.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto36.Name = "edTm_hhresovuoto36"
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto36.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto36.Size = New System.Drawing.Size(104, 20)
        Me.fmVuoti9.AllowDrop = True
        Me.fmVuoti9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti9.Appearance.Options.UseBackColor = True
        Me.fmVuoti9.Controls.Add(Me.lbXx_articoli9)
        Me.fmVuoti9.Controls.Add(Me.lbXx_precedente9)
        Me.fmVuoti9.Controls.Add(Me.lbXx_consegnati9)
        Me.fmVuoti9.Controls.Add(Me.lbXx_resi9)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldo9)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhvuoto41)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhvuoto42)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoV45)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhconsvuoto41)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoV44)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhconsvuoto42)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoV43)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhprecvuoto45)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoV42)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhconsvuoto43)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoV41)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhprecvuoto44)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoQ45)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhconsvuoto44)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoQ44)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhprecvuoto43)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoQ43)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhconsvuoto45)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoQ42)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhprecvuoto42)
        Me.fmVuoti9.Controls.Add(Me.lbXx_saldoQ41)
        Me.fmVuoti9.Controls.Add(Me.lbXx_consegnatiV41)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhprecvuoto41)
        Me.fmVuoti9.Controls.Add(Me.lbXx_resiV45)
        Me.fmVuoti9.Controls.Add(Me.lbXx_consegnatiV42)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhvuoto43)
        Me.fmVuoti9.Controls.Add(Me.lbXx_consegnatiV43)
        Me.fmVuoti9.Controls.Add(Me.lbXx_resiV44)
        Me.fmVuoti9.Controls.Add(Me.lbXx_consegnatiV44)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhvuoto44)
        Me.fmVuoti9.Controls.Add(Me.lbXx_consegnatiV45)
        Me.fmVuoti9.Controls.Add(Me.lbXx_resiV43)
        Me.fmVuoti9.Controls.Add(Me.lbXx_precedentiV41)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhvuoto45)
        Me.fmVuoti9.Controls.Add(Me.lbXx_precedentiV42)
        Me.fmVuoti9.Controls.Add(Me.lbXx_resiV42)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhdesvuoto45)
        Me.fmVuoti9.Controls.Add(Me.lbXx_resiV41)
        Me.fmVuoti9.Controls.Add(Me.lbXx_precedentiV43)
        Me.fmVuoti9.Controls.Add(Me.edTm_hhresovuoto45)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhdesvuoto44)
        Me.fmVuoti9.Controls.Add(Me.edTm_hhresovuoto44)
        Me.fmVuoti9.Controls.Add(Me.lbXx_precedentiV44)
        Me.fmVuoti9.Controls.Add(Me.edTm_hhresovuoto43)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhdesvuoto43)
        Me.fmVuoti9.Controls.Add(Me.edTm_hhresovuoto42)
        Me.fmVuoti9.Controls.Add(Me.lbXx_precedentiV45)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhdesvuoto41)
        Me.fmVuoti9.Controls.Add(Me.lbTm_hhdesvuoto42)
        Me.fmVuoti9.Controls.Add(Me.edTm_hhresovuoto41)
        Me.fmVuoti9.Location = New System.Drawing.Point(4, 1780)
        Me.fmVuoti9.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti9.Name = "fmVuoti9"
        Me.fmVuoti9.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti9.Text = "CASTELLETTO VUOTI 9"
        Me.fmVuoti9.Tile = True
        Me.fmVuoti9.TileIndex = 8
        Me.lbXx_articoli9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli9.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli9.Name = "lbXx_articoli9"
        Me.lbXx_articoli9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_articoli9.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli9.Text = "Articoli"
        Me.lbXx_articoli9.UseMnemonic = False
        Me.lbXx_precedente9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente9.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente9.Name = "lbXx_precedente9"
        Me.lbXx_precedente9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_precedente9.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente9.Text = "Saldo precedente"
        Me.lbXx_precedente9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente9.UseMnemonic = False
        Me.lbXx_consegnati9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati9.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati9.Name = "lbXx_consegnati9"
        Me.lbXx_consegnati9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_consegnati9.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati9.Text = "Consegnati"
        Me.lbXx_consegnati9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati9.UseMnemonic = False
        Me.lbXx_resi9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi9.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi9.Name = "lbXx_resi9"
        Me.lbXx_resi9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_resi9.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi9.Text = "Resi"
        Me.lbXx_resi9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi9.UseMnemonic = False
        Me.lbXx_saldo9.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo9.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo9.Name = "lbXx_saldo9"
        Me.lbXx_saldo9.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbXx_saldo9.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo9.Text = "Saldo attuale"
        Me.lbXx_saldo9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo9.UseMnemonic = False
        Me.lbTm_hhvuoto41.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto41.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto41.Name = "lbTm_hhvuoto41"
        Me.lbTm_hhvuoto41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhvuoto41.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto41.UseMnemonic = False
        Me.lbTm_hhvuoto42.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto42.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto42.Name = "lbTm_hhvuoto42"
        Me.lbTm_hhvuoto42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhvuoto42.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto42.UseMnemonic = False
        Me.lbXx_saldoV45.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV45.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV45.Name = "lbXx_saldoV45"
        Me.lbXx_saldoV45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoV45.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV45.UseMnemonic = False
        Me.lbTm_hhconsvuoto41.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto41.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto41.Name = "lbTm_hhconsvuoto41"
        Me.lbTm_hhconsvuoto41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhconsvuoto41.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto41.UseMnemonic = False
        Me.lbXx_saldoV44.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV44.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV44.Name = "lbXx_saldoV44"
        Me.lbXx_saldoV44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoV44.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV44.UseMnemonic = False
        Me.lbTm_hhconsvuoto42.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto42.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto42.Name = "lbTm_hhconsvuoto42"
        Me.lbTm_hhconsvuoto42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhconsvuoto42.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto42.UseMnemonic = False
        Me.lbXx_saldoV43.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV43.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV43.Name = "lbXx_saldoV43"
        Me.lbXx_saldoV43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoV43.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV43.UseMnemonic = False
        Me.lbTm_hhprecvuoto45.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto45.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto45.Name = "lbTm_hhprecvuoto45"
        Me.lbTm_hhprecvuoto45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhprecvuoto45.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto45.UseMnemonic = False
        Me.lbXx_saldoV42.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV42.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV42.Name = "lbXx_saldoV42"
        Me.lbXx_saldoV42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoV42.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV42.UseMnemonic = False
        Me.lbTm_hhconsvuoto43.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto43.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto43.Name = "lbTm_hhconsvuoto43"
        Me.lbTm_hhconsvuoto43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhconsvuoto43.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto43.UseMnemonic = False
        Me.lbXx_saldoV41.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV41.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV41.Name = "lbXx_saldoV41"
        Me.lbXx_saldoV41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoV41.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV41.UseMnemonic = False
        Me.lbTm_hhprecvuoto44.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto44.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto44.Name = "lbTm_hhprecvuoto44"
        Me.lbTm_hhprecvuoto44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhprecvuoto44.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto44.UseMnemonic = False
        Me.lbXx_saldoQ45.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ45.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ45.Name = "lbXx_saldoQ45"
        Me.lbXx_saldoQ45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoQ45.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ45.UseMnemonic = False
        Me.lbTm_hhconsvuoto44.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto44.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto44.Name = "lbTm_hhconsvuoto44"
        Me.lbTm_hhconsvuoto44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhconsvuoto44.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto44.UseMnemonic = False
        Me.lbXx_saldoQ44.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ44.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ44.Name = "lbXx_saldoQ44"
        Me.lbXx_saldoQ44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoQ44.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ44.UseMnemonic = False
        Me.lbTm_hhprecvuoto43.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto43.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto43.Name = "lbTm_hhprecvuoto43"
        Me.lbTm_hhprecvuoto43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhprecvuoto43.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto43.UseMnemonic = False
        Me.lbXx_saldoQ43.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ43.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ43.Name = "lbXx_saldoQ43"
        Me.lbXx_saldoQ43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoQ43.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ43.UseMnemonic = False
        Me.lbTm_hhconsvuoto45.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto45.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto45.Name = "lbTm_hhconsvuoto45"
        Me.lbTm_hhconsvuoto45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhconsvuoto45.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto45.UseMnemonic = False
        Me.lbXx_saldoQ42.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ42.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ42.Name = "lbXx_saldoQ42"
        Me.lbXx_saldoQ42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoQ42.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ42.UseMnemonic = False
        Me.lbTm_hhprecvuoto42.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto42.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto42.Name = "lbTm_hhprecvuoto42"
        Me.lbTm_hhprecvuoto42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhprecvuoto42.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto42.UseMnemonic = False
        Me.lbXx_saldoQ41.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ41.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ41.Name = "lbXx_saldoQ41"
        Me.lbXx_saldoQ41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_saldoQ41.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ41.UseMnemonic = False
        Me.lbXx_consegnatiV41.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV41.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV41.Name = "lbXx_consegnatiV41"
        Me.lbXx_consegnatiV41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_consegnatiV41.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV41.UseMnemonic = False
        Me.lbTm_hhprecvuoto41.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto41.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto41.Name = "lbTm_hhprecvuoto41"
        Me.lbTm_hhprecvuoto41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbTm_hhprecvuoto41.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto41.UseMnemonic = False
        Me.lbXx_resiV45.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV45.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV45.Name = "lbXx_resiV45"
        Me.lbXx_resiV45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_resiV45.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV45.UseMnemonic = False
        Me.lbXx_consegnatiV42.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV42.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV42.Name = "lbXx_consegnatiV42"
        Me.lbXx_consegnatiV42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_consegnatiV42.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV42.UseMnemonic = False
        Me.lbTm_hhvuoto43.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto43.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto43.Name = "lbTm_hhvuoto43"
        Me.lbTm_hhvuoto43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhvuoto43.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto43.UseMnemonic = False
        Me.lbXx_consegnatiV43.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV43.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV43.Name = "lbXx_consegnatiV43"
        Me.lbXx_consegnatiV43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_consegnatiV43.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV43.UseMnemonic = False
        Me.lbXx_resiV44.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV44.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV44.Name = "lbXx_resiV44"
        Me.lbXx_resiV44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_resiV44.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV44.UseMnemonic = False
        Me.lbXx_consegnatiV44.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV44.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV44.Name = "lbXx_consegnatiV44"
        Me.lbXx_consegnatiV44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_consegnatiV44.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV44.UseMnemonic = False
        Me.lbTm_hhvuoto44.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto44.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto44.Name = "lbTm_hhvuoto44"
        Me.lbTm_hhvuoto44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhvuoto44.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto44.UseMnemonic = False
        Me.lbXx_consegnatiV45.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV45.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV45.Name = "lbXx_consegnatiV45"
        Me.lbXx_consegnatiV45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_consegnatiV45.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV45.UseMnemonic = False
        Me.lbXx_resiV43.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV43.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV43.Name = "lbXx_resiV43"
        Me.lbXx_resiV43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_resiV43.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV43.UseMnemonic = False
        Me.lbXx_precedentiV41.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV41.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV41.Name = "lbXx_precedentiV41"
        Me.lbXx_precedentiV41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_precedentiV41.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV41.UseMnemonic = False
        Me.lbTm_hhvuoto45.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto45.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto45.Name = "lbTm_hhvuoto45"
        Me.lbTm_hhvuoto45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhvuoto45.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto45.UseMnemonic = False
        Me.lbXx_precedentiV42.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV42.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV42.Name = "lbXx_precedentiV42"
        Me.lbXx_precedentiV42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_precedentiV42.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV42.UseMnemonic = False
        Me.lbXx_resiV42.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV42.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV42.Name = "lbXx_resiV42"
        Me.lbXx_resiV42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_resiV42.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV42.UseMnemonic = False
        Me.lbTm_hhdesvuoto45.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto45.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto45.Name = "lbTm_hhdesvuoto45"
        Me.lbTm_hhdesvuoto45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto45.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto45.UseMnemonic = False
        Me.lbXx_resiV41.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV41.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV41.Name = "lbXx_resiV41"
        Me.lbXx_resiV41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_resiV41.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV41.UseMnemonic = False
        Me.lbXx_precedentiV43.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV43.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV43.Name = "lbXx_precedentiV43"
        Me.lbXx_precedentiV43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_precedentiV43.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV43.UseMnemonic = False
        Me.edTm_hhresovuoto45.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto45.EditValue = "0"
        Me.edTm_hhresovuoto45.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto45.Name = "edTm_hhresovuoto45"
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto45.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto45.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto45.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhdesvuoto44.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto44.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto44.Name = "lbTm_hhdesvuoto44"
        Me.lbTm_hhdesvuoto44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto44.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto44.UseMnemonic = False
        Me.edTm_hhresovuoto44.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto44.EditValue = "0"
        Me.edTm_hhresovuoto44.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto44.Name = "edTm_hhresovuoto44"
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto44.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto44.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto44.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV44.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV44.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV44.Name = "lbXx_precedentiV44"
        Me.lbXx_precedentiV44.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_precedentiV44.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV44.UseMnemonic = False
        Me.edTm_hhresovuoto43.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto43.EditValue = "0"
        Me.edTm_hhresovuoto43.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto43.Name = "edTm_hhresovuoto43"
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto43.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto43.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto43.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhdesvuoto43.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto43.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto43.Name = "lbTm_hhdesvuoto43"
        Me.lbTm_hhdesvuoto43.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto43.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto43.UseMnemonic = False
        Me.edTm_hhresovuoto42.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto42.EditValue = "0"
        Me.edTm_hhresovuoto42.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto42.Name = "edTm_hhresovuoto42"
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto42.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto42.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto42.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV45.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV45.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV45.Name = "lbXx_precedentiV45"
        Me.lbXx_precedentiV45.NTSBordeStyle = NTSLabel.NTSBorderStyle.Raised
        Me.lbXx_precedentiV45.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV45.UseMnemonic = False
        Me.lbTm_hhdesvuoto41.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto41.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto41.Name = "lbTm_hhdesvuoto41"
        Me.lbTm_hhdesvuoto41.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto41.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto41.UseMnemonic = False
        Me.lbTm_hhdesvuoto42.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto42.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto42.Name = "lbTm_hhdesvuoto42"
        Me.lbTm_hhdesvuoto42.NTSBordeStyle = NTSLabel.NTSBorderStyle.Simple3D
        Me.lbTm_hhdesvuoto42.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto42.UseMnemonic = False
        Me.edTm_hhresovuoto41.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto41.EditValue = "0"
        Me.edTm_hhresovuoto41.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto41.Name = "edTm_hhresovuoto41"
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseBackColor = True
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.Options.UseTextOptions = True
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto41.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        CType(Me.edTm_hhresovuoto41.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 65536
        Me.edTm_hhresovuoto41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto41.Size = New System.Drawing.Size(104, 20)
        Me.fmVuoti10.AllowDrop = True
        Me.fmVuoti10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti10.Appearance.Options.UseBackColor = True
        Me.fmVuoti10.Controls.Add(Me.lbXx_articoli10)
        Me.fmVuoti10.Controls.Add(Me.lbXx_precedente10)
        Me.fmVuoti10.Controls.Add(Me.lbXx_consegnati10)
        Me.fmVuoti10.Controls.Add(Me.lbXx_resi10)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldo10)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhvuoto46)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhvuoto47)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoV50)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhconsvuoto46)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoV49)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhconsvuoto47)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoV48)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhprecvuoto50)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoV47)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhconsvuoto48)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoV46)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhprecvuoto49)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoQ50)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhconsvuoto49)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoQ49)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhprecvuoto48)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoQ48)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhconsvuoto50)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoQ47)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhprecvuoto47)
        Me.fmVuoti10.Controls.Add(Me.lbXx_saldoQ46)
        Me.fmVuoti10.Controls.Add(Me.lbXx_consegnatiV46)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhprecvuoto46)
    End Sub

End Class
