' Stand-in for the e-AD sending component AcciseAuto (class cEad): prepares the e-AD data of a
' document and answers as the customs service would. Written from the calls in src/.
Namespace Global.AcciseAuto
  Public Class cEad
    Private ReadOnly strModo As String
    Private ReadOnly strTipork As String
    Private ReadOnly nAnno As Integer
    Private ReadOnly strSerie As String
    Private ReadOnly nNumdoc As Integer
    Private ReadOnly strConnAp As String
    Private ReadOnly strConnDb As String
    Public Property CodiceDitta As String = ""
    Public Property MessaggioRitorno As String = ""
    Public Property ImportoCauzioneCalcolato As Decimal

    Public Sub New(ByVal strModo As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal nNumdoc As Integer, ByVal strConnAp As String, ByVal strConnDb As String)
      Me.strModo = strModo
      Me.strTipork = strTipork
      Me.nAnno = nAnno
      Me.strSerie = strSerie
      Me.nNumdoc = nNumdoc
      Me.strConnAp = strConnAp
      Me.strConnDb = strConnDb
    End Sub

    Public Sub PreparaInviaFile(ByVal strTracciato As String, ByVal bStampa As Boolean)
      MessaggioRitorno = ""
    End Sub
  End Class
End Namespace
