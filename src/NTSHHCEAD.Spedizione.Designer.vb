Partial Class NTSHHCEAD
    Inherits SytaVan.NTSUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public WithEvents cmdEADRileggiCliente As SytaVan.NTSButton
    Public WithEvents cmdEADRiserva As SytaVan.NTSButton
    Public WithEvents PN15GEAD As SytaVan.NTSPanel
    Public WithEvents FLP15GEAD As SytaVan.NTSFlowLayoutPanel
    Public WithEvents fmEADRiferimento As SytaVan.NTSGroupBox
    Public WithEvents fmEADTrasporto As SytaVan.NTSGroupBox
    Public WithEvents fmEADTrasportatore As SytaVan.NTSGroupBox
    Public WithEvents fmEADChiusuraSpedizione As SytaVan.NTSGroupBox
    Public WithEvents edEt_hhdaa As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_hhdaa As SytaVan.NTSLabel
    Public WithEvents ckEt_hhstaracc As SytaVan.NTSCheckBox
    Public WithEvents edxx_hhnumeroarc As SytaVan.NTSTextBoxStr
    Public WithEvents lbxx_hhnumeroarc As SytaVan.NTSLabel
    Public WithEvents lbxx_hhnumfat As SytaVan.NTSLabel
    Public WithEvents edxx_hhdatfat As SytaVan.NTSTextBoxData
    Public WithEvents lbxx_hhdatfat As SytaVan.NTSLabel
    Public WithEvents lbxx_hhumtrasporto As SytaVan.NTSLabel
    Public WithEvents lbxx_hhduratatrasporto As SytaVan.NTSLabel
    Public WithEvents lbxx_hhresponsabile As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportomod As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportopiva As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportodenominazione As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportoindirizzo As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportoncivico As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportocap As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportocitta As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportolingua As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtipologiaspeditore As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportounita As SytaVan.NTSLabel
    Public WithEvents lbxx_hhtrasportotarga As SytaVan.NTSLabel
    Public WithEvents lbxx_hhdatachiusura As SytaVan.NTSLabel
    Public WithEvents lbxx_hhesitospedizione As SytaVan.NTSLabel
    Public WithEvents cbxx_hhumtrasporto As SytaVan.NTSComboBox
    Public WithEvents cbxx_hhresponsabile As SytaVan.NTSComboBox
    Public WithEvents cbxx_hhtrasportomod As SytaVan.NTSComboBox
    Public WithEvents edxx_hhtrasportopiva As SytaVan.NTSTextBoxStr
    Public WithEvents edxx_hhduratatrasporto As SytaVan.NTSTextBoxNum
    Public WithEvents edxx_hhtrasportodenominazione As SytaVan.NTSTextBoxStr
    Public WithEvents edxx_hhtrasportoindirizzo As SytaVan.NTSTextBoxStr
    Public WithEvents edxx_hhtrasportoncivico As SytaVan.NTSTextBoxStr
    Public WithEvents edxx_hhtrasportocap As SytaVan.NTSTextBoxStr
    Public WithEvents edxx_hhtrasportocitta As SytaVan.NTSTextBoxStr
    Public WithEvents cbxx_hhtrasportolingua As SytaVan.NTSComboBox
    Public WithEvents cbxx_hhtipologiaspeditore As SytaVan.NTSComboBox
    Public WithEvents cbxx_hhtrasportounita As SytaVan.NTSComboBox
    Public WithEvents cbxx_hhesitospedizione As SytaVan.NTSComboBox
    Public WithEvents edxx_hhdatachiusura As SytaVan.NTSTextBoxData
    Public WithEvents edxx_hhtrasportotarga As SytaVan.NTSTextBoxStr
    Public WithEvents cmdInvioEADProva As SytaVan.NTSButton
    Public WithEvents cmdInvioEADReale As SytaVan.NTSButton
    Public WithEvents lbxx_hhtrasportoinfo As SytaVan.NTSLabel
    Public WithEvents edxx_hhtrasportoinfo As SytaVan.NTSTextBoxStr
    Public WithEvents lbxx_hhtrasportoinfolingua As SytaVan.NTSLabel
    Public WithEvents cbxx_hhtrasportoinfolingua As SytaVan.NTSComboBox
    Public WithEvents lbAn_hhaccisa As SytaVan.NTSLabel
    Public WithEvents lbAn_hhaccisa2 As SytaVan.NTSLabel
    Public WithEvents lbAn_hhtipodestinazione As SytaVan.NTSLabel
    Public WithEvents lbAn_hhtipomessaggio As SytaVan.NTSLabel
    Public WithEvents lbAn_hhcertificatoesenzione As SytaVan.NTSLabel
    Public WithEvents lbAn_hhufficiodestinazione As SytaVan.NTSLabel
    Public WithEvents lbAn_hhstatoaccisa As SytaVan.NTSLabel
    Public WithEvents edAn_hhaccisa As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_hhaccisa2 As SytaVan.NTSTextBoxStr
    Public WithEvents cbAn_hhtipodestinazione As SytaVan.NTSComboBox
    Public WithEvents cbAn_hhtipomessaggio As SytaVan.NTSComboBox
    Public WithEvents edAn_hhcertificatoesenzione As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_hhufficiodestinazione As SytaVan.NTSTextBoxStr
    Public WithEvents edAn_hhstatoaccisa As SytaVan.NTSTextBoxStr
    Public WithEvents lbXx_hhstatoaccisa As SytaVan.NTSLabel
    Public WithEvents fmEADDestinatario As SytaVan.NTSGroupBox
    Public WithEvents fmEADLuogoDestinazione As SytaVan.NTSGroupBox
End Class
