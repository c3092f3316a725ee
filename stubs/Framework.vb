' Stand-in for the host ERP's framework: the application object (CLE__APP, oApp), the menu
' (CLE__MENU, oMenu) with its report engine, the call parameters (CLE__CLDP), the entity events
' (NTSEventArgs) and the shared helpers of CLN__STD. Written from the calls in src/.
Imports System.IO

Public Class NTSException
  Inherits Exception
  Public Sub New(ByVal strMessage As String)
    MyBase.New(strMessage)
  End Sub
End Class

''' <summary>An entity event: TipoEvento says what to do, Message carries the text.</summary>
Public Class NTSEventArgs
  Inherits EventArgs
  Public TipoEvento As String
  Public Message As String
  Public strPar1 As String = ""
  Public RetValue As String = ""
  Public Sub New(ByVal strTipoEvento As String, ByVal strMessage As String)
    TipoEvento = If(strTipoEvento, "")
    Message = If(strMessage, "")
  End Sub
End Class
Public Delegate Sub NTSEventHandler(ByVal sender As Object, ByRef e As NTSEventArgs)

''' <summary>Parameters a program or zoom passes to another.</summary>
Public Class CLE__CLDP
  Public ctlPar1 As Object
  Public oParam As Object
  Public strTipo As String = ""
  Public strIntegr As String = ""
  Public nAnno As Integer
  Public strDatreg As String = ""
  Public nMagaz As Integer
  Public nListino As Integer
  Public nMastro As Integer
  Public lContoCF As Integer
  Public bTipoProposto As Boolean
  Public bVisGriglia As Boolean
End Class

Public Class CLE__EVNT
End Class

Public Class CLE__USER
  Public Nome As String = ""
End Class

