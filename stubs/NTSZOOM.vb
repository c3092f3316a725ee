' Stand-in for the host ERP's zoom (NTSZOOM): a plain list of a table's codes, filtered as the
' caller asks through CLE__CLDP; strIn is the code going in and the chosen code coming out.
Imports Npgsql

Public Class NTSZOOM
  Public Shared strIn As String = ""
  Public Shared oApp As CLE__APP
  ''' <summary>Codes a test picks in the zooms, in order: with messages recorded no window opens.</summary>
  Public Shared ReadOnly SceltaTest As New Queue(Of String)

  ''' <summary>
  ''' The codes (codice, descr) a zoom lists: ZOOMARTICO the articles, within the categories and
  ''' physical state of keyPar.strIntegr ("cat,cat|state"); ZOOMANAGRA the accounts of type
  ''' keyPar.strTipo; ZOOMANALOTTI the lots of article keyPar.strTipo; ZOOMTESTORD and ZOOMTESTMAG
  ''' the numbers of the orders and documents of type keyPar.strTipo, year keyPar.nAnno, account
  ''' keyPar.lContoCF when not 0; ZOOMTABxxxx the codes of table TABxxxx.
  ''' </summary>
  Public Shared Function ElencoCodici(ByVal strZoom As String, ByVal strDitta As String, ByVal keyPar As CLE__CLDP) As DataTable
    Dim cld As New CLDVEBOLL
    cld.Init(oApp)
    Dim cmd As New NpgsqlCommand
    Dim Parametro As Func(Of Object, String) = Function(o) "@" & cmd.Parameters.AddWithValue("p" & cmd.Parameters.Count, If(o, "")).ParameterName
    Dim lWhere As New List(Of String) From {"codditt = " & Parametro(strDitta)}
    Dim strSQL As String
    Select Case strZoom.ToUpper
      Case "ZOOMARTICO"
        strSQL = "SELECT ar_codart AS codice, ar_descr AS descr FROM artico"
        Dim vFiltro() As String = If(keyPar.strIntegr, "").Split("|"c)
        If vFiltro(0).Trim <> "" Then lWhere.Add("ar_hhcodcategoria IN (" & String.Join(", ", vFiltro(0).Split(","c).Select(Function(c) Parametro(c.Trim))) & ")")
        If vFiltro.Length > 1 AndAlso vFiltro(1).Trim <> "" Then lWhere.Add("ar_hhcodstatofisico = " & Parametro(vFiltro(1).Trim))
      Case "ZOOMANAGRA"
        strSQL = "SELECT an_conto AS codice, an_descr1 AS descr FROM anagra"
        If If(keyPar.strTipo, "").Trim <> "" Then lWhere.Add("an_tipo = CAST(" & Parametro(keyPar.strTipo) & " AS char(1))")
      Case "ZOOMANALOTTI"
        strSQL = "SELECT lo_lotto AS codice, lo_descr AS descr FROM lotti"
        lWhere.Add("lo_codart = " & Parametro(keyPar.strTipo))
      Case "ZOOMTESTORD", "ZOOMTESTMAG"
        Dim strP As String = If(strZoom.ToUpper = "ZOOMTESTORD", "td_", "tm_")
        strSQL = String.Format("SELECT {0}{1} AS codice, {0}riferim AS descr FROM {2}", strP, If(strP = "td_", "numord", "numdoc"), strZoom.Substring(4).ToLower)
        lWhere.Add(strP & "tipork = CAST(" & Parametro(keyPar.strTipo) & " AS char(1))")
        lWhere.Add(strP & "anno = " & Parametro(keyPar.nAnno))
        If keyPar.lContoCF <> 0 Then lWhere.Add(strP & "conto = " & Parametro(keyPar.lContoCF))
      Case Else
        Dim strTabella As String = strZoom.Substring(4)
        Dim strChiave As String = "", strDescr As String = ""
        CLDVEBOLL.ColonneCodice(strTabella, strChiave, strDescr)
        strSQL = "SELECT " & strChiave & " AS codice, " & strDescr & " AS descr FROM " & strTabella.ToLower
        If Not cld.ColonneTabella(strTabella).Contains("codditt") Then lWhere.Clear()
    End Select
    If lWhere.Count > 0 Then strSQL &= " WHERE " & String.Join(" AND ", lWhere)
    Using conn As NpgsqlConnection = CType(cld.ApriDB(), NpgsqlConnection), da As New NpgsqlDataAdapter(cmd)
      cmd.CommandText = strSQL & " ORDER BY 1"
      cmd.Connection = conn
      Dim dtt As New DataTable
      da.Fill(dtt)
      Return dtt
    End Using
  End Function

  ''' <summary>Lets the user pick one of the zoom's codes: strIn becomes it, and stays as it was when none is picked.</summary>
  Public Shared Sub ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByVal keyPar As CLE__CLDP)
    Dim dtt As DataTable = ElencoCodici(strZoom, strDitta, keyPar)
    Dim lCodici As List(Of String) = dtt.Rows.Cast(Of DataRow).Select(Function(r) CLN__STD.NTSCStr(r("codice"))).ToList
    If oApp.bRegistraMessaggi Then
      If SceltaTest.Count > 0 Then
        Dim strScelto As String = SceltaTest.Dequeue()
        If lCodici.Contains(strScelto) Then strIn = strScelto
      End If
      Return
    End If
    Using frm As New Form With {.Text = strZoom, .Size = New Size(420, 400), .StartPosition = FormStartPosition.CenterParent}
      Dim lst As New ListBox With {.Dock = DockStyle.Fill}
      For Each r As DataRow In dtt.Rows
        lst.Items.Add(CLN__STD.NTSCStr(r("codice")) & " - " & CLN__STD.NTSCStr(r("descr")))
      Next
      lst.SelectedIndex = lCodici.IndexOf(strIn)
      Dim btn As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
      AddHandler lst.DoubleClick, Sub() frm.DialogResult = DialogResult.OK
      frm.Controls.Add(lst)
      frm.Controls.Add(btn)
      If frm.ShowDialog() = DialogResult.OK AndAlso lst.SelectedIndex >= 0 Then strIn = lCodici(lst.SelectedIndex)
    End Using
  End Sub
End Class
