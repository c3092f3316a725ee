''' <summary>
''' Plain data classes with preset defaults describe a document, its items, the parties and their
''' depot, packaging and article data. IE815C holds its own DatiImballaggio and DatiArticolo
''' instances. DatiAnagrafica inherits its address fields from DatiIndirizzoBase and owns a
''' DatiDeposito. It takes its role from a type letter passed to its only public constructor.
''' DatiArticolo reduces any logistic unit to one of four codes.
''' </summary>
Public Class IE815I
    Public Property UNITATRASP() As String = "2"
    Public Property INDENTIFUNITATRASP() As String = ""
    Public Property INFOSIGILLI() As String = ""
    Public Property LINGUAINFOSIGILLI() As String = "it"
    Public Property INFOAGGIUNTIVE() As String = ""
    Public Property LINGUAINFOAGGIUNTIVE() As String = "it"
End Class
Public Class IE815C
    Public Property CODICEART() As String = ""
    Public Property CPA() As String = ""
    Public Property NC() As String = ""
    Public Property TARIC() As String = ""
    Public Property CADD() As String = ""
    Public Property QUANTITA() As Decimal = 0
    Public Property QUANTITALOGISTICA() As Decimal = 0
    Public Property PESOLORDO() As Decimal = 0
    Public Property PESONETTO() As Decimal = 0
    Public Property GRADOALCOLICO() As Decimal = 0
    Public Property LINGUACONTRASSFISCALE() As String = "it"
    Public Property LINGUADENOMINAZIONEORIGINE() As String = "it"
    Public Property CAPACITA() As Decimal = 0
    Public Property GARANZIA() As Decimal = 0
    Public Property DESCRICOMM() As String = ""
    Public Property LINGUADESCRICOMM() As String = "it"
    Public Property LINGUAMARCHIOPRODOTTI() As String = "it"
    Public Property LINGUALTREINFO() As String = "it"
    ''' <summary>
    ''' Each IE815C gets its own new DatiImballaggio and DatiArticolo, so items never share these
    ''' objects. Both start non-Nothing, though the public setters allow replacing them.
    ''' </summary>
    Public Property IE815M() As New DatiImballaggio
    Public Property ARTICOLO() As New DatiArticolo
End Class
Public Class DatiAnagrafica
    Inherits DatiIndirizzoBase
    Public Property CODICE() As String = ""
    Public Property CODICEFISCALE() As String = ""
    Public Property PIVA() As String = ""
    Public Property CODICE_T001() As String = "it"
    Public Property CODICE_T015() As String = "1"
    ''' <summary>
    ''' The setter is private, so only the constructor can change this flag after the field
    ''' initialiser sets it to True.
    ''' </summary>
    Public Property CLIENTE() As Boolean
        Get
            Return Me.mCLIENTE
        End Get
        Private Set(ByVal value As Boolean)
            Me.mCLIENTE = value
        End Set
    End Property
    Private mCLIENTE As Boolean = True
    Public Property FORNITORE() As Boolean
        Get
            Return Me.mFORNITORE
        End Get
        Private Set(ByVal value As Boolean)
            Me.mFORNITORE = value
        End Set
    End Property
    Private mFORNITORE As Boolean = False
    Public Property TRASPORTATORE() As Boolean = False
    ''' <summary>
    ''' The depot is created with each DatiAnagrafica and cannot be replaced from outside; callers
    ''' can only edit its properties.
    ''' </summary>
    Public Property DEPOSITO() As DatiDeposito
        Get
            Return Me.mDEPOSITO
        End Get
        Private Set(ByVal value As DatiDeposito)
            Me.mDEPOSITO = value
        End Set
    End Property
    Private mDEPOSITO As New DatiDeposito
    ''' <summary>
    ''' Being private, this constructor makes callers supply a Tipo through the public overload.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Sub New(ByVal Tipo As String)
        Me.New()
        ' Only "C" and "F" are matched. Any other value, including an empty string or Nothing,
        ' falls through to the transporter branch.
        If Tipo = "C" Then
            Me.CLIENTE = True
            Me.FORNITORE = False
            Me.TRASPORTATORE = False
        ElseIf Tipo = "F" Then
            Me.CLIENTE = False
            Me.FORNITORE = True
            Me.TRASPORTATORE = False
            ' Only the client branch keeps the default "1" for CODICE_T015; the supplier and
            ' transporter branches clear it.
            Me.CODICE_T015 = ""
        Else
            Me.CLIENTE = False
            Me.FORNITORE = False
            Me.TRASPORTATORE = True
            Me.CODICE_T015 = ""
        End If
    End Sub
End Class
Public Class DatiDeposito
    Inherits DatiIndirizzoBase
    Public Property CODICEFISCALE() As String = ""
    Public Property PIVA() As String = ""
    ''' <summary>
    ''' Unlike the other string properties here, this one has no initialiser, so it stays Nothing
    ''' until it is assigned.
    ''' </summary>
    Public Property CODICEACCISA() As String
    Public Property CODICE_T001() As String = "it"
    Public Property CODICE_TA06() As String = "IT"
    Public Property CODICE_TA22() As String = "2"
    Public Property STANDARD() As Boolean = True
End Class
Public Class DatiImballaggio
    Public Property TIPOIMBALLAGGIO() As String = "CS"
    Public Property NUMIMBALLAGGI() As Integer = 0
    Public Property LINGUAINFOSIGILLI() As String = "it"
End Class
Public Class DatiArticolo
    Public Property CODICE() As String = ""
    Public Property DESCRIZIONE() As String = ""
    Public Property GRADO() As Decimal = 0
    Public Property CAPACITA() As Decimal = 0
    Public Property DENSITA() As Decimal = 0
    Public Property PESOLORDO() As Decimal = 0
    Public Property PESONETTO() As Decimal = 0
    Public Property UM_LOGISTICA() As String
        Get
            Return Me.mUM_LOGISTICA
        End Get
        Set
            ' Value must not be Nothing, since ToUpper is called on it before the match.
            Select Case Value.ToUpper
                ' Matching is case-insensitive and the upper-cased form is stored. For example,
                ' "lt" is stored as "LT", while "kg" or "" is stored as "NR".
                Case "BT", "HLG", "LT"
                    Me.mUM_LOGISTICA = Value.ToUpper
                Case Else
                    Me.mUM_LOGISTICA = "NR"
            End Select

        End Set
    End Property
    Private mUM_LOGISTICA As String
    Public Property CODICE_TA16() As String = "N" 'Prodotto in regime sospensivo
    Public Property TIPOARTICOLO() As String = "V"
    Public Property GRUPPOARTICOLO() As String = ""
    Public Property CODICE_T010() As String = "CS"
    Public Property TIPOQUALITA() As String = "1"
    Public Property EBACCHUS() As String = ""
    Public Property CPA() As String = ""
    Public Property NC() As String = ""
    Public Property TARIC() As String = ""
    Public Property CADD() As String = ""

    Public Sub New()
        ' Assigning through the setter means the backing field starts as "NR" rather than Nothing.
        Me.UM_LOGISTICA = ""
    End Sub
End Class