Public Class CLE__ACTKEY
  ''' <summary>Never "S": no installation of the stand-in is a demo.</summary>
  Public ReadOnly Property Demo As String
    Get
      Return "N"
    End Get
  End Property
  Public Utenti As Integer = 1
End Class

Public Class CLE__DB
  Public Connect As String = ""
End Class

''' <summary>
''' The application: company, folders, formats, connections and the message boxes. With
''' bRegistraMessaggi set (tests) messages are recorded in Messaggi instead of shown, and a yes/no
''' question gets its default button.
''' </summary>
Public Class CLE__APP
  Public Enum DBTIPO
    DBAZIENDA = 0
    DBAZ = 1
  End Enum

  Public Ditta As String = ""
  Public Profilo As String = ""
  Public User As New CLE__USER
  Public ActKey As New CLE__ACTKEY
  Public Db As New CLE__DB
  Public DbAp As New CLE__DB
  Public ChildImageDir As String = ""
  Public RptDir As String = ""
  Public AscDir As String = ""
  Public CmbDir As String = ""
  Public FormatQta As String = "#,##0.000"
  Public FormatImporti As String = "#,##0.00"
  Public FormatSconti As String = "#0.00"
  Public FormatPrzUn As String = "#,##0.00000"
  Public BUSNET_VERSION As Integer = 2024
  Public BUSNET_SERVICERELEASE As String = "SR1"
  Public bRegistraMessaggi As Boolean
  Public ReadOnly Messaggi As New List(Of String)
  ''' <summary>Answers a test gives to the yes/no questions, in order.</summary>
  Public ReadOnly RisposteTest As New Queue(Of DialogResult)

  Public Function Tr(ByVal oChi As Object, ByVal lId As Long, ByVal strTesto As String) As String
    Return strTesto
  End Function

  Private Function Mostra(ByVal strMsg As String, ByVal bottoni As MessageBoxButtons, ByVal icona As MessageBoxIcon, ByVal risposta As DialogResult, ByVal defBtn As MessageBoxDefaultButton) As DialogResult
    If bRegistraMessaggi Then
      Messaggi.Add(strMsg)
      If bottoni = MessageBoxButtons.YesNo AndAlso RisposteTest.Count > 0 Then Return RisposteTest.Dequeue()
      Return risposta
    End If
    Return MessageBox.Show(strMsg, "SytaVan", bottoni, icona, defBtn)
  End Function

  Public Sub MsgBoxErr(ByVal strMsg As String)
    Mostra(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Error, DialogResult.OK, MessageBoxDefaultButton.Button1)
  End Sub
  Public Sub MsgBoxInfo(ByVal strMsg As String)
    Mostra(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, DialogResult.OK, MessageBoxDefaultButton.Button1)
  End Sub
  Public Function MsgBoxInfoYesNo_DefYes(ByVal strMsg As String) As DialogResult
    Return Mostra(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, DialogResult.Yes, MessageBoxDefaultButton.Button1)
  End Function
  Public Function MsgBoxInfoYesNo_DefNo(ByVal strMsg As String) As DialogResult
    Return Mostra(strMsg, MessageBoxButtons.YesNo, MessageBoxIcon.Question, DialogResult.No, MessageBoxDefaultButton.Button2)
  End Function
End Class

Public Class TVI
  Public Enum TipoReport
    Documenti = 0
  End Enum
End Class
Public Class TPV
  Public Enum TipoVisReport
    Anteprima = 0
    Stampante = 1
  End Enum
End Class

''' <summary>
''' The menu: owner of the application object, the settings and the report engine. The report
''' engine writes what a print was given (report, selection formula, formulas) into a text file in
''' oApp.RptDir, one file per print.
''' </summary>
Public Class CLE__MENU
  Public oApp As CLE__APP
  Private ReadOnly dicStampe As New Dictionary(Of Integer, Stampa)
  Private nUltimoJob As Integer

  Private Class Stampa
    Public strReport As String
    Public strTitolo As String
    Public strSelezione As String = ""
    Public ReadOnly lFormule As New List(Of String)
  End Class

  Public Sub New(ByVal app As CLE__APP)
    oApp = app
    CLN__STD.oAppCorrente = app
    NTSZOOM.oApp = app
  End Sub

  ''' <summary>
  ''' An object of a host class (FRMxxxx, CLExxxx, CLDxxxx), or of its customisation (FROxxxx,
  ''' CLFxxxx, CLHxxxx) when an assembly loaded or beside the program holds one.
  ''' </summary>
  Public Function CreaOggetto(ByVal strClasse As String) As Object
    Dim strCustom As String = strClasse.Substring(0, 2) & If(strClasse(2) = "M"c, "O", If(strClasse(2) = "E"c, "F", "H")) & strClasse.Substring(3)
    Dim tipo As Type = TrovaTipo("SytaVan." & strCustom)
    If tipo Is Nothing Then tipo = TrovaTipo("SytaVan." & strClasse)
    Return Activator.CreateInstance(tipo)
  End Function

  Private Shared Function TrovaTipo(ByVal strNome As String) As Type
    For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
      Dim t As Type = asm.GetType(strNome, False)
      If t IsNot Nothing Then Return t
    Next
    Dim strDll As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SytaVan.dll")
    If File.Exists(strDll) Then Return Reflection.Assembly.LoadFrom(strDll).GetType(strNome, False)
    Return Nothing
  End Function

  ''' <summary>Opens a program as the menu does: BNVEBOLL (FRMVEBOLL) or BNVESCAL (FRMVESCAL), shown.</summary>
  Public Function RunChild(ByVal strProgramma As String, Optional ByVal bMostra As Boolean = True) As FRM__CHIL
    Dim frm As FRM__CHIL
    If strProgramma.ToUpper = "BNVESCAL" Then
      Dim frmS As FRMVESCAL = CType(CreaOggetto("FRMVESCAL"), FRMVESCAL)
      frmS.Init(Me, New CLE__CLDP, oApp.Ditta)
      frmS.InitControls()
      frmS.Bindcontrols()
      frm = frmS
    Else
      Dim frmB As FRMVEBOLL = CType(CreaOggetto("FRMVEBOLL"), FRMVEBOLL)
      frmB.Init(Me, New CLE__CLDP, oApp.Ditta)
      frmB.InitControls()
      frmB.Bindcontrols()
      frm = frmB
    End If
    If bMostra Then frm.Show()
    Return frm
  End Function

  Public ReadOnly Property App As CLE__APP
    Get
      Return oApp
    End Get
  End Property

  ''' <summary>
  ''' Prepares a print of strReport: the result's column 1 describes the one job (row 0 its handle,
  ''' row 2 its base selection formula, rows 3-12 formula names and 13-22 their texts, all blank).
  ''' </summary>
  Public Function ReportPEInit(ByVal strDitta As String, ByVal oForm As Object, ByVal strProgramma As String, ByVal strGruppo As String,
                               ByVal strTipoDoc As String, ByVal nTipoReport As Integer, ByVal nDestin As Integer, ByVal strReport As String,
                               ByVal bFlag1 As Boolean, ByVal strTitolo As String, ByVal bFlag2 As Boolean) As Object
    nUltimoJob += 1
    dicStampe(nUltimoJob) = New Stampa With {.strReport = strReport, .strTitolo = strTitolo}
    Dim vRis(22, 1) As Object
    For i As Integer = 0 To 22
      vRis(i, 0) = ""
      vRis(i, 1) = ""
    Next
    vRis(0, 1) = nUltimoJob
    vRis(1, 1) = strReport
    Return vRis
  End Function

  Public Function PESetSelectionFormula(ByVal nJob As Integer, ByVal strFormula As String) As Integer
    If Not dicStampe.ContainsKey(nJob) Then Return -1
    dicStampe(nJob).strSelezione = PulisciTesto(strFormula)
    Return 0
  End Function

  Public Function PESetFormula(ByVal nJob As Integer, ByVal strNome As String, ByVal strTesto As String) As Integer
    If Not dicStampe.ContainsKey(nJob) Then Return -1
    dicStampe(nJob).lFormule.Add(PulisciTesto(strNome) & " = " & PulisciTesto(strTesto))
    Return 0
  End Function

  ''' <summary>Runs the print: its data go to RptDir as &lt;report&gt;_&lt;job&gt;.txt.</summary>
  Public Function ReportPEVai(ByVal nJob As Integer) As Integer
    If Not dicStampe.ContainsKey(nJob) Then Return -1
    Dim st As Stampa = dicStampe(nJob)
    Dim sb As New System.Text.StringBuilder
    sb.AppendLine("Report: " & st.strReport)
    sb.AppendLine("Titolo: " & st.strTitolo)
    sb.AppendLine("Selezione: " & st.strSelezione)
    For Each f As String In st.lFormule
      sb.AppendLine("Formula: " & f)
    Next
    Directory.CreateDirectory(oApp.RptDir)
    File.WriteAllText(Path.Combine(oApp.RptDir, String.Format("{0}_{1:yyyyMMddHHmmssfff}_{2}.txt", Path.GetFileNameWithoutExtension(st.strReport), DateTime.Now, nJob)), sb.ToString)
    dicStampe.Remove(nJob)
    Return 0
  End Function

  Private Shared Function PulisciTesto(ByVal s As String) As String
    Return If(s, "").Replace(Chr(0), "")
  End Function

  Public Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String,
                                    ByVal strNome As String, ByVal strDefault As String, ByVal strTipoDoc As String, ByVal strValoreMancante As String) As String
    Return CLDVEBOLL.LeggiSetting(oApp, strDitta, strProgramma, strSezione, strSottosezione, strNome, strTipoDoc, strValoreMancante)
  End Function

  Public Sub SaveSettingBus(ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosezione As String, ByVal strNome As String,
                            ByVal strValore As String, ByVal strTipoDoc As String, ByVal bFlag1 As Boolean, ByVal bFlag2 As Boolean, ByVal bFlag3 As Boolean)
    CLDVEBOLL.ScriviSetting(oApp, oApp.Ditta, strProgramma, strSezione, strSottosezione, strNome, strTipoDoc, strValore)
  End Sub
End Class
