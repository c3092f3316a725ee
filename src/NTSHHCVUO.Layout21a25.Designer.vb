Partial Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoV21)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhdesvuoto22)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoQ25)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhdesvuoto23)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoQ24)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhdesvuoto24)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoQ23)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhdesvuoto25)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoQ22)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhprecvuoto21)
        Me.fmVuoti5.Controls.Add(Me.lbXx_saldoQ21)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhprecvuoto22)
        Me.fmVuoti5.Controls.Add(Me.lbXx_resiV25)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhprecvuoto23)
        Me.fmVuoti5.Controls.Add(Me.lbXx_resiV24)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhprecvuoto24)
        Me.fmVuoti5.Controls.Add(Me.lbXx_resiV23)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhprecvuoto25)
        Me.fmVuoti5.Controls.Add(Me.lbXx_resiV22)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhconsvuoto21)
        Me.fmVuoti5.Controls.Add(Me.lbXx_resiV21)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhconsvuoto22)
        Me.fmVuoti5.Controls.Add(Me.edTm_hhresovuoto25)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhconsvuoto23)
        Me.fmVuoti5.Controls.Add(Me.edTm_hhresovuoto24)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhconsvuoto24)
        Me.fmVuoti5.Controls.Add(Me.edTm_hhresovuoto23)
        Me.fmVuoti5.Controls.Add(Me.lbTm_hhconsvuoto25)
        Me.fmVuoti5.Controls.Add(Me.edTm_hhresovuoto22)
        Me.fmVuoti5.Controls.Add(Me.lbXx_consegnatiV21)
        Me.fmVuoti5.Controls.Add(Me.edTm_hhresovuoto21)
        Me.fmVuoti5.Controls.Add(Me.lbXx_consegnatiV22)
        Me.fmVuoti5.Controls.Add(Me.lbXx_precedentiV25)
        Me.fmVuoti5.Controls.Add(Me.lbXx_consegnatiV23)
        Me.fmVuoti5.Controls.Add(Me.lbXx_precedentiV24)
        Me.fmVuoti5.Controls.Add(Me.lbXx_consegnatiV24)
        Me.fmVuoti5.Controls.Add(Me.lbXx_precedentiV23)
        Me.fmVuoti5.Controls.Add(Me.lbXx_consegnatiV25)
        Me.fmVuoti5.Controls.Add(Me.lbXx_precedentiV22)
        Me.fmVuoti5.Controls.Add(Me.lbXx_precedentiV21)
        Me.fmVuoti5.Location = New System.Drawing.Point(4, 852)
        Me.fmVuoti5.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti5.Name = "fmVuoti5"
        Me.fmVuoti5.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti5.Text = "CASTELLETTO VUOTI 5"
        Me.fmVuoti5.Tile = True
        Me.fmVuoti5.TileIndex = 4
        '
        'lbXx_articoli5
        '
        Me.lbXx_articoli5.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli5.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli5.Name = "lbXx_articoli5"
        Me.lbXx_articoli5.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_articoli5.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli5.Text = "Articoli"
        Me.lbXx_articoli5.UseMnemonic = False
        '
        'lbXx_precedente5
        '
        Me.lbXx_precedente5.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente5.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente5.Name = "lbXx_precedente5"
        Me.lbXx_precedente5.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_precedente5.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente5.Text = "Saldo precedente"
        Me.lbXx_precedente5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente5.UseMnemonic = False
        '
        'lbXx_saldo5
        '
        Me.lbXx_saldo5.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo5.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo5.Name = "lbXx_saldo5"
        Me.lbXx_saldo5.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_saldo5.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo5.Text = "Saldo attuale"
        Me.lbXx_saldo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo5.UseMnemonic = False
        '
        'lbXx_consegnati5
        '
        Me.lbXx_consegnati5.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati5.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati5.Name = "lbXx_consegnati5"
        Me.lbXx_consegnati5.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_consegnati5.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati5.Text = "Consegnati"
        Me.lbXx_consegnati5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati5.UseMnemonic = False
        '
        'lbXx_resi5
        '
        Me.lbXx_resi5.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi5.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi5.Name = "lbXx_resi5"
        Me.lbXx_resi5.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_resi5.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi5.Text = "Resi"
        Me.lbXx_resi5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi5.UseMnemonic = False
        '
        'lbTm_hhvuoto21
        '
        Me.lbTm_hhvuoto21.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto21.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto21.Name = "lbTm_hhvuoto21"
        Me.lbTm_hhvuoto21.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhvuoto21.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto21.UseMnemonic = False
        '
        'lbTm_hhvuoto22
        '
        Me.lbTm_hhvuoto22.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto22.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto22.Name = "lbTm_hhvuoto22"
        Me.lbTm_hhvuoto22.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhvuoto22.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto22.UseMnemonic = False
        '
        'lbXx_saldoV25
        '
        Me.lbXx_saldoV25.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV25.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV25.Name = "lbXx_saldoV25"
        Me.lbXx_saldoV25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV25.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV25.UseMnemonic = False
        '
        'lbTm_hhvuoto23
        '
        Me.lbTm_hhvuoto23.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto23.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto23.Name = "lbTm_hhvuoto23"
        Me.lbTm_hhvuoto23.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhvuoto23.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto23.UseMnemonic = False
        '
        'lbXx_saldoV24
        '
        Me.lbXx_saldoV24.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV24.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV24.Name = "lbXx_saldoV24"
        Me.lbXx_saldoV24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV24.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV24.UseMnemonic = False
        '
        'lbTm_hhvuoto24
        '
        Me.lbTm_hhvuoto24.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto24.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto24.Name = "lbTm_hhvuoto24"
        Me.lbTm_hhvuoto24.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhvuoto24.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto24.UseMnemonic = False
        '
        'lbXx_saldoV23
        '
        Me.lbXx_saldoV23.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV23.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV23.Name = "lbXx_saldoV23"
        Me.lbXx_saldoV23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV23.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV23.UseMnemonic = False
        '
        'lbTm_hhvuoto25
        '
        Me.lbTm_hhvuoto25.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto25.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto25.Name = "lbTm_hhvuoto25"
        Me.lbTm_hhvuoto25.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhvuoto25.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto25.UseMnemonic = False
        '
        'lbXx_saldoV22
        '
        Me.lbXx_saldoV22.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV22.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV22.Name = "lbXx_saldoV22"
        Me.lbXx_saldoV22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV22.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV22.UseMnemonic = False
        '
        'lbTm_hhdesvuoto21
        '
        Me.lbTm_hhdesvuoto21.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto21.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto21.Name = "lbTm_hhdesvuoto21"
        Me.lbTm_hhdesvuoto21.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhdesvuoto21.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto21.UseMnemonic = False
        '
        'lbXx_saldoV21
        '
        Me.lbXx_saldoV21.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV21.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV21.Name = "lbXx_saldoV21"
        Me.lbXx_saldoV21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV21.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV21.UseMnemonic = False
        '
        'lbTm_hhdesvuoto22
        '
        Me.lbTm_hhdesvuoto22.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto22.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto22.Name = "lbTm_hhdesvuoto22"
        Me.lbTm_hhdesvuoto22.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhdesvuoto22.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto22.UseMnemonic = False
        '
        'lbXx_saldoQ25
        '
        Me.lbXx_saldoQ25.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ25.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ25.Name = "lbXx_saldoQ25"
        Me.lbXx_saldoQ25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoQ25.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ25.UseMnemonic = False
        '
        'lbTm_hhdesvuoto23
        '
        Me.lbTm_hhdesvuoto23.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto23.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto23.Name = "lbTm_hhdesvuoto23"
        Me.lbTm_hhdesvuoto23.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhdesvuoto23.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto23.UseMnemonic = False
        '
        'lbXx_saldoQ24
        '
        Me.lbXx_saldoQ24.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ24.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ24.Name = "lbXx_saldoQ24"
        Me.lbXx_saldoQ24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoQ24.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ24.UseMnemonic = False
        '
        'lbTm_hhdesvuoto24
        '
        Me.lbTm_hhdesvuoto24.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto24.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto24.Name = "lbTm_hhdesvuoto24"
        Me.lbTm_hhdesvuoto24.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhdesvuoto24.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto24.UseMnemonic = False
        '
        'lbXx_saldoQ23
        '
        Me.lbXx_saldoQ23.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ23.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ23.Name = "lbXx_saldoQ23"
        Me.lbXx_saldoQ23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoQ23.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ23.UseMnemonic = False
        '
        'lbTm_hhdesvuoto25
        '
        Me.lbTm_hhdesvuoto25.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto25.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto25.Name = "lbTm_hhdesvuoto25"
        Me.lbTm_hhdesvuoto25.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhdesvuoto25.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto25.UseMnemonic = False
        '
        'lbXx_saldoQ22
        '
        Me.lbXx_saldoQ22.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ22.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ22.Name = "lbXx_saldoQ22"
        Me.lbXx_saldoQ22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoQ22.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ22.UseMnemonic = False
        '
        'lbTm_hhprecvuoto21
        '
        Me.lbTm_hhprecvuoto21.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto21.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto21.Name = "lbTm_hhprecvuoto21"
        Me.lbTm_hhprecvuoto21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhprecvuoto21.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto21.UseMnemonic = False
        '
        'lbXx_saldoQ21
        '
        Me.lbXx_saldoQ21.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ21.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ21.Name = "lbXx_saldoQ21"
        Me.lbXx_saldoQ21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoQ21.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ21.UseMnemonic = False
        '
        'lbTm_hhprecvuoto22
        '
        Me.lbTm_hhprecvuoto22.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto22.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto22.Name = "lbTm_hhprecvuoto22"
        Me.lbTm_hhprecvuoto22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhprecvuoto22.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto22.UseMnemonic = False
        '
        'lbXx_resiV25
        '
        Me.lbXx_resiV25.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV25.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV25.Name = "lbXx_resiV25"
        Me.lbXx_resiV25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_resiV25.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV25.UseMnemonic = False
        '
        'lbTm_hhprecvuoto23
        '
        Me.lbTm_hhprecvuoto23.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto23.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto23.Name = "lbTm_hhprecvuoto23"
        Me.lbTm_hhprecvuoto23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhprecvuoto23.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto23.UseMnemonic = False
        '
        'lbXx_resiV24
        '
        Me.lbXx_resiV24.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV24.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV24.Name = "lbXx_resiV24"
        Me.lbXx_resiV24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_resiV24.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV24.UseMnemonic = False
        '
        'lbTm_hhprecvuoto24
        '
        Me.lbTm_hhprecvuoto24.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto24.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto24.Name = "lbTm_hhprecvuoto24"
        Me.lbTm_hhprecvuoto24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhprecvuoto24.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto24.UseMnemonic = False
        '
        'lbXx_resiV23
        '
        Me.lbXx_resiV23.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV23.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV23.Name = "lbXx_resiV23"
        Me.lbXx_resiV23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_resiV23.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV23.UseMnemonic = False
        '
        'lbTm_hhprecvuoto25
        '
        Me.lbTm_hhprecvuoto25.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto25.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto25.Name = "lbTm_hhprecvuoto25"
        Me.lbTm_hhprecvuoto25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhprecvuoto25.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto25.UseMnemonic = False
        '
        'lbXx_resiV22
        '
        Me.lbXx_resiV22.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV22.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV22.Name = "lbXx_resiV22"
        Me.lbXx_resiV22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_resiV22.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV22.UseMnemonic = False
        '
        'lbTm_hhconsvuoto21
        '
        Me.lbTm_hhconsvuoto21.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto21.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto21.Name = "lbTm_hhconsvuoto21"
        Me.lbTm_hhconsvuoto21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhconsvuoto21.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto21.UseMnemonic = False
        '
        'lbXx_resiV21
        '
        Me.lbXx_resiV21.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV21.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV21.Name = "lbXx_resiV21"
        Me.lbXx_resiV21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_resiV21.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV21.UseMnemonic = False
        '
        'lbTm_hhconsvuoto22
        '
        Me.lbTm_hhconsvuoto22.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto22.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto22.Name = "lbTm_hhconsvuoto22"
        Me.lbTm_hhconsvuoto22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhconsvuoto22.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto22.UseMnemonic = False
        '
        'edTm_hhresovuoto25
        '
        Me.edTm_hhresovuoto25.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto25.EditValue = "0"
        Me.edTm_hhresovuoto25.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto25.Name = "edTm_hhresovuoto25"
        Me.edTm_hhresovuoto25.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto25.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto25.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto25.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto25.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto25.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto25.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto25.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhconsvuoto23
        '
        Me.lbTm_hhconsvuoto23.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto23.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto23.Name = "lbTm_hhconsvuoto23"
        Me.lbTm_hhconsvuoto23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhconsvuoto23.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto23.UseMnemonic = False
        '
        'edTm_hhresovuoto24
        '
        Me.edTm_hhresovuoto24.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto24.EditValue = "0"
        Me.edTm_hhresovuoto24.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto24.Name = "edTm_hhresovuoto24"
        Me.edTm_hhresovuoto24.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto24.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto24.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto24.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto24.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto24.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto24.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto24.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhconsvuoto24
        '
        Me.lbTm_hhconsvuoto24.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto24.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto24.Name = "lbTm_hhconsvuoto24"
        Me.lbTm_hhconsvuoto24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhconsvuoto24.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto24.UseMnemonic = False
        '
        'edTm_hhresovuoto23
        '
        Me.edTm_hhresovuoto23.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto23.EditValue = "0"
        Me.edTm_hhresovuoto23.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto23.Name = "edTm_hhresovuoto23"
        Me.edTm_hhresovuoto23.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto23.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto23.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto23.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto23.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto23.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto23.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto23.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhconsvuoto25
        '
        Me.lbTm_hhconsvuoto25.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto25.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto25.Name = "lbTm_hhconsvuoto25"
        Me.lbTm_hhconsvuoto25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbTm_hhconsvuoto25.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto25.UseMnemonic = False
        '
        'edTm_hhresovuoto22
        '
        Me.edTm_hhresovuoto22.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto22.EditValue = "0"
        Me.edTm_hhresovuoto22.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto22.Name = "edTm_hhresovuoto22"
        Me.edTm_hhresovuoto22.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto22.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto22.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto22.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto22.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto22.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto22.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto22.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_consegnatiV21
        '
        Me.lbXx_consegnatiV21.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV21.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV21.Name = "lbXx_consegnatiV21"
        Me.lbXx_consegnatiV21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_consegnatiV21.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV21.UseMnemonic = False
        '
        'edTm_hhresovuoto21
        '
        Me.edTm_hhresovuoto21.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto21.EditValue = "0"
        Me.edTm_hhresovuoto21.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto21.Name = "edTm_hhresovuoto21"
        Me.edTm_hhresovuoto21.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto21.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto21.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto21.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto21.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto21.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto21.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_consegnatiV22
        '
        Me.lbXx_consegnatiV22.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV22.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV22.Name = "lbXx_consegnatiV22"
        Me.lbXx_consegnatiV22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_consegnatiV22.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV22.UseMnemonic = False
        '
        'lbXx_precedentiV25
        '
        Me.lbXx_precedentiV25.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV25.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV25.Name = "lbXx_precedentiV25"
        Me.lbXx_precedentiV25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_precedentiV25.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV25.UseMnemonic = False
        '
        'lbXx_consegnatiV23
        '
        Me.lbXx_consegnatiV23.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV23.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV23.Name = "lbXx_consegnatiV23"
        Me.lbXx_consegnatiV23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_consegnatiV23.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV23.UseMnemonic = False
        '
        'lbXx_precedentiV24
        '
        Me.lbXx_precedentiV24.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV24.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV24.Name = "lbXx_precedentiV24"
        Me.lbXx_precedentiV24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_precedentiV24.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV24.UseMnemonic = False
        '
        'lbXx_consegnatiV24
        '
        Me.lbXx_consegnatiV24.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV24.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV24.Name = "lbXx_consegnatiV24"
        Me.lbXx_consegnatiV24.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_consegnatiV24.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV24.UseMnemonic = False
        '
        'lbXx_precedentiV23
        '
        Me.lbXx_precedentiV23.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV23.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV23.Name = "lbXx_precedentiV23"
        Me.lbXx_precedentiV23.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_precedentiV23.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV23.UseMnemonic = False
        '
        'lbXx_consegnatiV25
        '
        Me.lbXx_consegnatiV25.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV25.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV25.Name = "lbXx_consegnatiV25"
        Me.lbXx_consegnatiV25.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_consegnatiV25.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV25.UseMnemonic = False
        '
        'lbXx_precedentiV22
        '
        Me.lbXx_precedentiV22.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV22.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV22.Name = "lbXx_precedentiV22"
        Me.lbXx_precedentiV22.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_precedentiV22.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV22.UseMnemonic = False
        '
        'lbXx_precedentiV21
        '
        Me.lbXx_precedentiV21.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV21.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV21.Name = "lbXx_precedentiV21"
        Me.lbXx_precedentiV21.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_precedentiV21.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV21.UseMnemonic = False
        '
        'fmVuoti6
        '
        Me.fmVuoti6.AllowDrop = True
        Me.fmVuoti6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti6.Appearance.Options.UseBackColor = True
        Me.fmVuoti6.Controls.Add(Me.lbXx_articoli6)
        Me.fmVuoti6.Controls.Add(Me.lbXx_precedente6)
        Me.fmVuoti6.Controls.Add(Me.lbXx_consegnati6)
        Me.fmVuoti6.Controls.Add(Me.lbXx_resi6)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldo6)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhvuoto26)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoV30)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoV29)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoV28)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoV27)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoV26)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhvuoto27)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoQ30)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhvuoto28)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoQ29)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhvuoto29)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoQ28)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhvuoto30)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoQ27)
        Me.fmVuoti6.Controls.Add(Me.lbXx_saldoQ26)
        Me.fmVuoti6.Controls.Add(Me.lbXx_resiV30)
        Me.fmVuoti6.Controls.Add(Me.lbXx_resiV29)
        Me.fmVuoti6.Controls.Add(Me.lbXx_resiV28)
        Me.fmVuoti6.Controls.Add(Me.lbXx_resiV27)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhdesvuoto26)
        Me.fmVuoti6.Controls.Add(Me.lbXx_resiV26)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhdesvuoto27)
        Me.fmVuoti6.Controls.Add(Me.edTm_hhresovuoto30)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhdesvuoto28)
        Me.fmVuoti6.Controls.Add(Me.edTm_hhresovuoto29)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhdesvuoto29)
        Me.fmVuoti6.Controls.Add(Me.edTm_hhresovuoto28)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhdesvuoto30)
        Me.fmVuoti6.Controls.Add(Me.edTm_hhresovuoto27)
        Me.fmVuoti6.Controls.Add(Me.edTm_hhresovuoto26)
        Me.fmVuoti6.Controls.Add(Me.lbXx_precedentiV30)
        Me.fmVuoti6.Controls.Add(Me.lbXx_precedentiV29)
        Me.fmVuoti6.Controls.Add(Me.lbXx_precedentiV28)
        Me.fmVuoti6.Controls.Add(Me.lbXx_precedentiV27)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhprecvuoto26)
        Me.fmVuoti6.Controls.Add(Me.lbXx_precedentiV26)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhprecvuoto27)
        Me.fmVuoti6.Controls.Add(Me.lbXx_consegnatiV30)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhprecvuoto28)
        Me.fmVuoti6.Controls.Add(Me.lbXx_consegnatiV29)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhprecvuoto29)
        Me.fmVuoti6.Controls.Add(Me.lbXx_consegnatiV28)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhprecvuoto30)
        Me.fmVuoti6.Controls.Add(Me.lbXx_consegnatiV27)
        Me.fmVuoti6.Controls.Add(Me.lbXx_consegnatiV26)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhconsvuoto30)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhconsvuoto29)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhconsvuoto28)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhconsvuoto27)
        Me.fmVuoti6.Controls.Add(Me.lbTm_hhconsvuoto26)
        Me.fmVuoti6.Location = New System.Drawing.Point(700, 852)
        Me.fmVuoti6.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti6.Name = "fmVuoti6"
        Me.fmVuoti6.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti6.Text = "CASTELLETTO VUOTI 6"
        Me.fmVuoti6.Tile = True
        Me.fmVuoti6.TileIndex = 5
        '
        'lbXx_articoli6
        '
        Me.lbXx_articoli6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli6.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli6.Name = "lbXx_articoli6"
        Me.lbXx_articoli6.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_articoli6.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli6.Text = "Articoli"
        Me.lbXx_articoli6.UseMnemonic = False
        '
        'lbXx_precedente6
        '
        Me.lbXx_precedente6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente6.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente6.Name = "lbXx_precedente6"
        Me.lbXx_precedente6.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_precedente6.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente6.Text = "Saldo precedente"
        Me.lbXx_precedente6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente6.UseMnemonic = False
        '
        'lbXx_consegnati6
        '
        Me.lbXx_consegnati6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati6.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati6.Name = "lbXx_consegnati6"
        Me.lbXx_consegnati6.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_consegnati6.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati6.Text = "Consegnati"
        Me.lbXx_consegnati6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati6.UseMnemonic = False
        '
        'lbXx_resi6
        '
        Me.lbXx_resi6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi6.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi6.Name = "lbXx_resi6"
        Me.lbXx_resi6.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_resi6.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi6.Text = "Resi"
        Me.lbXx_resi6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi6.UseMnemonic = False
        '
        'lbXx_saldo6
        '
        Me.lbXx_saldo6.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo6.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo6.Name = "lbXx_saldo6"
        Me.lbXx_saldo6.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbXx_saldo6.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo6.Text = "Saldo attuale"
        Me.lbXx_saldo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo6.UseMnemonic = False
        '
        'lbTm_hhvuoto26
        '
        Me.lbTm_hhvuoto26.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto26.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto26.Name = "lbTm_hhvuoto26"
        Me.lbTm_hhvuoto26.NTSBordeStyle = NTSLabel.NTSBorderStyle.All
        Me.lbTm_hhvuoto26.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto26.UseMnemonic = False
        '
        'lbXx_saldoV30
        '
        Me.lbXx_saldoV30.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV30.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV30.Name = "lbXx_saldoV30"
        Me.lbXx_saldoV30.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV30.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV30.UseMnemonic = False
        '
        'lbXx_saldoV29
        '
        Me.lbXx_saldoV29.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV29.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV29.Name = "lbXx_saldoV29"
        Me.lbXx_saldoV29.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV29.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV29.UseMnemonic = False
        '
        'lbXx_saldoV28
        '
        Me.lbXx_saldoV28.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV28.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV28.Name = "lbXx_saldoV28"
        Me.lbXx_saldoV28.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV28.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV28.UseMnemonic = False
        '
        'lbXx_saldoV27
        '
        Me.lbXx_saldoV27.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV27.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV27.Name = "lbXx_saldoV27"
        Me.lbXx_saldoV27.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV27.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV27.UseMnemonic = False
        '
        'lbXx_saldoV26
        '
        Me.lbXx_saldoV26.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV26.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV26.Name = "lbXx_saldoV26"
        Me.lbXx_saldoV26.NTSBordeStyle = NTSLabel.NTSBorderStyle.Right
        Me.lbXx_saldoV26.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV26.UseMnemonic = False
        '
        'lbTm_hhvuoto27
        '
        Me.lbTm_hhvuoto27.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto27.Location = New System.Drawing.Point(4, 96)

End Sub

End Class
