Partial Class NTSHHCVUO
    Inherits NTSCore.NTSUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.fmVuoti10.Controls.Add(Me.lbXx_resiV50)
        Me.fmVuoti10.Controls.Add(Me.lbXx_consegnatiV47)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhvuoto48)
        Me.fmVuoti10.Controls.Add(Me.lbXx_consegnatiV48)
        Me.fmVuoti10.Controls.Add(Me.lbXx_resiV49)
        Me.fmVuoti10.Controls.Add(Me.lbXx_consegnatiV49)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhvuoto49)
        Me.fmVuoti10.Controls.Add(Me.lbXx_consegnatiV50)
        Me.fmVuoti10.Controls.Add(Me.lbXx_resiV48)
        Me.fmVuoti10.Controls.Add(Me.lbXx_precedentiV46)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhvuoto50)
        Me.fmVuoti10.Controls.Add(Me.lbXx_precedentiV47)
        Me.fmVuoti10.Controls.Add(Me.lbXx_resiV47)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhdesvuoto50)
        Me.fmVuoti10.Controls.Add(Me.lbXx_resiV46)
        Me.fmVuoti10.Controls.Add(Me.lbXx_precedentiV48)
        Me.fmVuoti10.Controls.Add(Me.edTm_hhresovuoto50)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhdesvuoto49)
        Me.fmVuoti10.Controls.Add(Me.edTm_hhresovuoto49)
        Me.fmVuoti10.Controls.Add(Me.lbXx_precedentiV49)
        Me.fmVuoti10.Controls.Add(Me.edTm_hhresovuoto48)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhdesvuoto48)
        Me.fmVuoti10.Controls.Add(Me.edTm_hhresovuoto47)
        Me.fmVuoti10.Controls.Add(Me.lbXx_precedentiV50)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhdesvuoto46)
        Me.fmVuoti10.Controls.Add(Me.lbTm_hhdesvuoto47)
        Me.fmVuoti10.Controls.Add(Me.edTm_hhresovuoto46)
        Me.fmVuoti10.Location = New System.Drawing.Point(700, 1780)
        Me.fmVuoti10.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti10.Name = "fmVuoti10"
        Me.fmVuoti10.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti10.Text = "CASTELLETTO VUOTI 10"
        Me.fmVuoti10.Tile = True
        Me.fmVuoti10.TileIndex = 9
        '
        'lbXx_articoli10
        '
        Me.lbXx_articoli10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli10.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli10.Name = "lbXx_articoli10"
        Me.lbXx_articoli10.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_articoli10.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli10.Text = "Articoli"
        Me.lbXx_articoli10.UseMnemonic = False
        '
        'lbXx_precedente10
        '
        Me.lbXx_precedente10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente10.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente10.Name = "lbXx_precedente10"
        Me.lbXx_precedente10.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_precedente10.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente10.Text = "Saldo precedente"
        Me.lbXx_precedente10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente10.UseMnemonic = False
        '
        'lbXx_consegnati10
        '
        Me.lbXx_consegnati10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati10.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati10.Name = "lbXx_consegnati10"
        Me.lbXx_consegnati10.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_consegnati10.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati10.Text = "Consegnati"
        Me.lbXx_consegnati10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati10.UseMnemonic = False
        '
        'lbXx_resi10
        '
        Me.lbXx_resi10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi10.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi10.Name = "lbXx_resi10"
        Me.lbXx_resi10.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_resi10.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi10.Text = "Resi"
        Me.lbXx_resi10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi10.UseMnemonic = False
        '
        'lbXx_saldo10
        '
        Me.lbXx_saldo10.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo10.Location = New System.Drawing.Point(580, 24)
        Me.lbXx_saldo10.Name = "lbXx_saldo10"
        Me.lbXx_saldo10.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_saldo10.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo10.Text = "Saldo attuale"
        Me.lbXx_saldo10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo10.UseMnemonic = False
        '
        'lbTm_hhvuoto46
        '
        Me.lbTm_hhvuoto46.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto46.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto46.Name = "lbTm_hhvuoto46"
        Me.lbTm_hhvuoto46.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto46.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto46.UseMnemonic = False
        '
        'lbTm_hhvuoto47
        '
        Me.lbTm_hhvuoto47.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto47.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto47.Name = "lbTm_hhvuoto47"
        Me.lbTm_hhvuoto47.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto47.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto47.UseMnemonic = False
        '
        'lbXx_saldoV50
        '
        Me.lbXx_saldoV50.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV50.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV50.Name = "lbXx_saldoV50"
        Me.lbXx_saldoV50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV50.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV50.UseMnemonic = False
        '
        'lbTm_hhconsvuoto46
        '
        Me.lbTm_hhconsvuoto46.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto46.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto46.Name = "lbTm_hhconsvuoto46"
        Me.lbTm_hhconsvuoto46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto46.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto46.UseMnemonic = False
        '
        'lbXx_saldoV49
        '
        Me.lbXx_saldoV49.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV49.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV49.Name = "lbXx_saldoV49"
        Me.lbXx_saldoV49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV49.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV49.UseMnemonic = False
        '
        'lbTm_hhconsvuoto47
        '
        Me.lbTm_hhconsvuoto47.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto47.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto47.Name = "lbTm_hhconsvuoto47"
        Me.lbTm_hhconsvuoto47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto47.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto47.UseMnemonic = False
        '
        'lbXx_saldoV48
        '
        Me.lbXx_saldoV48.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV48.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV48.Name = "lbXx_saldoV48"
        Me.lbXx_saldoV48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV48.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV48.UseMnemonic = False
        '
        'lbTm_hhprecvuoto50
        '
        Me.lbTm_hhprecvuoto50.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto50.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto50.Name = "lbTm_hhprecvuoto50"
        Me.lbTm_hhprecvuoto50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhprecvuoto50.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto50.UseMnemonic = False
        '
        'lbXx_saldoV47
        '
        Me.lbXx_saldoV47.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV47.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV47.Name = "lbXx_saldoV47"
        Me.lbXx_saldoV47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV47.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV47.UseMnemonic = False
        '
        'lbTm_hhconsvuoto48
        '
        Me.lbTm_hhconsvuoto48.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto48.Location = New System.Drawing.Point(364, 144)
        Me.lbTm_hhconsvuoto48.Name = "lbTm_hhconsvuoto48"
        Me.lbTm_hhconsvuoto48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto48.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto48.UseMnemonic = False
        '
        'lbXx_saldoV46
        '
        Me.lbXx_saldoV46.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV46.Location = New System.Drawing.Point(580, 72)
        Me.lbXx_saldoV46.Name = "lbXx_saldoV46"
        Me.lbXx_saldoV46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV46.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV46.UseMnemonic = False
        '
        'lbTm_hhprecvuoto49
        '
        Me.lbTm_hhprecvuoto49.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto49.Location = New System.Drawing.Point(256, 192)
        Me.lbTm_hhprecvuoto49.Name = "lbTm_hhprecvuoto49"
        Me.lbTm_hhprecvuoto49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhprecvuoto49.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto49.UseMnemonic = False
        '
        'lbXx_saldoQ50
        '
        Me.lbXx_saldoQ50.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ50.Location = New System.Drawing.Point(580, 240)
        Me.lbXx_saldoQ50.Name = "lbXx_saldoQ50"
        Me.lbXx_saldoQ50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoQ50.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ50.UseMnemonic = False
        '
        'lbTm_hhconsvuoto49
        '
        Me.lbTm_hhconsvuoto49.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto49.Location = New System.Drawing.Point(364, 192)
        Me.lbTm_hhconsvuoto49.Name = "lbTm_hhconsvuoto49"
        Me.lbTm_hhconsvuoto49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto49.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto49.UseMnemonic = False
        '
        'lbXx_saldoQ49
        '
        Me.lbXx_saldoQ49.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ49.Location = New System.Drawing.Point(580, 192)
        Me.lbXx_saldoQ49.Name = "lbXx_saldoQ49"
        Me.lbXx_saldoQ49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoQ49.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ49.UseMnemonic = False
        '
        'lbTm_hhprecvuoto48
        '
        Me.lbTm_hhprecvuoto48.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto48.Location = New System.Drawing.Point(256, 144)
        Me.lbTm_hhprecvuoto48.Name = "lbTm_hhprecvuoto48"
        Me.lbTm_hhprecvuoto48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhprecvuoto48.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto48.UseMnemonic = False
        '
        'lbXx_saldoQ48
        '
        Me.lbXx_saldoQ48.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ48.Location = New System.Drawing.Point(580, 144)
        Me.lbXx_saldoQ48.Name = "lbXx_saldoQ48"
        Me.lbXx_saldoQ48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoQ48.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ48.UseMnemonic = False
        '
        'lbTm_hhconsvuoto50
        '
        Me.lbTm_hhconsvuoto50.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto50.Location = New System.Drawing.Point(364, 240)
        Me.lbTm_hhconsvuoto50.Name = "lbTm_hhconsvuoto50"
        Me.lbTm_hhconsvuoto50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto50.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto50.UseMnemonic = False
        '
        'lbXx_saldoQ47
        '
        Me.lbXx_saldoQ47.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ47.Location = New System.Drawing.Point(580, 96)
        Me.lbXx_saldoQ47.Name = "lbXx_saldoQ47"
        Me.lbXx_saldoQ47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoQ47.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ47.UseMnemonic = False
        '
        'lbTm_hhprecvuoto47
        '
        Me.lbTm_hhprecvuoto47.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto47.Location = New System.Drawing.Point(256, 96)
        Me.lbTm_hhprecvuoto47.Name = "lbTm_hhprecvuoto47"
        Me.lbTm_hhprecvuoto47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhprecvuoto47.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto47.UseMnemonic = False
        '
        'lbXx_saldoQ46
        '
        Me.lbXx_saldoQ46.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoQ46.Location = New System.Drawing.Point(580, 48)
        Me.lbXx_saldoQ46.Name = "lbXx_saldoQ46"
        Me.lbXx_saldoQ46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoQ46.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoQ46.UseMnemonic = False
        '
        'lbXx_consegnatiV46
        '
        Me.lbXx_consegnatiV46.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV46.Location = New System.Drawing.Point(364, 72)
        Me.lbXx_consegnatiV46.Name = "lbXx_consegnatiV46"
        Me.lbXx_consegnatiV46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_consegnatiV46.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV46.UseMnemonic = False
        '
        'lbTm_hhprecvuoto46
        '
        Me.lbTm_hhprecvuoto46.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto46.Location = New System.Drawing.Point(256, 48)
        Me.lbTm_hhprecvuoto46.Name = "lbTm_hhprecvuoto46"
        Me.lbTm_hhprecvuoto46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhprecvuoto46.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto46.UseMnemonic = False
        '
        'lbXx_resiV50
        '
        Me.lbXx_resiV50.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV50.Location = New System.Drawing.Point(472, 264)
        Me.lbXx_resiV50.Name = "lbXx_resiV50"
        Me.lbXx_resiV50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_resiV50.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV50.UseMnemonic = False
        '
        'lbXx_consegnatiV47
        '
        Me.lbXx_consegnatiV47.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV47.Location = New System.Drawing.Point(364, 120)
        Me.lbXx_consegnatiV47.Name = "lbXx_consegnatiV47"
        Me.lbXx_consegnatiV47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_consegnatiV47.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV47.UseMnemonic = False
        '
        'lbTm_hhvuoto48
        '
        Me.lbTm_hhvuoto48.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto48.Location = New System.Drawing.Point(4, 144)
        Me.lbTm_hhvuoto48.Name = "lbTm_hhvuoto48"
        Me.lbTm_hhvuoto48.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto48.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto48.UseMnemonic = False
        '
        'lbXx_consegnatiV48
        '
        Me.lbXx_consegnatiV48.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV48.Location = New System.Drawing.Point(364, 168)
        Me.lbXx_consegnatiV48.Name = "lbXx_consegnatiV48"
        Me.lbXx_consegnatiV48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_consegnatiV48.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV48.UseMnemonic = False
        '
        'lbXx_resiV49
        '
        Me.lbXx_resiV49.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV49.Location = New System.Drawing.Point(472, 216)
        Me.lbXx_resiV49.Name = "lbXx_resiV49"
        Me.lbXx_resiV49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_resiV49.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV49.UseMnemonic = False
        '
        'lbXx_consegnatiV49
        '
        Me.lbXx_consegnatiV49.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV49.Location = New System.Drawing.Point(364, 216)
        Me.lbXx_consegnatiV49.Name = "lbXx_consegnatiV49"
        Me.lbXx_consegnatiV49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_consegnatiV49.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV49.UseMnemonic = False
        '
        'lbTm_hhvuoto49
        '
        Me.lbTm_hhvuoto49.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto49.Location = New System.Drawing.Point(4, 192)
        Me.lbTm_hhvuoto49.Name = "lbTm_hhvuoto49"
        Me.lbTm_hhvuoto49.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto49.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto49.UseMnemonic = False
        '
        'lbXx_consegnatiV50
        '
        Me.lbXx_consegnatiV50.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnatiV50.Location = New System.Drawing.Point(364, 264)
        Me.lbXx_consegnatiV50.Name = "lbXx_consegnatiV50"
        Me.lbXx_consegnatiV50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_consegnatiV50.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnatiV50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_consegnatiV50.UseMnemonic = False
        '
        'lbXx_resiV48
        '
        Me.lbXx_resiV48.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV48.Location = New System.Drawing.Point(472, 168)
        Me.lbXx_resiV48.Name = "lbXx_resiV48"
        Me.lbXx_resiV48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_resiV48.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV48.UseMnemonic = False
        '
        'lbXx_precedentiV46
        '
        Me.lbXx_precedentiV46.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV46.Location = New System.Drawing.Point(256, 72)
        Me.lbXx_precedentiV46.Name = "lbXx_precedentiV46"
        Me.lbXx_precedentiV46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_precedentiV46.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV46.UseMnemonic = False
        '
        'lbTm_hhvuoto50
        '
        Me.lbTm_hhvuoto50.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto50.Location = New System.Drawing.Point(4, 240)
        Me.lbTm_hhvuoto50.Name = "lbTm_hhvuoto50"
        Me.lbTm_hhvuoto50.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto50.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto50.UseMnemonic = False
        '
        'lbXx_precedentiV47
        '
        Me.lbXx_precedentiV47.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV47.Location = New System.Drawing.Point(256, 120)
        Me.lbXx_precedentiV47.Name = "lbXx_precedentiV47"
        Me.lbXx_precedentiV47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_precedentiV47.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV47.UseMnemonic = False
        '
        'lbXx_resiV47
        '
        Me.lbXx_resiV47.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV47.Location = New System.Drawing.Point(472, 120)
        Me.lbXx_resiV47.Name = "lbXx_resiV47"
        Me.lbXx_resiV47.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_resiV47.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV47.UseMnemonic = False
        '
        'lbTm_hhdesvuoto50
        '
        Me.lbTm_hhdesvuoto50.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto50.Location = New System.Drawing.Point(108, 240)
        Me.lbTm_hhdesvuoto50.Name = "lbTm_hhdesvuoto50"
        Me.lbTm_hhdesvuoto50.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhdesvuoto50.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto50.UseMnemonic = False
        '
        'lbXx_resiV46
        '
        Me.lbXx_resiV46.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resiV46.Location = New System.Drawing.Point(472, 72)
        Me.lbXx_resiV46.Name = "lbXx_resiV46"
        Me.lbXx_resiV46.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_resiV46.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resiV46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_resiV46.UseMnemonic = False
        '
        'lbXx_precedentiV48
        '
        Me.lbXx_precedentiV48.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV48.Location = New System.Drawing.Point(256, 168)
        Me.lbXx_precedentiV48.Name = "lbXx_precedentiV48"
        Me.lbXx_precedentiV48.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_precedentiV48.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV48.UseMnemonic = False
        '
        'edTm_hhresovuoto50
        '
        Me.edTm_hhresovuoto50.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto50.EditValue = "0"
        Me.edTm_hhresovuoto50.Location = New System.Drawing.Point(472, 240)
        Me.edTm_hhresovuoto50.Name = "edTm_hhresovuoto50"
        Me.edTm_hhresovuoto50.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto50.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto50.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto50.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto50.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto50.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto50.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto50.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto50.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto49
        '
        Me.lbTm_hhdesvuoto49.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto49.Location = New System.Drawing.Point(108, 192)
        Me.lbTm_hhdesvuoto49.Name = "lbTm_hhdesvuoto49"
        Me.lbTm_hhdesvuoto49.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhdesvuoto49.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto49.UseMnemonic = False
        '
        'edTm_hhresovuoto49
        '
        Me.edTm_hhresovuoto49.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto49.EditValue = "0"
        Me.edTm_hhresovuoto49.Location = New System.Drawing.Point(472, 192)
        Me.edTm_hhresovuoto49.Name = "edTm_hhresovuoto49"
        Me.edTm_hhresovuoto49.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto49.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto49.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto49.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto49.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto49.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto49.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto49.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto49.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_precedentiV49
        '
        Me.lbXx_precedentiV49.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV49.Location = New System.Drawing.Point(256, 216)
        Me.lbXx_precedentiV49.Name = "lbXx_precedentiV49"
        Me.lbXx_precedentiV49.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_precedentiV49.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV49.UseMnemonic = False
        '
        'edTm_hhresovuoto48
        '
        Me.edTm_hhresovuoto48.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto48.EditValue = "0"
        Me.edTm_hhresovuoto48.Location = New System.Drawing.Point(472, 144)
        Me.edTm_hhresovuoto48.Name = "edTm_hhresovuoto48"
        Me.edTm_hhresovuoto48.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto48.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto48.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto48.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto48.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto48.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto48.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto48.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto48.Size = New System.Drawing.Size(104, 20)
        '
        'lbTm_hhdesvuoto48
        '
        Me.lbTm_hhdesvuoto48.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto48.Location = New System.Drawing.Point(108, 144)
        Me.lbTm_hhdesvuoto48.Name = "lbTm_hhdesvuoto48"
        Me.lbTm_hhdesvuoto48.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhdesvuoto48.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto48.UseMnemonic = False
        '
        'edTm_hhresovuoto47
        '
        Me.edTm_hhresovuoto47.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto47.EditValue = "0"
        Me.edTm_hhresovuoto47.Location = New System.Drawing.Point(472, 96)
        Me.edTm_hhresovuoto47.Name = "edTm_hhresovuoto47"
        Me.edTm_hhresovuoto47.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto47.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto47.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto47.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto47.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto47.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto47.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto47.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto47.Size = New System.Drawing.Size(104, 20)
        '
        'lbXx_precedentiV50
        '
        Me.lbXx_precedentiV50.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedentiV50.Location = New System.Drawing.Point(256, 264)
        Me.lbXx_precedentiV50.Name = "lbXx_precedentiV50"
        Me.lbXx_precedentiV50.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_precedentiV50.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedentiV50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_precedentiV50.UseMnemonic = False
        '
        'lbTm_hhdesvuoto46
        '
        Me.lbTm_hhdesvuoto46.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto46.Location = New System.Drawing.Point(108, 48)
        Me.lbTm_hhdesvuoto46.Name = "lbTm_hhdesvuoto46"
        Me.lbTm_hhdesvuoto46.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhdesvuoto46.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto46.UseMnemonic = False
        '
        'lbTm_hhdesvuoto47
        '
        Me.lbTm_hhdesvuoto47.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhdesvuoto47.Location = New System.Drawing.Point(108, 96)
        Me.lbTm_hhdesvuoto47.Name = "lbTm_hhdesvuoto47"
        Me.lbTm_hhdesvuoto47.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhdesvuoto47.Size = New System.Drawing.Size(144, 20)
        Me.lbTm_hhdesvuoto47.UseMnemonic = False
        '
        'edTm_hhresovuoto46
        '
        Me.edTm_hhresovuoto46.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTm_hhresovuoto46.EditValue = "0"
        Me.edTm_hhresovuoto46.Location = New System.Drawing.Point(472, 48)
        Me.edTm_hhresovuoto46.Name = "edTm_hhresovuoto46"
        Me.edTm_hhresovuoto46.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edTm_hhresovuoto46.Properties.Appearance.Options.UseBackColor = True
        Me.edTm_hhresovuoto46.Properties.Appearance.Options.UseTextOptions = True
        Me.edTm_hhresovuoto46.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTm_hhresovuoto46.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTm_hhresovuoto46.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTm_hhresovuoto46.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTm_hhresovuoto46.Properties.MaxLength = 65536
        Me.edTm_hhresovuoto46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTm_hhresovuoto46.Size = New System.Drawing.Size(104, 20)
        '
        'fmVuoti11
        '
        Me.fmVuoti11.AllowDrop = True
        Me.fmVuoti11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmVuoti11.Appearance.Options.UseBackColor = True
        Me.fmVuoti11.Controls.Add(Me.lbXx_articoli11)
        Me.fmVuoti11.Controls.Add(Me.lbXx_precedente11)
        Me.fmVuoti11.Controls.Add(Me.lbXx_consegnati11)
        Me.fmVuoti11.Controls.Add(Me.lbXx_resi11)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldo11)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhvuoto51)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhvuoto52)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoV55)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhconsvuoto51)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoV54)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhconsvuoto52)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoV53)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhprecvuoto55)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoV52)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhconsvuoto53)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoV51)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhprecvuoto54)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoQ55)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhconsvuoto54)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoQ54)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhprecvuoto53)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoQ53)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhconsvuoto55)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoQ52)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhprecvuoto52)
        Me.fmVuoti11.Controls.Add(Me.lbXx_saldoQ51)
        Me.fmVuoti11.Controls.Add(Me.lbXx_consegnatiV51)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhprecvuoto51)
        Me.fmVuoti11.Controls.Add(Me.lbXx_resiV55)
        Me.fmVuoti11.Controls.Add(Me.lbXx_consegnatiV52)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhvuoto53)
        Me.fmVuoti11.Controls.Add(Me.lbXx_consegnatiV53)
        Me.fmVuoti11.Controls.Add(Me.lbXx_resiV54)
        Me.fmVuoti11.Controls.Add(Me.lbXx_consegnatiV54)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhvuoto54)
        Me.fmVuoti11.Controls.Add(Me.lbXx_consegnatiV55)
        Me.fmVuoti11.Controls.Add(Me.lbXx_resiV53)
        Me.fmVuoti11.Controls.Add(Me.lbXx_precedentiV51)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhvuoto55)
        Me.fmVuoti11.Controls.Add(Me.lbXx_precedentiV52)
        Me.fmVuoti11.Controls.Add(Me.lbXx_resiV52)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhdesvuoto55)
        Me.fmVuoti11.Controls.Add(Me.lbXx_resiV51)
        Me.fmVuoti11.Controls.Add(Me.lbXx_precedentiV53)
        Me.fmVuoti11.Controls.Add(Me.edTm_hhresovuoto55)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhdesvuoto54)
        Me.fmVuoti11.Controls.Add(Me.edTm_hhresovuoto54)
        Me.fmVuoti11.Controls.Add(Me.lbXx_precedentiV54)
        Me.fmVuoti11.Controls.Add(Me.edTm_hhresovuoto53)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhdesvuoto53)
        Me.fmVuoti11.Controls.Add(Me.edTm_hhresovuoto52)
        Me.fmVuoti11.Controls.Add(Me.lbXx_precedentiV55)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhdesvuoto51)
        Me.fmVuoti11.Controls.Add(Me.lbTm_hhdesvuoto52)
        Me.fmVuoti11.Controls.Add(Me.edTm_hhresovuoto51)
        Me.fmVuoti11.Location = New System.Drawing.Point(4, 2244)
        Me.fmVuoti11.Margin = New System.Windows.Forms.Padding(4)
        Me.fmVuoti11.Name = "fmVuoti11"
        Me.fmVuoti11.Size = New System.Drawing.Size(688, 456)
        Me.fmVuoti11.Text = "CASTELLETTO VUOTI 11"
        Me.fmVuoti11.Tile = True
        Me.fmVuoti11.TileIndex = 10
        '
        'lbXx_articoli11
        '
        Me.lbXx_articoli11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_articoli11.Location = New System.Drawing.Point(4, 24)
        Me.lbXx_articoli11.Name = "lbXx_articoli11"
        Me.lbXx_articoli11.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_articoli11.Size = New System.Drawing.Size(100, 20)
        Me.lbXx_articoli11.Text = "Articoli"
        Me.lbXx_articoli11.UseMnemonic = False
        '
        'lbXx_precedente11
        '
        Me.lbXx_precedente11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_precedente11.Location = New System.Drawing.Point(256, 24)
        Me.lbXx_precedente11.Name = "lbXx_precedente11"
        Me.lbXx_precedente11.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_precedente11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_precedente11.Text = "Saldo precedente"
        Me.lbXx_precedente11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_precedente11.UseMnemonic = False
        '
        'lbXx_consegnati11
        '
        Me.lbXx_consegnati11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_consegnati11.Location = New System.Drawing.Point(364, 24)
        Me.lbXx_consegnati11.Name = "lbXx_consegnati11"
        Me.lbXx_consegnati11.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_consegnati11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_consegnati11.Text = "Consegnati"
        Me.lbXx_consegnati11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_consegnati11.UseMnemonic = False
        '
        'lbXx_resi11
        '
        Me.lbXx_resi11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_resi11.Location = New System.Drawing.Point(472, 24)
        Me.lbXx_resi11.Name = "lbXx_resi11"
        Me.lbXx_resi11.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_resi11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_resi11.Text = "Resi"
        Me.lbXx_resi11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_resi11.UseMnemonic = False
        '
        'lbXx_saldo11
        '
        Me.lbXx_saldo11.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldo11.Location = New System.Drawing.Point(584, 24)
        Me.lbXx_saldo11.Name = "lbXx_saldo11"
        Me.lbXx_saldo11.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbXx_saldo11.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldo11.Text = "Saldo attuale"
        Me.lbXx_saldo11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbXx_saldo11.UseMnemonic = False
        '
        'lbTm_hhvuoto51
        '
        Me.lbTm_hhvuoto51.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto51.Location = New System.Drawing.Point(4, 48)
        Me.lbTm_hhvuoto51.Name = "lbTm_hhvuoto51"
        Me.lbTm_hhvuoto51.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto51.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto51.UseMnemonic = False
        '
        'lbTm_hhvuoto52
        '
        Me.lbTm_hhvuoto52.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhvuoto52.Location = New System.Drawing.Point(4, 96)
        Me.lbTm_hhvuoto52.Name = "lbTm_hhvuoto52"
        Me.lbTm_hhvuoto52.NTSBordeStyle = NTSLabel.NTSBorderStyle.SingleSolid
        Me.lbTm_hhvuoto52.Size = New System.Drawing.Size(100, 20)
        Me.lbTm_hhvuoto52.UseMnemonic = False
        '
        'lbXx_saldoV55
        '
        Me.lbXx_saldoV55.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV55.Location = New System.Drawing.Point(580, 264)
        Me.lbXx_saldoV55.Name = "lbXx_saldoV55"
        Me.lbXx_saldoV55.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV55.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV55.UseMnemonic = False
        '
        'lbTm_hhconsvuoto51
        '
        Me.lbTm_hhconsvuoto51.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto51.Location = New System.Drawing.Point(364, 48)
        Me.lbTm_hhconsvuoto51.Name = "lbTm_hhconsvuoto51"
        Me.lbTm_hhconsvuoto51.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto51.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto51.UseMnemonic = False
        '
        'lbXx_saldoV54
        '
        Me.lbXx_saldoV54.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV54.Location = New System.Drawing.Point(580, 216)
        Me.lbXx_saldoV54.Name = "lbXx_saldoV54"
        Me.lbXx_saldoV54.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV54.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV54.UseMnemonic = False
        '
        'lbTm_hhconsvuoto52
        '
        Me.lbTm_hhconsvuoto52.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhconsvuoto52.Location = New System.Drawing.Point(364, 96)
        Me.lbTm_hhconsvuoto52.Name = "lbTm_hhconsvuoto52"
        Me.lbTm_hhconsvuoto52.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhconsvuoto52.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhconsvuoto52.UseMnemonic = False
        '
        'lbXx_saldoV53
        '
        Me.lbXx_saldoV53.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV53.Location = New System.Drawing.Point(580, 168)
        Me.lbXx_saldoV53.Name = "lbXx_saldoV53"
        Me.lbXx_saldoV53.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV53.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV53.UseMnemonic = False
        '
        'lbTm_hhprecvuoto55
        '
        Me.lbTm_hhprecvuoto55.BackColor = System.Drawing.Color.Transparent
        Me.lbTm_hhprecvuoto55.Location = New System.Drawing.Point(256, 240)
        Me.lbTm_hhprecvuoto55.Name = "lbTm_hhprecvuoto55"
        Me.lbTm_hhprecvuoto55.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbTm_hhprecvuoto55.Size = New System.Drawing.Size(104, 20)
        Me.lbTm_hhprecvuoto55.UseMnemonic = False
        '
        'lbXx_saldoV52
        '
        Me.lbXx_saldoV52.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_saldoV52.Location = New System.Drawing.Point(580, 120)
        Me.lbXx_saldoV52.Name = "lbXx_saldoV52"
        Me.lbXx_saldoV52.NTSBordeStyle = NTSLabel.NTSBorderStyle.DoubleSolid
        Me.lbXx_saldoV52.Size = New System.Drawing.Size(104, 20)
        Me.lbXx_saldoV52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbXx_saldoV52.UseMnemonic = False
    End Sub

End Class
