''' <summary>
''' Holds the data for one IE815A message as plain properties with preset defaults. On a new
''' instance every string has a value, every nested address object exists and both lists are empty
''' rather than Nothing. Addresses come from a chain of classes in which each level adds fields to
''' the one it inherits. The sender, destination and transport parts use different levels of that
''' chain.
''' </summary>
Public Class IE815A
    Public Property NUMLOCALEDAA As String = ""
    Public Property TIPOMSG As String = "1"
    Public Property RESPONSABILETRASP As String = "1"
    Public Property UMTRASP As String = "D"
    Public Property DURATATRASP As Integer = 0
    Public Property CODICETIPOGARANTI As String = "1"
    Public Property CODICECLI As Integer = 0
    Public Property SPED As DatiSped = New DatiSped
    Public Property LUOGOSPED As DatiSped = New DatiSped
    Public Property DEST As DatiDest = New DatiDest
    Public Property LUOGODEST As DatiIndirizzo = New DatiIndirizzo
    Public Property TRASP As DatiIndirizzo = New DatiIndirizzo
    Public Property TRASPORTAT As DatiIndirizzo = New DatiIndirizzo
    Public Property CODICEMODALITATRASP As String = "3"
    Public Property INFOAGGIUNTIVETRASP As String = ""
    Public Property LINGUAINFOAGGIUNTIVETRASP As String = "it"
    Public Property NUMDOC As String = ""
    ''' <summary>
    ''' DateTime is a value type, so these dates start at DateTime.MinValue instead of Nothing.
    ''' </summary>
    Public Property DATADOC As DateTime = DateTime.MinValue
    Public Property DATASPEDIZIONE As DateTime = DateTime.MinValue
    Public Property ORASPEDIZIONE As DateTime = DateTime.MinValue
    Public Property ElencoIE815I As List(Of IE815I) = New List(Of IE815I)
    ''' <summary>
    ''' These two DatiAnagrafica instances differ only by the code passed to the constructor.
    ''' </summary>
    Public Property CLIENTE As DatiAnagrafica = New DatiAnagrafica("C")
    Public Property AZIENDATRASPORTO As DatiAnagrafica = New DatiAnagrafica("T")
    Public Property ElencoIE815C As List(Of IE815C) = New List(Of IE815C)
End Class

Public Class DatiIndirizzoBase
    Public Property DENOMINAZIONE As String = ""
    Public Property INDIRIZZO As String = ""
    Public Property NUMCIVICO As String = ""
    Public Property CAP As String = ""
    Public Property CITTA As String = ""

End Class

Public Class DatiIndirizzo
    Inherits DatiIndirizzoBase
    Public Property CODICE As String = ""
    Public Property LINGUA As String = "it"

End Class

Public Class DatiSped
    Inherits DatiIndirizzo
    Public Property TIPO As String = "1"
    Public Property CODICEUFFICIO As String = ""

End Class

''' <summary>
''' This is the deepest level, used by DEST, and it carries every field of the chain plus
''' CODICESTATOMEMBRO.
''' </summary>
Public Class DatiDest
    Inherits DatiSped
    Public Property CODICESTATOMEMBRO As String = ""

End Class
