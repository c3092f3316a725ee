' Designer-generated partial user control that declares public call-parameter and parent fields,
' plus a private CLFVEBOLL field.
Imports SytaVan.CLDBO__CACHE
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NTSHHCVUO
    Inherits SytaVan.NTSUserControl

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public oCallParams As CLE__CLDP
    Public oParent As FRM__CHIL

    ''' <summary>
    ''' Dim at class level makes this field private to the class.
    ''' </summary>
    Dim ocleBoll As CLFVEBOLL


End Class
