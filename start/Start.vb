' The start program: does what the ERP does when a user opens the program. It reads the settings
' (database connection, folders), creates the host's application and menu objects and opens
' BNVEBOLL, or BNVESCAL when that is the first argument.
Imports System.Configuration
Imports System.IO

Public Module Start
  <STAThread>
  Public Sub Main(ByVal args As String())
    Application.EnableVisualStyles()
    Dim oApp As New CLE__APP
    With ConfigurationManager.AppSettings
      oApp.Db.Connect = .Item("Connessione")
      oApp.DbAp.Connect = .Item("Connessione")
      oApp.Ditta = .Item("Ditta")
      oApp.Profilo = .Item("Profilo")
      oApp.User.Nome = .Item("Utente")
      oApp.RptDir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, .Item("RptDir")))
      oApp.AscDir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, .Item("AscDir")))
      oApp.CmbDir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, .Item("CmbDir")))
      oApp.ChildImageDir = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, .Item("ChildImageDir")))
    End With
    Dim oMenu As New CLE__MENU(oApp)
    Application.Run(oMenu.RunChild(If(args.Length > 0, args(0), "BNVEBOLL"), False))
  End Sub
End Module
