<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NTSHHCEAD
    Inherits SytaVan.NTSUserControl

    'Container di componenti
    Private components As System.ComponentModel.IContainer
    Public oCallParams As CLE__CLDP
    Public oParent As FRM__CHIL

    Public Event EseguiEADRiserva As NTSEventHandler
    Public Event EseguiInvioEADProva As NTSEventHandler
    Public Event EseguiInvioEADReale As NTSEventHandler
    Public Event EseguiEADAggiornaCliente As NTSEventHandler

End Class
