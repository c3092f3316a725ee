Partial Class NTSHHCEAD
    Inherits SytaVan.NTSUserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Public Overridable Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(NTSHHCEAD))
        Me.PN15GEAD = New SytaVan.NTSPanel()
        Me.FLP15GEAD = New SytaVan.NTSFlowLayoutPanel()
        Me.fmEADRiferimento = New SytaVan.NTSGroupBox()
        Me.cmdEADRiserva = New SytaVan.NTSButton()
        Me.cmdEADRileggiCliente = New SytaVan.NTSButton()
        Me.cmdInvioEADReale = New SytaVan.NTSButton()
        Me.cmdInvioEADProva = New SytaVan.NTSButton()
        Me.lbEt_hhdaa = New SytaVan.NTSLabel()
        Me.lbAn_hhtipodestinazione = New SytaVan.NTSLabel()
        Me.edxx_hhdatfat = New SytaVan.NTSTextBoxData()
        Me.lbAn_hhtipomessaggio = New SytaVan.NTSLabel()
        Me.edxx_hhnumfat = New SytaVan.NTSTextBoxStr()
        Me.lbAn_hhcertificatoesenzione = New SytaVan.NTSLabel()
        Me.lbxx_hhdatfat = New SytaVan.NTSLabel()
        Me.edEt_hhdaa = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhnumfat = New SytaVan.NTSLabel()
        Me.lbxx_hhnumeroarc = New SytaVan.NTSLabel()
        Me.cbAn_hhtipodestinazione = New SytaVan.NTSComboBox()
        Me.cbAn_hhtipomessaggio = New SytaVan.NTSComboBox()
        Me.edAn_hhcertificatoesenzione = New SytaVan.NTSTextBoxStr()
        Me.edxx_hhnumeroarc = New SytaVan.NTSTextBoxStr()
        Me.fmEADDestinatario = New SytaVan.NTSGroupBox()
        Me.lbDestinatarioStato = New SytaVan.NTSLabel()
        Me.edDestinatarioStato = New SytaVan.NTSTextBoxStr()
        Me.lbxx_DestinatarioStato = New SytaVan.NTSLabel()
        Me.edDestinatarioNumeroCivico = New SytaVan.NTSTextBoxStr()
        Me.cbDestinatarioLinguaDescrizioni = New SytaVan.NTSComboBox()
        Me.edDestinatarioCitta = New SytaVan.NTSTextBoxStr()
        Me.edDestinatarioCap = New SytaVan.NTSTextBoxStr()
        Me.edDestinatarioIndirizzo = New SytaVan.NTSTextBoxStr()
        Me.lbDestinatarioCitta = New SytaVan.NTSLabel()
        Me.lbDestinatarioNumeroCivico = New SytaVan.NTSLabel()
        Me.lbDestinatarioLinguaDescrizioni = New SytaVan.NTSLabel()
        Me.lbDestinatarioCap = New SytaVan.NTSLabel()
        Me.lbDestinatarioIndirizzo = New SytaVan.NTSLabel()
        Me.edDestinatarioDenominazione = New SytaVan.NTSTextBoxStr()
        Me.lbDestinatarioDenominazione = New SytaVan.NTSLabel()
        Me.lbAn_hhaccisa = New SytaVan.NTSLabel()
        Me.lbAn_hhufficiodestinazione = New SytaVan.NTSLabel()
        Me.lbAn_hhstatoaccisa = New SytaVan.NTSLabel()
        Me.edAn_hhaccisa = New SytaVan.NTSTextBoxStr()
        Me.edAn_hhufficiodestinazione = New SytaVan.NTSTextBoxStr()
        Me.edAn_hhstatoaccisa = New SytaVan.NTSTextBoxStr()
        Me.lbXx_hhstatoaccisa = New SytaVan.NTSLabel()
        Me.fmEADLuogoDestinazione = New SytaVan.NTSGroupBox()
        Me.lbLuogoDestinazioneStato = New SytaVan.NTSLabel()
        Me.edLuogoDestinazioneStato = New SytaVan.NTSTextBoxStr()
        Me.lbxx_LuogoDestinazioneStato = New SytaVan.NTSLabel()
        Me.cbLuogoDestinazioneLinguaDescrizioni = New SytaVan.NTSComboBox()
        Me.edLuogoDestinazioneCitta = New SytaVan.NTSTextBoxStr()
        Me.edLuogoDestinazioneCap = New SytaVan.NTSTextBoxStr()
        Me.edLuogoDestinazioneNumeroCivico = New SytaVan.NTSTextBoxStr()
        Me.edLuogoDestinazioneIndirizzo = New SytaVan.NTSTextBoxStr()
        Me.lbLuogoDestinazioneCitta = New SytaVan.NTSLabel()
        Me.lbLuogoDestinazioneNumeroCivico = New SytaVan.NTSLabel()
        Me.lbLuogoDestinazioneLinguaDescrizioni = New SytaVan.NTSLabel()
        Me.lbLuogoDestinazioneCap = New SytaVan.NTSLabel()
        Me.lbLuogoDestinazioneIndirizzo = New SytaVan.NTSLabel()
        Me.edLuogoDestinazioneDenominazione = New SytaVan.NTSTextBoxStr()
        Me.lbLuogoDestinazioneDenominazione = New SytaVan.NTSLabel()
        Me.edAn_hhaccisa2 = New SytaVan.NTSTextBoxStr()
        Me.lbAn_hhaccisa2 = New SytaVan.NTSLabel()
        Me.fmEADTrasporto = New SytaVan.NTSGroupBox()
        Me.edxx_hhduratatrasporto = New SytaVan.NTSTextBoxNum()
        Me.lbxx_hhresponsabile = New SytaVan.NTSLabel()
        Me.cbxx_hhresponsabile = New SytaVan.NTSComboBox()
        Me.lbxx_hhumtrasporto = New SytaVan.NTSLabel()
        Me.cbxx_hhumtrasporto = New SytaVan.NTSComboBox()
        Me.lbxx_hhduratatrasporto = New SytaVan.NTSLabel()
        Me.lbxx_hhtrasportomod = New SytaVan.NTSLabel()
        Me.cbxx_hhtrasportomod = New SytaVan.NTSComboBox()
        Me.lbxx_hhtrasportounita = New SytaVan.NTSLabel()
        Me.cbxx_hhtrasportounita = New SytaVan.NTSComboBox()
        Me.lbxx_hhtrasportotarga = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportotarga = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtipologiaspeditore = New SytaVan.NTSLabel()
        Me.cbxx_hhtipologiaspeditore = New SytaVan.NTSComboBox()
        Me.cbxx_hhtrasportoinfolingua = New SytaVan.NTSComboBox()
        Me.edxx_hhtrasportoinfo = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportoinfolingua = New SytaVan.NTSLabel()
        Me.lbxx_hhtrasportoinfo = New SytaVan.NTSLabel()
        Me.fmEADTrasportatore = New SytaVan.NTSGroupBox()
        Me.lbxx_hhtrasportopiva = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportopiva = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportodenominazione = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportodenominazione = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportoindirizzo = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportoindirizzo = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportoncivico = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportoncivico = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportocap = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportocap = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportocitta = New SytaVan.NTSLabel()
        Me.edxx_hhtrasportocitta = New SytaVan.NTSTextBoxStr()
        Me.lbxx_hhtrasportolingua = New SytaVan.NTSLabel()
        Me.cbxx_hhtrasportolingua = New SytaVan.NTSComboBox()
        Me.fmEADChiusuraSpedizione = New SytaVan.NTSGroupBox()
        Me.ckEt_hhstaracc = New SytaVan.NTSCheckBox()
        Me.lbxx_hhdatachiusura = New SytaVan.NTSLabel()
        Me.edxx_hhdatachiusura = New SytaVan.NTSTextBoxData()
        Me.lbxx_hhesitospedizione = New SytaVan.NTSLabel()
        Me.cbxx_hhesitospedizione = New SytaVan.NTSComboBox()
        CType(Me.PN15GEAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN15GEAD.SuspendLayout()
        Me.FLP15GEAD.SuspendLayout()
        CType(Me.fmEADRiferimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEADRiferimento.SuspendLayout()
        CType(Me.edxx_hhdatfat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhnumfat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_hhdaa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_hhtipodestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbAn_hhtipomessaggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_hhcertificatoesenzione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhnumeroarc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmEADDestinatario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEADDestinatario.SuspendLayout()
        CType(Me.edDestinatarioStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDestinatarioNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDestinatarioLinguaDescrizioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDestinatarioCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDestinatarioCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDestinatarioIndirizzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDestinatarioDenominazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_hhaccisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_hhufficiodestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_hhstatoaccisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmEADLuogoDestinazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEADLuogoDestinazione.SuspendLayout()
        CType(Me.edLuogoDestinazioneStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbLuogoDestinazioneLinguaDescrizioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLuogoDestinazioneCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLuogoDestinazioneCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLuogoDestinazioneNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLuogoDestinazioneIndirizzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLuogoDestinazioneDenominazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAn_hhaccisa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmEADTrasporto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEADTrasporto.SuspendLayout()
        CType(Me.edxx_hhduratatrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhresponsabile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhumtrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhtrasportomod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhtrasportounita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportotarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhtipologiaspeditore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhtrasportoinfolingua.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportoinfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmEADTrasportatore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEADTrasportatore.SuspendLayout()
        CType(Me.edxx_hhtrasportopiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportodenominazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportoindirizzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportoncivico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportocap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhtrasportocitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhtrasportolingua.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmEADChiusuraSpedizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmEADChiusuraSpedizione.SuspendLayout()
        CType(Me.ckEt_hhstaracc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edxx_hhdatachiusura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxx_hhesitospedizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PN15GEAD
        '
        Me.PN15GEAD.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PN15GEAD.Controls.Add(Me.FLP15GEAD)
        Me.PN15GEAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PN15GEAD.FreeLayout = True
        Me.PN15GEAD.Location = New System.Drawing.Point(0, 0)
        Me.PN15GEAD.Name = "PN15GEAD"
        Me.PN15GEAD.Size = New System.Drawing.Size(500, 524)
        '
        'FLP15GEAD
        '
        Me.FLP15GEAD.AllowDrop = True
        Me.FLP15GEAD.AutoScroll = True
        Me.FLP15GEAD.Controls.Add(Me.fmEADRiferimento)
        Me.FLP15GEAD.Controls.Add(Me.fmEADDestinatario)
        Me.FLP15GEAD.Controls.Add(Me.fmEADLuogoDestinazione)
        Me.FLP15GEAD.Controls.Add(Me.fmEADTrasporto)
        Me.FLP15GEAD.Controls.Add(Me.fmEADTrasportatore)
        Me.FLP15GEAD.Controls.Add(Me.fmEADChiusuraSpedizione)
        Me.FLP15GEAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FLP15GEAD.Location = New System.Drawing.Point(0, 0)
        Me.FLP15GEAD.Name = "FLP15GEAD"
        Me.FLP15GEAD.Size = New System.Drawing.Size(500, 524)
        Me.FLP15GEAD.TabIndex = 0
        '
        'fmEADRiferimento
        '
        Me.fmEADRiferimento.AllowDrop = True
        Me.fmEADRiferimento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEADRiferimento.Appearance.Options.UseBackColor = True
        Me.fmEADRiferimento.Controls.Add(Me.cmdEADRiserva)
        Me.fmEADRiferimento.Controls.Add(Me.cmdEADRileggiCliente)
        Me.fmEADRiferimento.Controls.Add(Me.cmdInvioEADReale)
        Me.fmEADRiferimento.Controls.Add(Me.cmdInvioEADProva)
        Me.fmEADRiferimento.Controls.Add(Me.lbEt_hhdaa)
        Me.fmEADRiferimento.Controls.Add(Me.lbAn_hhtipodestinazione)
        Me.fmEADRiferimento.Controls.Add(Me.edxx_hhdatfat)
        Me.fmEADRiferimento.Controls.Add(Me.lbAn_hhtipomessaggio)
        Me.fmEADRiferimento.Controls.Add(Me.edxx_hhnumfat)
        Me.fmEADRiferimento.Controls.Add(Me.lbAn_hhcertificatoesenzione)
        Me.fmEADRiferimento.Controls.Add(Me.lbxx_hhdatfat)
        Me.fmEADRiferimento.Controls.Add(Me.edEt_hhdaa)
        Me.fmEADRiferimento.Controls.Add(Me.lbxx_hhnumfat)
        Me.fmEADRiferimento.Controls.Add(Me.lbxx_hhnumeroarc)
        Me.fmEADRiferimento.Controls.Add(Me.cbAn_hhtipodestinazione)
        Me.fmEADRiferimento.Controls.Add(Me.cbAn_hhtipomessaggio)
        Me.fmEADRiferimento.Controls.Add(Me.edAn_hhcertificatoesenzione)
        Me.fmEADRiferimento.Controls.Add(Me.edxx_hhnumeroarc)
        Me.fmEADRiferimento.Location = New System.Drawing.Point(4, 4)
        Me.fmEADRiferimento.Margin = New System.Windows.Forms.Padding(4)
        Me.fmEADRiferimento.Name = "fmEADRiferimento"
        Me.fmEADRiferimento.Size = New System.Drawing.Size(456, 248)
        Me.fmEADRiferimento.Text = "RIFERIMENTO EAD"
        Me.fmEADRiferimento.Tile = True
        Me.fmEADRiferimento.TileIndex = 0
        '
        'cmdEADRiserva
        '
        Me.cmdEADRiserva.Location = New System.Drawing.Point(4, 203)
        Me.cmdEADRiserva.Name = "cmdEADRiserva"
        Me.cmdEADRiserva.Size = New System.Drawing.Size(96, 40)
        Me.cmdEADRiserva.Text = "EAD riserva"
        '
        'cmdEADRileggiCliente
        '
        Me.cmdEADRileggiCliente.Location = New System.Drawing.Point(120, 203)
        Me.cmdEADRileggiCliente.Name = "cmdEADRileggiCliente"
        Me.cmdEADRileggiCliente.Size = New System.Drawing.Size(96, 40)
        Me.cmdEADRileggiCliente.Text = "Rileggi cliente"
        '
        'cmdInvioEADReale
        '
        Me.cmdInvioEADReale.Location = New System.Drawing.Point(352, 203)
        Me.cmdInvioEADReale.Name = "cmdInvioEADReale"
        Me.cmdInvioEADReale.Size = New System.Drawing.Size(96, 40)
        Me.cmdInvioEADReale.Text = "EAD reale"
        '
        'cmdInvioEADProva
        '
        Me.cmdInvioEADProva.Location = New System.Drawing.Point(236, 203)
        Me.cmdInvioEADProva.Name = "cmdInvioEADProva"
        Me.cmdInvioEADProva.Size = New System.Drawing.Size(96, 40)
        Me.cmdInvioEADProva.Text = "EAD prova"
        '
        'lbEt_hhdaa
        '
        Me.lbEt_hhdaa.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_hhdaa.Location = New System.Drawing.Point(5, 23)
        Me.lbEt_hhdaa.Name = "lbEt_hhdaa"
        Me.lbEt_hhdaa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbEt_hhdaa.Size = New System.Drawing.Size(120, 20)
        Me.lbEt_hhdaa.Text = "Numero DRAFT (9a)"
        Me.lbEt_hhdaa.UseMnemonic = False
        '
        'lbAn_hhtipodestinazione
        '
        Me.lbAn_hhtipodestinazione.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhtipodestinazione.Location = New System.Drawing.Point(4, 122)
        Me.lbAn_hhtipodestinazione.Name = "lbAn_hhtipodestinazione"
        Me.lbAn_hhtipodestinazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhtipodestinazione.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhtipodestinazione.Text = "Tipo destin. (1a)"
        Me.lbAn_hhtipodestinazione.UseMnemonic = False
        '
        'edxx_hhdatfat
        '
        Me.edxx_hhdatfat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhdatfat.Location = New System.Drawing.Point(128, 96)
        Me.edxx_hhdatfat.Name = "edxx_hhdatfat"
        Me.edxx_hhdatfat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edxx_hhdatfat.Properties.Appearance.Options.UseBackColor = True
        Me.edxx_hhdatfat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhdatfat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhdatfat.Properties.AutoHeight = False
        Me.edxx_hhdatfat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhdatfat.Properties.MaxLength = 65536
        Me.edxx_hhdatfat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhdatfat.Size = New System.Drawing.Size(100, 20)
        '
        'lbAn_hhtipomessaggio
        '
        Me.lbAn_hhtipomessaggio.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhtipomessaggio.Location = New System.Drawing.Point(4, 146)
        Me.lbAn_hhtipomessaggio.Name = "lbAn_hhtipomessaggio"
        Me.lbAn_hhtipomessaggio.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhtipomessaggio.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhtipomessaggio.Text = "Tipo messaggio"
        Me.lbAn_hhtipomessaggio.UseMnemonic = False
        '
        'edxx_hhnumfat
        '
        Me.edxx_hhnumfat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhnumfat.Location = New System.Drawing.Point(128, 72)
        Me.edxx_hhnumfat.Name = "edxx_hhnumfat"
        Me.edxx_hhnumfat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edxx_hhnumfat.Properties.Appearance.Options.UseBackColor = True
        Me.edxx_hhnumfat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhnumfat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhnumfat.Properties.AutoHeight = False
        Me.edxx_hhnumfat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhnumfat.Properties.MaxLength = 65536
        Me.edxx_hhnumfat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhnumfat.Size = New System.Drawing.Size(320, 20)
        '
        'lbAn_hhcertificatoesenzione
        '
        Me.lbAn_hhcertificatoesenzione.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhcertificatoesenzione.Location = New System.Drawing.Point(4, 170)
        Me.lbAn_hhcertificatoesenzione.Name = "lbAn_hhcertificatoesenzione"
        Me.lbAn_hhcertificatoesenzione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhcertificatoesenzione.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhcertificatoesenzione.Text = "Certif. esenz. (6b)"
        Me.lbAn_hhcertificatoesenzione.UseMnemonic = False
        '
        'lbxx_hhdatfat
        '
        Me.lbxx_hhdatfat.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhdatfat.Location = New System.Drawing.Point(4, 96)
        Me.lbxx_hhdatfat.Name = "lbxx_hhdatfat"
        Me.lbxx_hhdatfat.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhdatfat.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhdatfat.Text = "Data fattura (9c)"
        Me.lbxx_hhdatfat.UseMnemonic = False
        '
        'edEt_hhdaa
        '
        Me.edEt_hhdaa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_hhdaa.Location = New System.Drawing.Point(128, 24)
        Me.edEt_hhdaa.Name = "edEt_hhdaa"
        Me.edEt_hhdaa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_hhdaa.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_hhdaa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_hhdaa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_hhdaa.Properties.AutoHeight = False
        Me.edEt_hhdaa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_hhdaa.Properties.MaxLength = 65536
        Me.edEt_hhdaa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_hhdaa.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhnumfat
        '
        Me.lbxx_hhnumfat.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhnumfat.Location = New System.Drawing.Point(4, 72)
        Me.lbxx_hhnumfat.Name = "lbxx_hhnumfat"
        Me.lbxx_hhnumfat.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhnumfat.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhnumfat.Text = "Numero fattura (9b)"
        Me.lbxx_hhnumfat.UseMnemonic = False
        '
        'lbxx_hhnumeroarc
        '
        Me.lbxx_hhnumeroarc.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhnumeroarc.Location = New System.Drawing.Point(4, 48)
        Me.lbxx_hhnumeroarc.Name = "lbxx_hhnumeroarc"
        Me.lbxx_hhnumeroarc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhnumeroarc.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhnumeroarc.Text = "Numero ARC (1d)"
        Me.lbxx_hhnumeroarc.UseMnemonic = False
        '
        'cbAn_hhtipodestinazione
        '
        Me.cbAn_hhtipodestinazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbAn_hhtipodestinazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_hhtipodestinazione.Location = New System.Drawing.Point(128, 122)
        Me.cbAn_hhtipodestinazione.Name = "cbAn_hhtipodestinazione"
        Me.cbAn_hhtipodestinazione.Properties.AutoHeight = False
        Me.cbAn_hhtipodestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_hhtipodestinazione.Properties.DropDownRows = 30
        Me.cbAn_hhtipodestinazione.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_hhtipodestinazione.Size = New System.Drawing.Size(320, 20)
        '
        'cbAn_hhtipomessaggio
        '
        Me.cbAn_hhtipomessaggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbAn_hhtipomessaggio.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbAn_hhtipomessaggio.Location = New System.Drawing.Point(128, 146)
        Me.cbAn_hhtipomessaggio.Name = "cbAn_hhtipomessaggio"
        Me.cbAn_hhtipomessaggio.Properties.AutoHeight = False
        Me.cbAn_hhtipomessaggio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAn_hhtipomessaggio.Properties.DropDownRows = 30
        Me.cbAn_hhtipomessaggio.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAn_hhtipomessaggio.Size = New System.Drawing.Size(320, 20)
        '
        'edAn_hhcertificatoesenzione
        '
        Me.edAn_hhcertificatoesenzione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_hhcertificatoesenzione.EditValue = ""
        Me.edAn_hhcertificatoesenzione.Location = New System.Drawing.Point(128, 170)
        Me.edAn_hhcertificatoesenzione.Name = "edAn_hhcertificatoesenzione"
        Me.edAn_hhcertificatoesenzione.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_hhcertificatoesenzione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edAn_hhcertificatoesenzione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_hhcertificatoesenzione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_hhcertificatoesenzione.Properties.AutoHeight = False
        Me.edAn_hhcertificatoesenzione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_hhcertificatoesenzione.Properties.MaxLength = 65536
        Me.edAn_hhcertificatoesenzione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_hhcertificatoesenzione.Size = New System.Drawing.Size(150, 20)
        '
        'edxx_hhnumeroarc
        '
        Me.edxx_hhnumeroarc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhnumeroarc.Location = New System.Drawing.Point(128, 48)
        Me.edxx_hhnumeroarc.Name = "edxx_hhnumeroarc"
        Me.edxx_hhnumeroarc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edxx_hhnumeroarc.Properties.Appearance.Options.UseBackColor = True
        Me.edxx_hhnumeroarc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhnumeroarc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhnumeroarc.Properties.AutoHeight = False
        Me.edxx_hhnumeroarc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhnumeroarc.Properties.MaxLength = 65536
        Me.edxx_hhnumeroarc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhnumeroarc.Size = New System.Drawing.Size(320, 20)
        '
        'fmEADDestinatario
        '
        Me.fmEADDestinatario.AllowDrop = True
        Me.fmEADDestinatario.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEADDestinatario.Appearance.Options.UseBackColor = True
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioStato)
        Me.fmEADDestinatario.Controls.Add(Me.edDestinatarioStato)
        Me.fmEADDestinatario.Controls.Add(Me.lbxx_DestinatarioStato)
        Me.fmEADDestinatario.Controls.Add(Me.edDestinatarioNumeroCivico)
        Me.fmEADDestinatario.Controls.Add(Me.cbDestinatarioLinguaDescrizioni)
        Me.fmEADDestinatario.Controls.Add(Me.edDestinatarioCitta)
        Me.fmEADDestinatario.Controls.Add(Me.edDestinatarioCap)
        Me.fmEADDestinatario.Controls.Add(Me.edDestinatarioIndirizzo)
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioCitta)
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioNumeroCivico)
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioLinguaDescrizioni)
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioCap)
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioIndirizzo)
        Me.fmEADDestinatario.Controls.Add(Me.edDestinatarioDenominazione)
        Me.fmEADDestinatario.Controls.Add(Me.lbDestinatarioDenominazione)
        Me.fmEADDestinatario.Controls.Add(Me.lbAn_hhaccisa)
        Me.fmEADDestinatario.Controls.Add(Me.lbAn_hhufficiodestinazione)
        Me.fmEADDestinatario.Controls.Add(Me.lbAn_hhstatoaccisa)
        Me.fmEADDestinatario.Controls.Add(Me.edAn_hhaccisa)
        Me.fmEADDestinatario.Controls.Add(Me.edAn_hhufficiodestinazione)
        Me.fmEADDestinatario.Controls.Add(Me.edAn_hhstatoaccisa)
        Me.fmEADDestinatario.Controls.Add(Me.lbXx_hhstatoaccisa)
        Me.fmEADDestinatario.Location = New System.Drawing.Point(4, 260)
        Me.fmEADDestinatario.Margin = New System.Windows.Forms.Padding(4)
        Me.fmEADDestinatario.Name = "fmEADDestinatario"
        Me.fmEADDestinatario.Size = New System.Drawing.Size(456, 248)
        Me.fmEADDestinatario.Text = "DESTINATARIO EAD"
        Me.fmEADDestinatario.Tile = True
        Me.fmEADDestinatario.TileIndex = 1
        '
        'lbDestinatarioStato
        '
        Me.lbDestinatarioStato.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioStato.Location = New System.Drawing.Point(4, 192)
        Me.lbDestinatarioStato.Name = "lbDestinatarioStato"
        Me.lbDestinatarioStato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioStato.Size = New System.Drawing.Size(120, 20)
        Me.lbDestinatarioStato.Text = "Stato estero"
        Me.lbDestinatarioStato.UseMnemonic = False
        '
        'edDestinatarioStato
        '
        Me.edDestinatarioStato.EditValue = ""
        Me.edDestinatarioStato.Location = New System.Drawing.Point(128, 192)
        Me.edDestinatarioStato.Name = "edDestinatarioStato"
        Me.edDestinatarioStato.Properties.Appearance.Options.UseTextOptions = True
        Me.edDestinatarioStato.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edDestinatarioStato.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDestinatarioStato.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDestinatarioStato.Properties.AutoHeight = False
        Me.edDestinatarioStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDestinatarioStato.Properties.MaxLength = 65536
        Me.edDestinatarioStato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDestinatarioStato.Size = New System.Drawing.Size(88, 20)
        '
        'lbxx_DestinatarioStato
        '
        Me.lbxx_DestinatarioStato.AutoEllipsis = True
        Me.lbxx_DestinatarioStato.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_DestinatarioStato.Location = New System.Drawing.Point(223, 192)
        Me.lbxx_DestinatarioStato.Name = "lbxx_DestinatarioStato"
        Me.lbxx_DestinatarioStato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.TopBottom
        Me.lbxx_DestinatarioStato.Size = New System.Drawing.Size(225, 20)
        Me.lbxx_DestinatarioStato.UseMnemonic = False
        '
        'edDestinatarioNumeroCivico
        '
        Me.edDestinatarioNumeroCivico.EditValue = ""
        Me.edDestinatarioNumeroCivico.Location = New System.Drawing.Point(128, 144)
        Me.edDestinatarioNumeroCivico.Name = "edDestinatarioNumeroCivico"
        Me.edDestinatarioNumeroCivico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDestinatarioNumeroCivico.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDestinatarioNumeroCivico.Properties.AutoHeight = False
        Me.edDestinatarioNumeroCivico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDestinatarioNumeroCivico.Properties.MaxLength = 65536
        Me.edDestinatarioNumeroCivico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDestinatarioNumeroCivico.Size = New System.Drawing.Size(96, 20)
        '
        'cbDestinatarioLinguaDescrizioni
        '
        Me.cbDestinatarioLinguaDescrizioni.EditValue = ""
        Me.cbDestinatarioLinguaDescrizioni.Location = New System.Drawing.Point(128, 216)
        Me.cbDestinatarioLinguaDescrizioni.Name = "cbDestinatarioLinguaDescrizioni"
        Me.cbDestinatarioLinguaDescrizioni.Properties.AutoHeight = False
        Me.cbDestinatarioLinguaDescrizioni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbDestinatarioLinguaDescrizioni.Properties.DropDownRows = 30
        Me.cbDestinatarioLinguaDescrizioni.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbDestinatarioLinguaDescrizioni.Size = New System.Drawing.Size(256, 20)
        '
        'edDestinatarioCitta
        '
        Me.edDestinatarioCitta.EditValue = ""
        Me.edDestinatarioCitta.Location = New System.Drawing.Point(128, 168)
        Me.edDestinatarioCitta.Name = "edDestinatarioCitta"
        Me.edDestinatarioCitta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDestinatarioCitta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDestinatarioCitta.Properties.AutoHeight = False
        Me.edDestinatarioCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDestinatarioCitta.Properties.MaxLength = 65536
        Me.edDestinatarioCitta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDestinatarioCitta.Size = New System.Drawing.Size(320, 20)
        '
        'edDestinatarioCap
        '
        Me.edDestinatarioCap.EditValue = ""
        Me.edDestinatarioCap.Location = New System.Drawing.Point(356, 144)
        Me.edDestinatarioCap.Name = "edDestinatarioCap"
        Me.edDestinatarioCap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDestinatarioCap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDestinatarioCap.Properties.AutoHeight = False
        Me.edDestinatarioCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDestinatarioCap.Properties.MaxLength = 65536
        Me.edDestinatarioCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDestinatarioCap.Size = New System.Drawing.Size(92, 20)
        '
        'edDestinatarioIndirizzo
        '
        Me.edDestinatarioIndirizzo.EditValue = ""
        Me.edDestinatarioIndirizzo.Location = New System.Drawing.Point(128, 120)
        Me.edDestinatarioIndirizzo.Name = "edDestinatarioIndirizzo"
        Me.edDestinatarioIndirizzo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDestinatarioIndirizzo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDestinatarioIndirizzo.Properties.AutoHeight = False
        Me.edDestinatarioIndirizzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDestinatarioIndirizzo.Properties.MaxLength = 65536
        Me.edDestinatarioIndirizzo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDestinatarioIndirizzo.Size = New System.Drawing.Size(252, 20)
        '
        'lbDestinatarioCitta
        '
        Me.lbDestinatarioCitta.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioCitta.Location = New System.Drawing.Point(4, 168)
        Me.lbDestinatarioCitta.Name = "lbDestinatarioCitta"
        Me.lbDestinatarioCitta.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioCitta.Size = New System.Drawing.Size(120, 20)
        Me.lbDestinatarioCitta.Text = "Città (5f)"
        Me.lbDestinatarioCitta.UseMnemonic = False
        '
        'lbDestinatarioNumeroCivico
        '
        Me.lbDestinatarioNumeroCivico.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioNumeroCivico.Location = New System.Drawing.Point(4, 144)
        Me.lbDestinatarioNumeroCivico.Name = "lbDestinatarioNumeroCivico"
        Me.lbDestinatarioNumeroCivico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioNumeroCivico.Size = New System.Drawing.Size(120, 20)
        Me.lbDestinatarioNumeroCivico.Text = "Numero civico (5d)"
        Me.lbDestinatarioNumeroCivico.UseMnemonic = False
        '
        'lbDestinatarioLinguaDescrizioni
        '
        Me.lbDestinatarioLinguaDescrizioni.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioLinguaDescrizioni.Location = New System.Drawing.Point(4, 216)
        Me.lbDestinatarioLinguaDescrizioni.Name = "lbDestinatarioLinguaDescrizioni"
        Me.lbDestinatarioLinguaDescrizioni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioLinguaDescrizioni.Size = New System.Drawing.Size(120, 20)
        Me.lbDestinatarioLinguaDescrizioni.Text = "Lingua descrizioni (5g)"
        Me.lbDestinatarioLinguaDescrizioni.UseMnemonic = False
        '
        'lbDestinatarioCap
        '
        Me.lbDestinatarioCap.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioCap.Location = New System.Drawing.Point(260, 144)
        Me.lbDestinatarioCap.Name = "lbDestinatarioCap"
        Me.lbDestinatarioCap.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioCap.Size = New System.Drawing.Size(90, 20)
        Me.lbDestinatarioCap.Text = "CAP (5e)"
        Me.lbDestinatarioCap.UseMnemonic = False
        '
        'lbDestinatarioIndirizzo
        '
        Me.lbDestinatarioIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioIndirizzo.Location = New System.Drawing.Point(4, 120)
        Me.lbDestinatarioIndirizzo.Name = "lbDestinatarioIndirizzo"
        Me.lbDestinatarioIndirizzo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioIndirizzo.Size = New System.Drawing.Size(120, 20)
        Me.lbDestinatarioIndirizzo.Text = "Indirizzo (5c)"
        Me.lbDestinatarioIndirizzo.UseMnemonic = False
        '
        'edDestinatarioDenominazione
        '
        Me.edDestinatarioDenominazione.EditValue = ""
        Me.edDestinatarioDenominazione.Location = New System.Drawing.Point(128, 96)
        Me.edDestinatarioDenominazione.Name = "edDestinatarioDenominazione"
        Me.edDestinatarioDenominazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDestinatarioDenominazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDestinatarioDenominazione.Properties.AutoHeight = False
        Me.edDestinatarioDenominazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDestinatarioDenominazione.Properties.MaxLength = 65536
        Me.edDestinatarioDenominazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDestinatarioDenominazione.Size = New System.Drawing.Size(320, 20)
        '
        'lbDestinatarioDenominazione
        '
        Me.lbDestinatarioDenominazione.BackColor = System.Drawing.Color.Transparent
        Me.lbDestinatarioDenominazione.Location = New System.Drawing.Point(4, 96)
        Me.lbDestinatarioDenominazione.Name = "lbDestinatarioDenominazione"
        Me.lbDestinatarioDenominazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbDestinatarioDenominazione.Size = New System.Drawing.Size(120, 20)
        Me.lbDestinatarioDenominazione.Text = "Denominazione (5b)"
        Me.lbDestinatarioDenominazione.UseMnemonic = False
        '
        'lbAn_hhaccisa
        '
        Me.lbAn_hhaccisa.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhaccisa.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_hhaccisa.Name = "lbAn_hhaccisa"
        Me.lbAn_hhaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhaccisa.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhaccisa.Text = "Codice accisa (5a)"
        Me.lbAn_hhaccisa.UseMnemonic = False
        '
        'lbAn_hhufficiodestinazione
        '
        Me.lbAn_hhufficiodestinazione.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhufficiodestinazione.Location = New System.Drawing.Point(4, 48)
        Me.lbAn_hhufficiodestinazione.Name = "lbAn_hhufficiodestinazione"
        Me.lbAn_hhufficiodestinazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhufficiodestinazione.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhufficiodestinazione.Text = "Ufficio destin. (8a)"
        Me.lbAn_hhufficiodestinazione.UseMnemonic = False
        '
        'lbAn_hhstatoaccisa
        '
        Me.lbAn_hhstatoaccisa.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhstatoaccisa.Location = New System.Drawing.Point(4, 72)
        Me.lbAn_hhstatoaccisa.Name = "lbAn_hhstatoaccisa"
        Me.lbAn_hhstatoaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhstatoaccisa.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhstatoaccisa.Text = "Stato calcolo accisa"
        Me.lbAn_hhstatoaccisa.UseMnemonic = False
        '
        'edAn_hhaccisa
        '
        Me.edAn_hhaccisa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_hhaccisa.EditValue = ""
        Me.edAn_hhaccisa.Location = New System.Drawing.Point(128, 24)
        Me.edAn_hhaccisa.Name = "edAn_hhaccisa"
        Me.edAn_hhaccisa.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_hhaccisa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edAn_hhaccisa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_hhaccisa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_hhaccisa.Properties.AutoHeight = False
        Me.edAn_hhaccisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_hhaccisa.Properties.MaxLength = 65536
        Me.edAn_hhaccisa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_hhaccisa.Size = New System.Drawing.Size(150, 20)
        '
        'edAn_hhufficiodestinazione
        '
        Me.edAn_hhufficiodestinazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_hhufficiodestinazione.EditValue = ""
        Me.edAn_hhufficiodestinazione.Location = New System.Drawing.Point(128, 48)
        Me.edAn_hhufficiodestinazione.Name = "edAn_hhufficiodestinazione"
        Me.edAn_hhufficiodestinazione.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_hhufficiodestinazione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edAn_hhufficiodestinazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_hhufficiodestinazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_hhufficiodestinazione.Properties.AutoHeight = False
        Me.edAn_hhufficiodestinazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_hhufficiodestinazione.Properties.MaxLength = 65536
        Me.edAn_hhufficiodestinazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_hhufficiodestinazione.Size = New System.Drawing.Size(150, 20)
        '
        'edAn_hhstatoaccisa
        '
        Me.edAn_hhstatoaccisa.EditValue = ""
        Me.edAn_hhstatoaccisa.Location = New System.Drawing.Point(128, 72)
        Me.edAn_hhstatoaccisa.Name = "edAn_hhstatoaccisa"
        Me.edAn_hhstatoaccisa.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_hhstatoaccisa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edAn_hhstatoaccisa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_hhstatoaccisa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_hhstatoaccisa.Properties.AutoHeight = False
        Me.edAn_hhstatoaccisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_hhstatoaccisa.Properties.MaxLength = 65536
        Me.edAn_hhstatoaccisa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_hhstatoaccisa.Size = New System.Drawing.Size(88, 20)
        '
        'lbXx_hhstatoaccisa
        '
        Me.lbXx_hhstatoaccisa.AutoEllipsis = True
        Me.lbXx_hhstatoaccisa.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_hhstatoaccisa.Location = New System.Drawing.Point(223, 72)
        Me.lbXx_hhstatoaccisa.Name = "lbXx_hhstatoaccisa"
        Me.lbXx_hhstatoaccisa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.TopBottom
        Me.lbXx_hhstatoaccisa.Size = New System.Drawing.Size(225, 20)
        Me.lbXx_hhstatoaccisa.UseMnemonic = False
        '
        'fmEADLuogoDestinazione
        '
        Me.fmEADLuogoDestinazione.AllowDrop = True
        Me.fmEADLuogoDestinazione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEADLuogoDestinazione.Appearance.Options.UseBackColor = True
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneStato)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edLuogoDestinazioneStato)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbxx_LuogoDestinazioneStato)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.cbLuogoDestinazioneLinguaDescrizioni)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edLuogoDestinazioneCitta)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edLuogoDestinazioneCap)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edLuogoDestinazioneNumeroCivico)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edLuogoDestinazioneIndirizzo)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneCitta)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneNumeroCivico)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneLinguaDescrizioni)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneCap)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneIndirizzo)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edLuogoDestinazioneDenominazione)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbLuogoDestinazioneDenominazione)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.edAn_hhaccisa2)
        Me.fmEADLuogoDestinazione.Controls.Add(Me.lbAn_hhaccisa2)
        Me.fmEADLuogoDestinazione.Location = New System.Drawing.Point(4, 516)
        Me.fmEADLuogoDestinazione.Margin = New System.Windows.Forms.Padding(4)
        Me.fmEADLuogoDestinazione.Name = "fmEADLuogoDestinazione"
        Me.fmEADLuogoDestinazione.Size = New System.Drawing.Size(456, 248)
        Me.fmEADLuogoDestinazione.Text = "LUOGO DESTINATAZIONE EAD"
        Me.fmEADLuogoDestinazione.Tile = True
        Me.fmEADLuogoDestinazione.TileIndex = 2
        '
        'lbLuogoDestinazioneStato
        '
        Me.lbLuogoDestinazioneStato.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneStato.Location = New System.Drawing.Point(4, 144)
        Me.lbLuogoDestinazioneStato.Name = "lbLuogoDestinazioneStato"
        Me.lbLuogoDestinazioneStato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneStato.Size = New System.Drawing.Size(120, 20)
        Me.lbLuogoDestinazioneStato.Text = "Stato estero"
        Me.lbLuogoDestinazioneStato.UseMnemonic = False
        '
        'edLuogoDestinazioneStato
        '
        Me.edLuogoDestinazioneStato.EditValue = ""
        Me.edLuogoDestinazioneStato.Location = New System.Drawing.Point(128, 144)
        Me.edLuogoDestinazioneStato.Name = "edLuogoDestinazioneStato"
        Me.edLuogoDestinazioneStato.Properties.Appearance.Options.UseTextOptions = True
        Me.edLuogoDestinazioneStato.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edLuogoDestinazioneStato.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLuogoDestinazioneStato.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLuogoDestinazioneStato.Properties.AutoHeight = False
        Me.edLuogoDestinazioneStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLuogoDestinazioneStato.Properties.MaxLength = 65536
        Me.edLuogoDestinazioneStato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLuogoDestinazioneStato.Size = New System.Drawing.Size(88, 20)
        '
        'lbxx_LuogoDestinazioneStato
        '
        Me.lbxx_LuogoDestinazioneStato.AutoEllipsis = True
        Me.lbxx_LuogoDestinazioneStato.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_LuogoDestinazioneStato.Location = New System.Drawing.Point(223, 144)
        Me.lbxx_LuogoDestinazioneStato.Name = "lbxx_LuogoDestinazioneStato"
        Me.lbxx_LuogoDestinazioneStato.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.TopBottom
        Me.lbxx_LuogoDestinazioneStato.Size = New System.Drawing.Size(225, 20)
        Me.lbxx_LuogoDestinazioneStato.UseMnemonic = False
        '
        'cbLuogoDestinazioneLinguaDescrizioni
        '
        Me.cbLuogoDestinazioneLinguaDescrizioni.EditValue = ""
        Me.cbLuogoDestinazioneLinguaDescrizioni.Location = New System.Drawing.Point(128, 168)
        Me.cbLuogoDestinazioneLinguaDescrizioni.Name = "cbLuogoDestinazioneLinguaDescrizioni"
        Me.cbLuogoDestinazioneLinguaDescrizioni.Properties.AutoHeight = False
        Me.cbLuogoDestinazioneLinguaDescrizioni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbLuogoDestinazioneLinguaDescrizioni.Properties.DropDownRows = 30
        Me.cbLuogoDestinazioneLinguaDescrizioni.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbLuogoDestinazioneLinguaDescrizioni.Size = New System.Drawing.Size(256, 20)
        '
        'edLuogoDestinazioneCitta
        '
        Me.edLuogoDestinazioneCitta.EditValue = ""
        Me.edLuogoDestinazioneCitta.Location = New System.Drawing.Point(128, 120)
        Me.edLuogoDestinazioneCitta.Name = "edLuogoDestinazioneCitta"
        Me.edLuogoDestinazioneCitta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLuogoDestinazioneCitta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLuogoDestinazioneCitta.Properties.AutoHeight = False
        Me.edLuogoDestinazioneCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLuogoDestinazioneCitta.Properties.MaxLength = 65536
        Me.edLuogoDestinazioneCitta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLuogoDestinazioneCitta.Size = New System.Drawing.Size(320, 20)
        '
        'edLuogoDestinazioneCap
        '
        Me.edLuogoDestinazioneCap.EditValue = ""
        Me.edLuogoDestinazioneCap.Location = New System.Drawing.Point(356, 96)
        Me.edLuogoDestinazioneCap.Name = "edLuogoDestinazioneCap"
        Me.edLuogoDestinazioneCap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLuogoDestinazioneCap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLuogoDestinazioneCap.Properties.AutoHeight = False
        Me.edLuogoDestinazioneCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLuogoDestinazioneCap.Properties.MaxLength = 65536
        Me.edLuogoDestinazioneCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLuogoDestinazioneCap.Size = New System.Drawing.Size(92, 20)
        '
        'edLuogoDestinazioneNumeroCivico
        '
        Me.edLuogoDestinazioneNumeroCivico.EditValue = ""
        Me.edLuogoDestinazioneNumeroCivico.Location = New System.Drawing.Point(128, 96)
        Me.edLuogoDestinazioneNumeroCivico.Name = "edLuogoDestinazioneNumeroCivico"
        Me.edLuogoDestinazioneNumeroCivico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLuogoDestinazioneNumeroCivico.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLuogoDestinazioneNumeroCivico.Properties.AutoHeight = False
        Me.edLuogoDestinazioneNumeroCivico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLuogoDestinazioneNumeroCivico.Properties.MaxLength = 65536
        Me.edLuogoDestinazioneNumeroCivico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLuogoDestinazioneNumeroCivico.Size = New System.Drawing.Size(96, 20)
        '
        'edLuogoDestinazioneIndirizzo
        '
        Me.edLuogoDestinazioneIndirizzo.EditValue = ""
        Me.edLuogoDestinazioneIndirizzo.Location = New System.Drawing.Point(128, 72)
        Me.edLuogoDestinazioneIndirizzo.Name = "edLuogoDestinazioneIndirizzo"
        Me.edLuogoDestinazioneIndirizzo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLuogoDestinazioneIndirizzo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLuogoDestinazioneIndirizzo.Properties.AutoHeight = False
        Me.edLuogoDestinazioneIndirizzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLuogoDestinazioneIndirizzo.Properties.MaxLength = 65536
        Me.edLuogoDestinazioneIndirizzo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLuogoDestinazioneIndirizzo.Size = New System.Drawing.Size(320, 20)
        '
        'lbLuogoDestinazioneCitta
        '
        Me.lbLuogoDestinazioneCitta.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneCitta.Location = New System.Drawing.Point(4, 120)
        Me.lbLuogoDestinazioneCitta.Name = "lbLuogoDestinazioneCitta"
        Me.lbLuogoDestinazioneCitta.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneCitta.Size = New System.Drawing.Size(120, 20)
        Me.lbLuogoDestinazioneCitta.Text = "Città (7f)"
        Me.lbLuogoDestinazioneCitta.UseMnemonic = False
        '
        'lbLuogoDestinazioneNumeroCivico
        '
        Me.lbLuogoDestinazioneNumeroCivico.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneNumeroCivico.Location = New System.Drawing.Point(4, 96)
        Me.lbLuogoDestinazioneNumeroCivico.Name = "lbLuogoDestinazioneNumeroCivico"
        Me.lbLuogoDestinazioneNumeroCivico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneNumeroCivico.Size = New System.Drawing.Size(120, 20)
        Me.lbLuogoDestinazioneNumeroCivico.Text = "Numero civico (7d)"
        Me.lbLuogoDestinazioneNumeroCivico.UseMnemonic = False
        '
        'lbLuogoDestinazioneLinguaDescrizioni
        '
        Me.lbLuogoDestinazioneLinguaDescrizioni.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneLinguaDescrizioni.Location = New System.Drawing.Point(4, 168)
        Me.lbLuogoDestinazioneLinguaDescrizioni.Name = "lbLuogoDestinazioneLinguaDescrizioni"
        Me.lbLuogoDestinazioneLinguaDescrizioni.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneLinguaDescrizioni.Size = New System.Drawing.Size(118, 20)
        Me.lbLuogoDestinazioneLinguaDescrizioni.Text = "Lingua descrizioni (7g)"
        Me.lbLuogoDestinazioneLinguaDescrizioni.UseMnemonic = False
        '
        'lbLuogoDestinazioneCap
        '
        Me.lbLuogoDestinazioneCap.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneCap.Location = New System.Drawing.Point(260, 96)
        Me.lbLuogoDestinazioneCap.Name = "lbLuogoDestinazioneCap"
        Me.lbLuogoDestinazioneCap.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneCap.Size = New System.Drawing.Size(90, 20)
        Me.lbLuogoDestinazioneCap.Text = "CAP (7e)"
        Me.lbLuogoDestinazioneCap.UseMnemonic = False
        '
        'lbLuogoDestinazioneIndirizzo
        '
        Me.lbLuogoDestinazioneIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneIndirizzo.Location = New System.Drawing.Point(4, 72)
        Me.lbLuogoDestinazioneIndirizzo.Name = "lbLuogoDestinazioneIndirizzo"
        Me.lbLuogoDestinazioneIndirizzo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneIndirizzo.Size = New System.Drawing.Size(120, 20)
        Me.lbLuogoDestinazioneIndirizzo.Text = "Indirizzo (7c)"
        Me.lbLuogoDestinazioneIndirizzo.UseMnemonic = False
        '
        'edLuogoDestinazioneDenominazione
        '
        Me.edLuogoDestinazioneDenominazione.EditValue = ""
        Me.edLuogoDestinazioneDenominazione.Location = New System.Drawing.Point(128, 48)
        Me.edLuogoDestinazioneDenominazione.Name = "edLuogoDestinazioneDenominazione"
        Me.edLuogoDestinazioneDenominazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edLuogoDestinazioneDenominazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edLuogoDestinazioneDenominazione.Properties.AutoHeight = False
        Me.edLuogoDestinazioneDenominazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edLuogoDestinazioneDenominazione.Properties.MaxLength = 65536
        Me.edLuogoDestinazioneDenominazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLuogoDestinazioneDenominazione.Size = New System.Drawing.Size(320, 20)
        '
        'lbLuogoDestinazioneDenominazione
        '
        Me.lbLuogoDestinazioneDenominazione.BackColor = System.Drawing.Color.Transparent
        Me.lbLuogoDestinazioneDenominazione.Location = New System.Drawing.Point(4, 48)
        Me.lbLuogoDestinazioneDenominazione.Name = "lbLuogoDestinazioneDenominazione"
        Me.lbLuogoDestinazioneDenominazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbLuogoDestinazioneDenominazione.Size = New System.Drawing.Size(120, 20)
        Me.lbLuogoDestinazioneDenominazione.Text = "Denominazione (7b)"
        Me.lbLuogoDestinazioneDenominazione.UseMnemonic = False
        '
        'edAn_hhaccisa2
        '
        Me.edAn_hhaccisa2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAn_hhaccisa2.EditValue = ""
        Me.edAn_hhaccisa2.Location = New System.Drawing.Point(128, 24)
        Me.edAn_hhaccisa2.Name = "edAn_hhaccisa2"
        Me.edAn_hhaccisa2.Properties.Appearance.Options.UseTextOptions = True
        Me.edAn_hhaccisa2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edAn_hhaccisa2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAn_hhaccisa2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAn_hhaccisa2.Properties.AutoHeight = False
        Me.edAn_hhaccisa2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAn_hhaccisa2.Properties.MaxLength = 65536
        Me.edAn_hhaccisa2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAn_hhaccisa2.Size = New System.Drawing.Size(150, 20)
        '
        'lbAn_hhaccisa2
        '
        Me.lbAn_hhaccisa2.BackColor = System.Drawing.Color.Transparent
        Me.lbAn_hhaccisa2.Location = New System.Drawing.Point(4, 24)
        Me.lbAn_hhaccisa2.Name = "lbAn_hhaccisa2"
        Me.lbAn_hhaccisa2.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbAn_hhaccisa2.Size = New System.Drawing.Size(120, 20)
        Me.lbAn_hhaccisa2.Text = "Codice accisa (7a)"
        Me.lbAn_hhaccisa2.UseMnemonic = False
        '
        'fmEADTrasporto
        '
        Me.fmEADTrasporto.AllowDrop = True
        Me.fmEADTrasporto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEADTrasporto.Appearance.Options.UseBackColor = True
        Me.fmEADTrasporto.Controls.Add(Me.edxx_hhduratatrasporto)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhresponsabile)
        Me.fmEADTrasporto.Controls.Add(Me.cbxx_hhresponsabile)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhumtrasporto)
        Me.fmEADTrasporto.Controls.Add(Me.cbxx_hhumtrasporto)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhduratatrasporto)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhtrasportomod)
        Me.fmEADTrasporto.Controls.Add(Me.cbxx_hhtrasportomod)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhtrasportounita)
        Me.fmEADTrasporto.Controls.Add(Me.cbxx_hhtrasportounita)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhtrasportotarga)
        Me.fmEADTrasporto.Controls.Add(Me.edxx_hhtrasportotarga)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhtipologiaspeditore)
        Me.fmEADTrasporto.Controls.Add(Me.cbxx_hhtipologiaspeditore)
        Me.fmEADTrasporto.Controls.Add(Me.cbxx_hhtrasportoinfolingua)
        Me.fmEADTrasporto.Controls.Add(Me.edxx_hhtrasportoinfo)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhtrasportoinfolingua)
        Me.fmEADTrasporto.Controls.Add(Me.lbxx_hhtrasportoinfo)
        Me.fmEADTrasporto.Location = New System.Drawing.Point(4, 772)
        Me.fmEADTrasporto.Margin = New System.Windows.Forms.Padding(4)
        Me.fmEADTrasporto.Name = "fmEADTrasporto"
        Me.fmEADTrasporto.Size = New System.Drawing.Size(456, 248)
        Me.fmEADTrasporto.Text = "DATI TRASPORTO"
        Me.fmEADTrasporto.Tile = True
        Me.fmEADTrasporto.TileIndex = 3
        '
        'edxx_hhduratatrasporto
        '
        Me.edxx_hhduratatrasporto.EditValue = ""
        Me.edxx_hhduratatrasporto.Location = New System.Drawing.Point(388, 72)
        Me.edxx_hhduratatrasporto.Name = "edxx_hhduratatrasporto"
        Me.edxx_hhduratatrasporto.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhduratatrasporto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edxx_hhduratatrasporto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhduratatrasporto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhduratatrasporto.Properties.AutoHeight = False
        Me.edxx_hhduratatrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhduratatrasporto.Properties.MaxLength = 65536
        Me.edxx_hhduratatrasporto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhduratatrasporto.Size = New System.Drawing.Size(60, 20)
        '
        'lbxx_hhresponsabile
        '
        Me.lbxx_hhresponsabile.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhresponsabile.Location = New System.Drawing.Point(4, 48)
        Me.lbxx_hhresponsabile.Name = "lbxx_hhresponsabile"
        Me.lbxx_hhresponsabile.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhresponsabile.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhresponsabile.Text = "Responsabile (1c)"
        Me.lbxx_hhresponsabile.UseMnemonic = False
        '
        'cbxx_hhresponsabile
        '
        Me.cbxx_hhresponsabile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhresponsabile.Location = New System.Drawing.Point(128, 48)
        Me.cbxx_hhresponsabile.Name = "cbxx_hhresponsabile"
        Me.cbxx_hhresponsabile.Properties.AutoHeight = False
        Me.cbxx_hhresponsabile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhresponsabile.Properties.DropDownRows = 10
        Me.cbxx_hhresponsabile.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhresponsabile.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhumtrasporto
        '
        Me.lbxx_hhumtrasporto.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhumtrasporto.Location = New System.Drawing.Point(4, 72)
        Me.lbxx_hhumtrasporto.Name = "lbxx_hhumtrasporto"
        Me.lbxx_hhumtrasporto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhumtrasporto.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhumtrasporto.Text = "U.M. durata  (1b)"
        Me.lbxx_hhumtrasporto.UseMnemonic = False
        '
        'cbxx_hhumtrasporto
        '
        Me.cbxx_hhumtrasporto.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhumtrasporto.Location = New System.Drawing.Point(128, 72)
        Me.cbxx_hhumtrasporto.Name = "cbxx_hhumtrasporto"
        Me.cbxx_hhumtrasporto.Properties.AutoHeight = False
        Me.cbxx_hhumtrasporto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhumtrasporto.Properties.DropDownRows = 10
        Me.cbxx_hhumtrasporto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhumtrasporto.Size = New System.Drawing.Size(100, 20)
        '
        'lbxx_hhduratatrasporto
        '
        Me.lbxx_hhduratatrasporto.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhduratatrasporto.Location = New System.Drawing.Point(260, 72)
        Me.lbxx_hhduratatrasporto.Name = "lbxx_hhduratatrasporto"
        Me.lbxx_hhduratatrasporto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhduratatrasporto.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhduratatrasporto.Text = "Durata trasporto (1b)"
        Me.lbxx_hhduratatrasporto.UseMnemonic = False
        '
        'lbxx_hhtrasportomod
        '
        Me.lbxx_hhtrasportomod.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportomod.Location = New System.Drawing.Point(4, 96)
        Me.lbxx_hhtrasportomod.Name = "lbxx_hhtrasportomod"
        Me.lbxx_hhtrasportomod.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportomod.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportomod.Text = "Modo trasporto (13a)"
        Me.lbxx_hhtrasportomod.UseMnemonic = False
        '
        'cbxx_hhtrasportomod
        '
        Me.cbxx_hhtrasportomod.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhtrasportomod.Location = New System.Drawing.Point(128, 96)
        Me.cbxx_hhtrasportomod.Name = "cbxx_hhtrasportomod"
        Me.cbxx_hhtrasportomod.Properties.AutoHeight = False
        Me.cbxx_hhtrasportomod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhtrasportomod.Properties.DropDownRows = 10
        Me.cbxx_hhtrasportomod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhtrasportomod.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtrasportounita
        '
        Me.lbxx_hhtrasportounita.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportounita.Location = New System.Drawing.Point(4, 120)
        Me.lbxx_hhtrasportounita.Name = "lbxx_hhtrasportounita"
        Me.lbxx_hhtrasportounita.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportounita.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportounita.Text = "Mezzo trasporto (16a)"
        Me.lbxx_hhtrasportounita.UseMnemonic = False
        '
        'cbxx_hhtrasportounita
        '
        Me.cbxx_hhtrasportounita.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhtrasportounita.Location = New System.Drawing.Point(128, 120)
        Me.cbxx_hhtrasportounita.Name = "cbxx_hhtrasportounita"
        Me.cbxx_hhtrasportounita.Properties.AutoHeight = False
        Me.cbxx_hhtrasportounita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhtrasportounita.Properties.DropDownRows = 10
        Me.cbxx_hhtrasportounita.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhtrasportounita.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtrasportotarga
        '
        Me.lbxx_hhtrasportotarga.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportotarga.Location = New System.Drawing.Point(4, 144)
        Me.lbxx_hhtrasportotarga.Name = "lbxx_hhtrasportotarga"
        Me.lbxx_hhtrasportotarga.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportotarga.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportotarga.Text = "Targa veicolo (16b)"
        Me.lbxx_hhtrasportotarga.UseMnemonic = False
        '
        'edxx_hhtrasportotarga
        '
        Me.edxx_hhtrasportotarga.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportotarga.EditValue = ""
        Me.edxx_hhtrasportotarga.Location = New System.Drawing.Point(128, 144)
        Me.edxx_hhtrasportotarga.Name = "edxx_hhtrasportotarga"
        Me.edxx_hhtrasportotarga.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportotarga.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportotarga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportotarga.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportotarga.Properties.AutoHeight = False
        Me.edxx_hhtrasportotarga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportotarga.Properties.MaxLength = 65536
        Me.edxx_hhtrasportotarga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportotarga.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtipologiaspeditore
        '
        Me.lbxx_hhtipologiaspeditore.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtipologiaspeditore.Location = New System.Drawing.Point(4, 24)
        Me.lbxx_hhtipologiaspeditore.Name = "lbxx_hhtipologiaspeditore"
        Me.lbxx_hhtipologiaspeditore.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtipologiaspeditore.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtipologiaspeditore.Text = "Tipo speditore (9d)"
        Me.lbxx_hhtipologiaspeditore.UseMnemonic = False
        '
        'cbxx_hhtipologiaspeditore
        '
        Me.cbxx_hhtipologiaspeditore.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhtipologiaspeditore.Location = New System.Drawing.Point(128, 24)
        Me.cbxx_hhtipologiaspeditore.Name = "cbxx_hhtipologiaspeditore"
        Me.cbxx_hhtipologiaspeditore.Properties.AutoHeight = False
        Me.cbxx_hhtipologiaspeditore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhtipologiaspeditore.Properties.DropDownRows = 10
        Me.cbxx_hhtipologiaspeditore.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhtipologiaspeditore.Size = New System.Drawing.Size(320, 20)
        '
        'cbxx_hhtrasportoinfolingua
        '
        Me.cbxx_hhtrasportoinfolingua.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhtrasportoinfolingua.Location = New System.Drawing.Point(128, 192)
        Me.cbxx_hhtrasportoinfolingua.Name = "cbxx_hhtrasportoinfolingua"
        Me.cbxx_hhtrasportoinfolingua.Properties.AutoHeight = False
        Me.cbxx_hhtrasportoinfolingua.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhtrasportoinfolingua.Properties.DropDownRows = 10
        Me.cbxx_hhtrasportoinfolingua.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhtrasportoinfolingua.Size = New System.Drawing.Size(320, 20)
        '
        'edxx_hhtrasportoinfo
        '
        Me.edxx_hhtrasportoinfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportoinfo.EditValue = ""
        Me.edxx_hhtrasportoinfo.Location = New System.Drawing.Point(128, 168)
        Me.edxx_hhtrasportoinfo.Name = "edxx_hhtrasportoinfo"
        Me.edxx_hhtrasportoinfo.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportoinfo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportoinfo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportoinfo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportoinfo.Properties.AutoHeight = False
        Me.edxx_hhtrasportoinfo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportoinfo.Properties.MaxLength = 65536
        Me.edxx_hhtrasportoinfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportoinfo.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtrasportoinfolingua
        '
        Me.lbxx_hhtrasportoinfolingua.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportoinfolingua.Location = New System.Drawing.Point(4, 192)
        Me.lbxx_hhtrasportoinfolingua.Name = "lbxx_hhtrasportoinfolingua"
        Me.lbxx_hhtrasportoinfolingua.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportoinfolingua.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportoinfolingua.Text = "Lingua (16g)"
        Me.lbxx_hhtrasportoinfolingua.UseMnemonic = False
        '
        'lbxx_hhtrasportoinfo
        '
        Me.lbxx_hhtrasportoinfo.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportoinfo.Location = New System.Drawing.Point(4, 168)
        Me.lbxx_hhtrasportoinfo.Name = "lbxx_hhtrasportoinfo"
        Me.lbxx_hhtrasportoinfo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportoinfo.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportoinfo.Text = "Info agg. (16f)"
        Me.lbxx_hhtrasportoinfo.UseMnemonic = False
        '
        'fmEADTrasportatore
        '
        Me.fmEADTrasportatore.AllowDrop = True
        Me.fmEADTrasportatore.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEADTrasportatore.Appearance.Options.UseBackColor = True
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportopiva)
        Me.fmEADTrasportatore.Controls.Add(Me.edxx_hhtrasportopiva)
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportodenominazione)
        Me.fmEADTrasportatore.Controls.Add(Me.edxx_hhtrasportodenominazione)
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportoindirizzo)
        Me.fmEADTrasportatore.Controls.Add(Me.edxx_hhtrasportoindirizzo)
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportoncivico)
        Me.fmEADTrasportatore.Controls.Add(Me.edxx_hhtrasportoncivico)
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportocap)
        Me.fmEADTrasportatore.Controls.Add(Me.edxx_hhtrasportocap)
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportocitta)
        Me.fmEADTrasportatore.Controls.Add(Me.edxx_hhtrasportocitta)
        Me.fmEADTrasportatore.Controls.Add(Me.lbxx_hhtrasportolingua)
        Me.fmEADTrasportatore.Controls.Add(Me.cbxx_hhtrasportolingua)
        Me.fmEADTrasportatore.Location = New System.Drawing.Point(4, 1028)
        Me.fmEADTrasportatore.Margin = New System.Windows.Forms.Padding(4)
        Me.fmEADTrasportatore.Name = "fmEADTrasportatore"
        Me.fmEADTrasportatore.Size = New System.Drawing.Size(456, 248)
        Me.fmEADTrasportatore.Text = "TRASPORTATORE"
        Me.fmEADTrasportatore.Tile = True
        Me.fmEADTrasportatore.TileIndex = 4
        '
        'lbxx_hhtrasportopiva
        '
        Me.lbxx_hhtrasportopiva.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportopiva.Location = New System.Drawing.Point(4, 24)
        Me.lbxx_hhtrasportopiva.Name = "lbxx_hhtrasportopiva"
        Me.lbxx_hhtrasportopiva.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportopiva.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportopiva.Text = "Partita IVA (15a)"
        Me.lbxx_hhtrasportopiva.UseMnemonic = False
        '
        'edxx_hhtrasportopiva
        '
        Me.edxx_hhtrasportopiva.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportopiva.EditValue = ""
        Me.edxx_hhtrasportopiva.Location = New System.Drawing.Point(128, 24)
        Me.edxx_hhtrasportopiva.Name = "edxx_hhtrasportopiva"
        Me.edxx_hhtrasportopiva.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportopiva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportopiva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportopiva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportopiva.Properties.AutoHeight = False
        Me.edxx_hhtrasportopiva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportopiva.Properties.MaxLength = 65536
        Me.edxx_hhtrasportopiva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportopiva.Size = New System.Drawing.Size(148, 20)
        '
        'lbxx_hhtrasportodenominazione
        '
        Me.lbxx_hhtrasportodenominazione.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportodenominazione.Location = New System.Drawing.Point(4, 48)
        Me.lbxx_hhtrasportodenominazione.Name = "lbxx_hhtrasportodenominazione"
        Me.lbxx_hhtrasportodenominazione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportodenominazione.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportodenominazione.Text = "Denominazione (15b)"
        Me.lbxx_hhtrasportodenominazione.UseMnemonic = False
        '
        'edxx_hhtrasportodenominazione
        '
        Me.edxx_hhtrasportodenominazione.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportodenominazione.EditValue = ""
        Me.edxx_hhtrasportodenominazione.Location = New System.Drawing.Point(128, 48)
        Me.edxx_hhtrasportodenominazione.Name = "edxx_hhtrasportodenominazione"
        Me.edxx_hhtrasportodenominazione.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportodenominazione.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportodenominazione.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportodenominazione.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportodenominazione.Properties.AutoHeight = False
        Me.edxx_hhtrasportodenominazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportodenominazione.Properties.MaxLength = 65536
        Me.edxx_hhtrasportodenominazione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportodenominazione.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtrasportoindirizzo
        '
        Me.lbxx_hhtrasportoindirizzo.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportoindirizzo.Location = New System.Drawing.Point(4, 72)
        Me.lbxx_hhtrasportoindirizzo.Name = "lbxx_hhtrasportoindirizzo"
        Me.lbxx_hhtrasportoindirizzo.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportoindirizzo.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportoindirizzo.Text = "Indirizzo (15c)"
        Me.lbxx_hhtrasportoindirizzo.UseMnemonic = False
        '
        'edxx_hhtrasportoindirizzo
        '
        Me.edxx_hhtrasportoindirizzo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportoindirizzo.EditValue = ""
        Me.edxx_hhtrasportoindirizzo.Location = New System.Drawing.Point(128, 72)
        Me.edxx_hhtrasportoindirizzo.Name = "edxx_hhtrasportoindirizzo"
        Me.edxx_hhtrasportoindirizzo.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportoindirizzo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportoindirizzo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportoindirizzo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportoindirizzo.Properties.AutoHeight = False
        Me.edxx_hhtrasportoindirizzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportoindirizzo.Properties.MaxLength = 65536
        Me.edxx_hhtrasportoindirizzo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportoindirizzo.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtrasportoncivico
        '
        Me.lbxx_hhtrasportoncivico.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportoncivico.Location = New System.Drawing.Point(4, 96)
        Me.lbxx_hhtrasportoncivico.Name = "lbxx_hhtrasportoncivico"
        Me.lbxx_hhtrasportoncivico.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportoncivico.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportoncivico.Text = "Num. civico (15d)"
        Me.lbxx_hhtrasportoncivico.UseMnemonic = False
        '
        'edxx_hhtrasportoncivico
        '
        Me.edxx_hhtrasportoncivico.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportoncivico.EditValue = ""
        Me.edxx_hhtrasportoncivico.Location = New System.Drawing.Point(128, 96)
        Me.edxx_hhtrasportoncivico.Name = "edxx_hhtrasportoncivico"
        Me.edxx_hhtrasportoncivico.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportoncivico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportoncivico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportoncivico.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportoncivico.Properties.AutoHeight = False
        Me.edxx_hhtrasportoncivico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportoncivico.Properties.MaxLength = 65536
        Me.edxx_hhtrasportoncivico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportoncivico.Size = New System.Drawing.Size(100, 20)
        '
        'lbxx_hhtrasportocap
        '
        Me.lbxx_hhtrasportocap.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportocap.Location = New System.Drawing.Point(234, 96)
        Me.lbxx_hhtrasportocap.Name = "lbxx_hhtrasportocap"
        Me.lbxx_hhtrasportocap.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportocap.Size = New System.Drawing.Size(72, 20)
        Me.lbxx_hhtrasportocap.Text = "CAP (15e)"
        Me.lbxx_hhtrasportocap.UseMnemonic = False
        '
        'edxx_hhtrasportocap
        '
        Me.edxx_hhtrasportocap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportocap.EditValue = ""
        Me.edxx_hhtrasportocap.Location = New System.Drawing.Point(312, 96)
        Me.edxx_hhtrasportocap.Name = "edxx_hhtrasportocap"
        Me.edxx_hhtrasportocap.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportocap.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportocap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportocap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportocap.Properties.AutoHeight = False
        Me.edxx_hhtrasportocap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportocap.Properties.MaxLength = 65536
        Me.edxx_hhtrasportocap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportocap.Size = New System.Drawing.Size(136, 20)
        '
        'lbxx_hhtrasportocitta
        '
        Me.lbxx_hhtrasportocitta.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportocitta.Location = New System.Drawing.Point(4, 120)
        Me.lbxx_hhtrasportocitta.Name = "lbxx_hhtrasportocitta"
        Me.lbxx_hhtrasportocitta.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportocitta.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportocitta.Text = "Città (15f)"
        Me.lbxx_hhtrasportocitta.UseMnemonic = False
        '
        'edxx_hhtrasportocitta
        '
        Me.edxx_hhtrasportocitta.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhtrasportocitta.EditValue = ""
        Me.edxx_hhtrasportocitta.Location = New System.Drawing.Point(128, 120)
        Me.edxx_hhtrasportocitta.Name = "edxx_hhtrasportocitta"
        Me.edxx_hhtrasportocitta.Properties.Appearance.Options.UseTextOptions = True
        Me.edxx_hhtrasportocitta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edxx_hhtrasportocitta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhtrasportocitta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhtrasportocitta.Properties.AutoHeight = False
        Me.edxx_hhtrasportocitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhtrasportocitta.Properties.MaxLength = 65536
        Me.edxx_hhtrasportocitta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhtrasportocitta.Size = New System.Drawing.Size(320, 20)
        '
        'lbxx_hhtrasportolingua
        '
        Me.lbxx_hhtrasportolingua.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhtrasportolingua.Location = New System.Drawing.Point(4, 144)
        Me.lbxx_hhtrasportolingua.Name = "lbxx_hhtrasportolingua"
        Me.lbxx_hhtrasportolingua.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhtrasportolingua.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhtrasportolingua.Text = "Lingua descr. (15g)"
        Me.lbxx_hhtrasportolingua.UseMnemonic = False
        '
        'cbxx_hhtrasportolingua
        '
        Me.cbxx_hhtrasportolingua.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhtrasportolingua.Location = New System.Drawing.Point(128, 144)
        Me.cbxx_hhtrasportolingua.Name = "cbxx_hhtrasportolingua"
        Me.cbxx_hhtrasportolingua.Properties.AutoHeight = False
        Me.cbxx_hhtrasportolingua.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhtrasportolingua.Properties.DropDownRows = 10
        Me.cbxx_hhtrasportolingua.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhtrasportolingua.Size = New System.Drawing.Size(320, 20)
        '
        'fmEADChiusuraSpedizione
        '
        Me.fmEADChiusuraSpedizione.AllowDrop = True
        Me.fmEADChiusuraSpedizione.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmEADChiusuraSpedizione.Appearance.Options.UseBackColor = True
        Me.fmEADChiusuraSpedizione.Controls.Add(Me.ckEt_hhstaracc)
        Me.fmEADChiusuraSpedizione.Controls.Add(Me.lbxx_hhdatachiusura)
        Me.fmEADChiusuraSpedizione.Controls.Add(Me.edxx_hhdatachiusura)
        Me.fmEADChiusuraSpedizione.Controls.Add(Me.lbxx_hhesitospedizione)
        Me.fmEADChiusuraSpedizione.Controls.Add(Me.cbxx_hhesitospedizione)
        Me.fmEADChiusuraSpedizione.Location = New System.Drawing.Point(4, 1284)
        Me.fmEADChiusuraSpedizione.Margin = New System.Windows.Forms.Padding(4)
        Me.fmEADChiusuraSpedizione.Name = "fmEADChiusuraSpedizione"
        Me.fmEADChiusuraSpedizione.Size = New System.Drawing.Size(456, 120)
        Me.fmEADChiusuraSpedizione.Text = "CHIUSURA SPEDIZIONE"
        Me.fmEADChiusuraSpedizione.Tile = True
        Me.fmEADChiusuraSpedizione.TileIndex = 5
        '
        'ckEt_hhstaracc
        '
        Me.ckEt_hhstaracc.Location = New System.Drawing.Point(4, 72)
        Me.ckEt_hhstaracc.Name = "ckEt_hhstaracc"
        Me.ckEt_hhstaracc.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.All
        Me.ckEt_hhstaracc.Properties.AutoHeight = False
        Me.ckEt_hhstaracc.Properties.Caption = "Registro accisa stampato"
        Me.ckEt_hhstaracc.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckEt_hhstaracc.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckEt_hhstaracc.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckEt_hhstaracc.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckEt_hhstaracc.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckEt_hhstaracc.Size = New System.Drawing.Size(172, 20)
        '
        'lbxx_hhdatachiusura
        '
        Me.lbxx_hhdatachiusura.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhdatachiusura.Location = New System.Drawing.Point(4, 24)
        Me.lbxx_hhdatachiusura.Name = "lbxx_hhdatachiusura"
        Me.lbxx_hhdatachiusura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhdatachiusura.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhdatachiusura.Text = "Data chiusura"
        Me.lbxx_hhdatachiusura.UseMnemonic = False
        '
        'edxx_hhdatachiusura
        '
        Me.edxx_hhdatachiusura.Cursor = System.Windows.Forms.Cursors.Default
        Me.edxx_hhdatachiusura.Location = New System.Drawing.Point(128, 24)
        Me.edxx_hhdatachiusura.Name = "edxx_hhdatachiusura"
        Me.edxx_hhdatachiusura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edxx_hhdatachiusura.Properties.Appearance.Options.UseBackColor = True
        Me.edxx_hhdatachiusura.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edxx_hhdatachiusura.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edxx_hhdatachiusura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edxx_hhdatachiusura.Properties.MaxLength = 65536
        Me.edxx_hhdatachiusura.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edxx_hhdatachiusura.Size = New System.Drawing.Size(100, 20)
        '
        'lbxx_hhesitospedizione
        '
        Me.lbxx_hhesitospedizione.BackColor = System.Drawing.Color.Transparent
        Me.lbxx_hhesitospedizione.Location = New System.Drawing.Point(4, 48)
        Me.lbxx_hhesitospedizione.Name = "lbxx_hhesitospedizione"
        Me.lbxx_hhesitospedizione.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.All
        Me.lbxx_hhesitospedizione.Size = New System.Drawing.Size(120, 20)
        Me.lbxx_hhesitospedizione.Text = "Esito spedizione"
        Me.lbxx_hhesitospedizione.UseMnemonic = False
        '
        'cbxx_hhesitospedizione
        '
        Me.cbxx_hhesitospedizione.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbxx_hhesitospedizione.Location = New System.Drawing.Point(128, 48)
        Me.cbxx_hhesitospedizione.Name = "cbxx_hhesitospedizione"
        Me.cbxx_hhesitospedizione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbxx_hhesitospedizione.Properties.DropDownRows = 10
        Me.cbxx_hhesitospedizione.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbxx_hhesitospedizione.Size = New System.Drawing.Size(320, 20)
        '
        'NTSHHCEAD
        '
        Me.Controls.Add(Me.PN15GEAD)
        Me.Name = "NTSHHCEAD"
        Me.Size = New System.Drawing.Size(500, 524)
        CType(Me.PN15GEAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN15GEAD.ResumeLayout(False)
        Me.FLP15GEAD.ResumeLayout(False)
        CType(Me.fmEADRiferimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEADRiferimento.ResumeLayout(False)
        CType(Me.edxx_hhdatfat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhnumfat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEt_hhdaa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_hhtipodestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbAn_hhtipomessaggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_hhcertificatoesenzione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhnumeroarc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmEADDestinatario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEADDestinatario.ResumeLayout(False)
        CType(Me.edDestinatarioStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDestinatarioNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDestinatarioLinguaDescrizioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDestinatarioCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDestinatarioCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDestinatarioIndirizzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDestinatarioDenominazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_hhaccisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_hhufficiodestinazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_hhstatoaccisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmEADLuogoDestinazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEADLuogoDestinazione.ResumeLayout(False)
        CType(Me.edLuogoDestinazioneStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLuogoDestinazioneLinguaDescrizioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLuogoDestinazioneCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLuogoDestinazioneCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLuogoDestinazioneNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLuogoDestinazioneIndirizzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLuogoDestinazioneDenominazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAn_hhaccisa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmEADTrasporto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEADTrasporto.ResumeLayout(False)
        CType(Me.edxx_hhduratatrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhresponsabile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhumtrasporto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhtrasportomod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhtrasportounita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportotarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhtipologiaspeditore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhtrasportoinfolingua.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportoinfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmEADTrasportatore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEADTrasportatore.ResumeLayout(False)
        CType(Me.edxx_hhtrasportopiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportodenominazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportoindirizzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportoncivico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportocap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhtrasportocitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhtrasportolingua.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmEADChiusuraSpedizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmEADChiusuraSpedizione.ResumeLayout(False)
        CType(Me.ckEt_hhstaracc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edxx_hhdatachiusura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxx_hhesitospedizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
