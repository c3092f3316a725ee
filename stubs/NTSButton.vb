' Stand-in for the host's button NTSButton (further to NTSControls.vb): a click as a user's click,
' also while the form is not shown (a program built behind its first activation).
Partial Public Class NTSButton
  ''' <summary>Raises Click when the button is enabled, as a user's click does.</summary>
  Public Shadows Sub PerformClick()
    If Enabled Then OnClick(EventArgs.Empty)
  End Sub
End Class
