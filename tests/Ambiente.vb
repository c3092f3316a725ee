' Test helper: a fresh PostgreSQL database with the host's and the module's scripts, the host's
' application and menu objects (messages recorded, folders in a temporary directory), and the
' programs built as the start builds them.
Imports System.IO
Imports Npgsql

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Ambiente
  Public Const DITTA As String = "PROVA"
  Public ReadOnly oApp As New CLE__APP
  Public ReadOnly oMenu As CLE__MENU
  Public ReadOnly strCartella As String

  ''' <summary>The server's connection: SYTAVAN_TEST_DB, else the local server with the project's role.</summary>
  Public Shared ReadOnly Property ConnessioneServer As String
    Get
      Return If(Environment.GetEnvironmentVariable("SYTAVAN_TEST_DB"), "Host=localhost;Username=sytavan;Password=sytavan;Database=postgres")
    End Get
  End Property

  Public Sub New()
    Dim csb As New NpgsqlConnectionStringBuilder(ConnessioneServer)
    Dim strDb As String = If(Environment.GetEnvironmentVariable("SYTAVAN_TEST_NOME"), "sytavan_test")
    NpgsqlConnection.ClearAllPools()
    Using conn As New NpgsqlConnection(csb.ConnectionString)
      conn.Open()
      For Each strSQL As String In {"DROP DATABASE IF EXISTS " & strDb & " WITH (FORCE)", "CREATE DATABASE " & strDb}
        Using cmd As New NpgsqlCommand(strSQL, conn)
          cmd.ExecuteNonQuery()
        End Using
      Next
    End Using
    csb.Database = strDb
    oApp.Db.Connect = csb.ConnectionString
    oApp.DbAp.Connect = csb.ConnectionString
    Dim strRadice As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Esegui(File.ReadAllText(Path.Combine(strRadice, "stubs", "sql", "host.sql")))
    Esegui(File.ReadAllText(Path.Combine(strRadice, "src", "sql", "sytavan.sql")))
    strCartella = Path.Combine(Path.GetTempPath(), "sytavan_test_" & Guid.NewGuid.ToString("N"))
    oApp.Ditta = DITTA
    oApp.Profilo = "ADMIN"
    oApp.User.Nome = "test"
    oApp.RptDir = Path.Combine(strCartella, "report")
    oApp.AscDir = Path.Combine(strCartella, "asc")
    oApp.CmbDir = AppDomain.CurrentDomain.BaseDirectory
    oApp.ChildImageDir = Path.Combine(strCartella, "images")
    Directory.CreateDirectory(oApp.RptDir)
    oApp.bRegistraMessaggi = True
    oMenu = New CLE__MENU(oApp)
  End Sub

  ''' <summary>Runs SQL on the test database.</summary>
  Public Sub Esegui(ByVal strSQL As String)
    Using conn As New NpgsqlConnection(oApp.Db.Connect)
      conn.Open()
      Using cmd As New NpgsqlCommand(strSQL, conn)
        cmd.ExecuteNonQuery()
      End Using
    End Using
  End Sub

  ''' <summary>The first value of a query on the test database.</summary>
  Public Function Valore(ByVal strSQL As String) As Object
    Using conn As New NpgsqlConnection(oApp.Db.Connect)
      conn.Open()
      Using cmd As New NpgsqlCommand(strSQL, conn)
        Return cmd.ExecuteScalar()
      End Using
    End Using
  End Function

  ''' <summary>BNVEBOLL built as the start builds it, not shown: behind its first activation.</summary>
  Public Function ApriBolla() As FROVEBOLL
    Return CType(oMenu.RunChild("BNVEBOLL", False), FROVEBOLL)
  End Function

  ''' <summary>Lets the form process its pending window messages.</summary>
  Public Shared Sub Attendi(ByVal bFine As Func(Of Boolean), Optional ByVal nSecondi As Integer = 10)
    Dim dtFine As DateTime = DateTime.Now.AddSeconds(nSecondi)
    Do While Not bFine() AndAlso DateTime.Now < dtFine
      Application.DoEvents()
      Threading.Thread.Sleep(20)
    Loop
  End Sub
End Class
