' Stand-in for the host ERP's shared helpers (CLN__STD): value conversions, SQL literals, report
' strings and the error handler GestErr. Written from the calls in src/.
Imports System.Globalization

Public NotInheritable Class CLN__STD
  ''' <summary>The application whose message box GestErr uses; the menu sets it.</summary>
  Public Shared oAppCorrente As CLE__APP

  Private Sub New()
  End Sub

  Private Shared Function Vuoto(ByVal o As Object) As Boolean
    Return o Is Nothing OrElse IsDBNull(o) OrElse (TypeOf o Is String AndAlso CStr(o).Trim = "")
  End Function

  Public Shared Function NTSCStr(ByVal o As Object) As String
    If o Is Nothing OrElse IsDBNull(o) Then Return ""
    Return o.ToString
  End Function

  Public Shared Function NTSCDec(ByVal o As Object) As Decimal
    If Vuoto(o) Then Return 0D
    If TypeOf o Is Boolean Then Return If(CBool(o), -1D, 0D)
    If TypeOf o Is String Then
      Dim d As Decimal
      If Decimal.TryParse(CStr(o), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
      If Decimal.TryParse(CStr(o), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
      Return 0D
    End If
    Return Convert.ToDecimal(o)
  End Function

  Public Shared Function NTSCInt(ByVal o As Object) As Integer
    Return CInt(Math.Truncate(NTSCDec(o)))
  End Function

  Public Shared Function NTSCShort(ByVal o As Object) As Short
    Return CShort(Math.Truncate(NTSCDec(o)))
  End Function

  ''' <summary>The date in o; 01/01/1900 when o is empty or not a date.</summary>
  Public Shared Function NTSCDate(ByVal o As Object) As DateTime
    If Vuoto(o) Then Return New DateTime(1900, 1, 1)
    If TypeOf o Is DateTime Then Return CDate(o)
    Dim dt As DateTime
    If DateTime.TryParse(o.ToString, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
    If DateTime.TryParse(o.ToString, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then Return dt
    Return New DateTime(1900, 1, 1)
  End Function

  Public Shared Function CStrSQL(ByVal o As Object) As String
    Return "'" & NTSCStr(o).Replace("'", "''") & "'"
  End Function

  Public Shared Function CDataSQL(ByVal o As Object) As String
    Dim dt As DateTime = NTSCDate(o)
    If dt.TimeOfDay = TimeSpan.Zero Then Return "'" & dt.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & "'"
    Return "'" & dt.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
  End Function

  Public Shared Function CDblSQL(ByVal o As Object) As String
    Return NTSCDec(o).ToString(CultureInfo.InvariantCulture)
  End Function

  ''' <summary>A text as a report-formula string literal.</summary>
  Public Shared Function ConvStrRpt(ByVal s As String) As String
    Return "'" & NTSCStr(s).Replace("'", "''") & "'"
  End Function

  ''' <summary>Reports an error once (shown, or recorded in tests) and returns its text.</summary>
  Public Shared Function GestErr(ByVal ex As Exception, ByVal oChi As Object, Optional ByVal strInfo As String = "") As String
    Dim strMsg As String = ex.Message
    If TypeOf ex Is NTSException Then Return strMsg
    strMsg = String.Format("{0}: {1}{2}", If(oChi Is Nothing, "", oChi.GetType.Name), ex.Message, If(String.IsNullOrEmpty(strInfo), "", " (" & strInfo & ")"))
    Trace.WriteLine(strMsg & vbCrLf & ex.ToString)
    If oAppCorrente IsNot Nothing Then oAppCorrente.MsgBoxErr(strMsg)
    Return strMsg
  End Function

  ''' <summary>Opens a program on a file; in tests the request is recorded among the messages.</summary>
  Public Shared Sub NTSProcessStart(ByVal strProgramma As String, ByVal strArgomenti As String)
    If oAppCorrente IsNot Nothing AndAlso oAppCorrente.bRegistraMessaggi Then
      oAppCorrente.Messaggi.Add("NTSProcessStart: " & strProgramma & " " & strArgomenti)
      Return
    End If
    Try
      Process.Start(strProgramma, strArgomenti)
    Catch ex As Exception
      GestErr(ex, Nothing, strProgramma & " " & strArgomenti)
    End Try
  End Sub
End Class
