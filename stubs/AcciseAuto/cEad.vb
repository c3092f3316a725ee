' Stand-in for the e-AD sending component AcciseAuto (AcciseAuto.dll, class cEad), which the program
' finds in oApp.CmbDir. Written from the calls in src/ (FROVEBOLL InvioEAD, StampaEADRiserva,
' CLFVEBOLL ElaboraEsito).
' PreparaInviaFile reads the document (testmag, movmag, artico) and its e-AD data (testhhdaa,
' tabhhdibe, tabstat) from the company's database and writes the records it sends - a control
' record, then one movement record per wine row (article with a category other than 42) - into
' the file AcciseAuto\<company>_<type><year><series><number>.txt under the program's folder: the
' component is told no folder of the program (it lives in CmbDir, by default the program's own).
' When sending (not when printing) it answers as the customs service does, from those records:
' for each missing item a line "Progressivo record: n, Tipo record: C, Campo: f, Errore: e" (field
' and error codes as ElaboraEsito reads them); with nothing missing, in real mode "ARC:" and the
' 21-character reference of the document (year, IT, type, number, draft number), in test mode
' the outcome.
' ImportoCauzioneCalcolato is the deposit the document charges: on its expenses (tm_bolli) and
' as rows of the deposit article (option PDB_ArticoloCauzione).
Imports System.IO
Imports Npgsql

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

    Private Const WHERE_DOC As String = " WHERE t.codditt = @ditta AND t.tm_tipork = CAST(@tipork AS char(1)) AND t.tm_anno = @anno AND t.tm_serie = CAST(@serie AS char(1)) AND t.tm_numdoc = @numdoc"

    ''' <summary>The rows of a query on the document (parameters @ditta, @tipork, @anno, @serie, @numdoc).</summary>
    Private Function Leggi(ByVal conn As NpgsqlConnection, ByVal strSQL As String) As DataTable
      Using cmd As New NpgsqlCommand(strSQL, conn)
        cmd.Parameters.AddWithValue("ditta", CodiceDitta)
        cmd.Parameters.AddWithValue("tipork", strTipork)
        cmd.Parameters.AddWithValue("anno", nAnno)
        cmd.Parameters.AddWithValue("serie", If(strSerie = "", " ", strSerie))
        cmd.Parameters.AddWithValue("numdoc", nNumdoc)
        Dim dtt As New DataTable
        Using da As New NpgsqlDataAdapter(cmd)
          da.Fill(dtt)
        End Using
        Return dtt
      End Using
    End Function

    Public Sub PreparaInviaFile(ByVal strTracciato As String, ByVal bStampa As Boolean)
      MessaggioRitorno = ""
      ImportoCauzioneCalcolato = 0
      Dim dttT, dttR As DataTable
      Using conn As New NpgsqlConnection(strConnDb)
        conn.Open()
        dttT = Leggi(conn, "SELECT t.tm_datdoc, t.tm_hhdaa, coalesce(h.tm_hhdestdenominazione, '') AS dest, coalesce(s.tb_siglacee, h.tm_hhdeststato, '') AS stato," &
                           " coalesce(b.tb_codacc, '') AS codacc, coalesce(b.tb_ufficiodoganale, '') AS ufficio, t.tm_bolli + (SELECT coalesce(sum(m.mm_valore), 0) FROM movmag m" &
                           " JOIN settings se ON se.codditt = m.codditt AND se.se_programma = 'BSVEBOLL' AND se.se_nome = 'PDB_ArticoloCauzione' AND se.se_valore = m.mm_codart" &
                           " WHERE m.codditt = t.codditt AND m.mm_tipork = t.tm_tipork AND m.mm_anno = t.tm_anno AND m.mm_serie = t.tm_serie AND m.mm_numdoc = t.tm_numdoc) AS cauzione" &
                           " FROM testmag t LEFT JOIN testhhdaa h ON h.codditt = t.codditt AND h.tm_hhtipork = t.tm_tipork AND h.tm_hhanno = t.tm_anno AND h.tm_hhserie = t.tm_serie AND h.tm_hhnumdoc = t.tm_numdoc" &
                           " LEFT JOIN tabhhdibe b ON b.codditt = t.codditt AND b.tb_coddibe = coalesce(h.tm_coddibe, 1) LEFT JOIN tabstat s ON s.tb_codstat = h.tm_hhdeststato" & WHERE_DOC)
        dttR = Leggi(conn, "SELECT m.mm_riga, m.mm_quant, m.mm_quant * m.mm_hhcapacita AS litri, m.mm_hhalcoleff, a.ar_hhcpa, a.ar_codnomc FROM testmag t" &
                           " JOIN movmag m ON m.codditt = t.codditt AND m.mm_tipork = t.tm_tipork AND m.mm_anno = t.tm_anno AND m.mm_serie = t.tm_serie AND m.mm_numdoc = t.tm_numdoc" &
                           " JOIN artico a ON a.codditt = m.codditt AND a.ar_codart = m.mm_codart AND a.ar_hhcodcategoria NOT IN ('', '42')" & WHERE_DOC & " ORDER BY m.mm_riga")
      End Using
      ' The document itself missing: number not in the database (error 87) on the control record.
      If dttT.Rows.Count = 0 Then
        If Not bStampa Then MessaggioRitorno = "Progressivo record: 1, Tipo record: C, Campo: 23, Errore: 87"
        Return
      End If
      Dim drT As DataRow = dttT.Rows(0)
      ImportoCauzioneCalcolato = CDec(drT("cauzione"))
      Dim strDraft As String = Convert.ToString(drT("tm_hhdaa")).Trim
      Dim strNumero As String = String.Format("{0}/{1}/{2}/{3}", strTipork, nAnno, strSerie.Trim, nNumdoc)
      Dim strData As String = If(IsDBNull(drT("tm_datdoc")), "", CDate(drT("tm_datdoc")).ToString("yyyyMMdd"))
      ' Records: field number -> value, as the customs layout numbers them (see ElaboraEsito).
      Dim lRecord As New List(Of SortedDictionary(Of Integer, String))
      lRecord.Add(New SortedDictionary(Of Integer, String) From {{2, drT("codacc").ToString}, {7, drT("ufficio").ToString}, {10, (dttR.Rows.Count + 1).ToString}})
      For Each drR As DataRow In dttR.Rows
        lRecord.Add(New SortedDictionary(Of Integer, String) From {
          {2, drT("codacc").ToString}, {11, drR("ar_hhcpa").ToString}, {14, Valore(drR("litri"))}, {18, Valore(drR("mm_hhalcoleff"))},
          {21, Valore(drR("mm_quant"))}, {23, strNumero}, {24, strData}, {26, drT("stato").ToString}, {27, drT("dest").ToString}, {34, strDraft}})
      Next
      Dim strCartella As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AcciseAuto")
      Directory.CreateDirectory(strCartella)
      Using sw As New StreamWriter(Path.Combine(strCartella, String.Format("{0}_{1}{2}{3}{4}.txt", CodiceDitta, strTipork, nAnno, strSerie.Trim, nNumdoc)), False)
        sw.WriteLine("Tracciato: {0}; modo: {1}; documento: {2}", strTracciato, If(bStampa, "STAMPA", strModo), strNumero)
        For i As Integer = 0 To lRecord.Count - 1
          Dim lCampi As New List(Of String)
          For Each kv As KeyValuePair(Of Integer, String) In lRecord(i)
            lCampi.Add(kv.Key & "=" & kv.Value)
          Next
          sw.WriteLine("{0};{1};{2}", i + 1, If(i = 0, "DATI DI CONTROLLO", "C"), String.Join(";", lCampi))
        Next
      End Using
      If bStampa Then Return

      ' The answer: every empty field (2: mandatory field missing), no quantity (66), no movement at all.
      Dim lRisposta As New List(Of String)
      If dttR.Rows.Count = 0 Then lRisposta.Add("Progressivo record: 1, Tipo record: C, Campo: 11, Errore: 66")
      For i As Integer = 0 To lRecord.Count - 1
        For Each kv As KeyValuePair(Of Integer, String) In lRecord(i)
          If kv.Value.Trim = "" OrElse kv.Value = "0" Then lRisposta.Add(String.Format("Progressivo record: {0}, Tipo record: C, Campo: {1}, Errore: {2}", i + 1, kv.Key, If(kv.Key = 14, 66, 2)))
        Next
      Next
      If lRisposta.Count = 0 Then
        If strModo = "REALE" Then
          lRisposta.Add(String.Format("ARC:{0:00}IT{1}{2:D10}{3:D6}", nAnno Mod 100, strTipork, nNumdoc, CInt(Val(strDraft.Split("/"c)(0)))))
        Else
          lRisposta.Add(String.Format("Esito prova: documento {0}, draft {1}, {2} record di movimentazione senza errori", strNumero, strDraft, dttR.Rows.Count))
        End If
      End If
      MessaggioRitorno = String.Join(vbCrLf, lRisposta)
    End Sub

    ''' <summary>A number as the layout writes it: invariant, no trailing zeros.</summary>
    Private Shared Function Valore(ByVal o As Object) As String
      Return If(IsDBNull(o), "0", CDec(o).ToString("0.######", Globalization.CultureInfo.InvariantCulture))
    End Function
  End Class
End Namespace
