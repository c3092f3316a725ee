' Stand-in for the host ERP's child form (FRM__CHIL), its user control (NTSUserControl) and grid
' view (NTSGridView): the menu and application, the binding of NTSDbField controls to the rows of a
' BindingSource, the last focused control, zoom and report helpers. Written from the calls in src/.
Imports System.ComponentModel

Public Class FRM__CHIL
  Inherits Form

  Public oMenu As CLE__MENU
  Public oApp As CLE__APP
  Public DittaCorrente As String = ""
  Public GctlTipoDoc As String = ""
  Public NTSLastControlFocussed As Control
  Public dttSmartArt As New DataTable
  ''' <summary>The child forms shown, in the order they were opened.</summary>
  Private Shared ReadOnly lFormAperte As New List(Of FRM__CHIL)
  Private ReadOnly lBinding As New List(Of Legame)
  Private ReadOnly lSorgenti As New List(Of BindingSource)

  ''' <summary>A control bound to a column of the rows of a BindingSource.</summary>
  Private Class Legame
    Public dc As BindingSource
    Public ctl As INTSControlloDb
    Public strColonna As String
  End Class

  Public Sub New()
    KeyPreview = True
  End Sub

  Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
    MyBase.OnControlAdded(e)
    SeguiFocus(e.Control)
  End Sub

  Private Sub SeguiFocus(ByVal ctl As Control)
    AddHandler ctl.Enter, Sub(s, ev) NTSLastControlFocussed = DirectCast(s, Control)
    AddHandler ctl.ControlAdded, Sub(s, ev) SeguiFocus(ev.Control)
    For Each c As Control In ctl.Controls
      SeguiFocus(c)
    Next
  End Sub

  Protected Overrides Sub OnLoad(ByVal e As EventArgs)
    lFormAperte.Add(Me)
    MyBase.OnLoad(e)
  End Sub

  Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
    lFormAperte.Remove(Me)
    MyBase.OnFormClosed(e)
  End Sub

  ''' <summary>True when this form is the one the user works in: the last one opened, or any when none is shown.</summary>
  Public Function IsMyThrowRemoteEvent() As Boolean
    If IsDisposed Then Return False
    Return lFormAperte.Count = 0 OrElse lFormAperte(lFormAperte.Count - 1) Is Me
  End Function

  ''' <summary>Entity events: a message is shown, a MSG_YESNO question is asked (RetValue YES/NO).</summary>
  Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
    If Not IsMyThrowRemoteEvent() Then Return
    Select Case e.TipoEvento.Trim
      Case ""
        If e.Message <> "" Then oApp.MsgBoxInfo(e.Message)
      Case "MSG_YESNO"
        e.RetValue = If(oApp.MsgBoxInfoYesNo_DefNo(e.Message) = DialogResult.Yes, "YES", "NO")
    End Select
  End Sub

  Public Sub InitControlsBeginEndInit(ByVal ctl As Control, Optional ByVal bEnd As Boolean = False)
    If bEnd Then ctl.ResumeLayout() Else ctl.SuspendLayout()
  End Sub

  Public Sub NTSScriptExec(ByVal strScript As String, ByVal oChi As Object, ByVal oPar As Object)
  End Sub

  Public Sub GctlSetRoules()
  End Sub

  ''' <summary>Every control and the child controls of each, the check boxes' text part included.</summary>
  Protected Shared Iterator Function TuttiIControlli(ByVal ctlRadice As Control) As IEnumerable(Of Control)
    Dim lFigli As IEnumerable = ctlRadice.Controls
    Dim ts As DevExpress.XtraTab.XtraTabControl = TryCast(ctlRadice, DevExpress.XtraTab.XtraTabControl)
    If ts IsNot Nothing Then lFigli = ts.TabPages
    For Each c As Control In lFigli
      Yield c
      Dim ck As NTSCheckBox = TryCast(c, NTSCheckBox)
      If ck IsNot Nothing Then Yield ck.NTSText
      For Each c2 As Control In TuttiIControlli(c)
        Yield c2
      Next
    Next
  End Function

  Private Shared Function NomeTabella(ByVal dc As BindingSource) As String
    If dc.DataMember <> "" Then Return dc.DataMember
    Dim dtt As DataTable = TryCast(dc.DataSource, DataTable)
    If dtt IsNot Nothing Then Return dtt.TableName
    Dim dv As DataView = TryCast(dc.DataSource, DataView)
    If dv IsNot Nothing Then Return dv.Table.TableName
    Return ""
  End Function

  ''' <summary>
  ''' Binds each control whose NTSDbField is "TABLE.column" of dc's table: it shows the column of
  ''' dc's current row and writes a user's edit there.
  ''' </summary>
  Public Sub NTSFormAddDataBinding(ByVal dc As BindingSource, ByVal ctlRadice As Control)
    Dim strTabella As String = NomeTabella(dc)
    For Each c As Control In TuttiIControlli(ctlRadice)
      Dim ctl As INTSControlloDb = TryCast(c, INTSControlloDb)
      If ctl Is Nothing OrElse ctl.NTSDbField Is Nothing Then Continue For
      Dim vParti() As String = ctl.NTSDbField.Split("."c)
      If vParti.Length <> 2 OrElse Not String.Equals(vParti(0), strTabella, StringComparison.OrdinalIgnoreCase) Then Continue For
      Dim lg As New Legame With {.dc = dc, .ctl = ctl, .strColonna = vParti(1)}
      lBinding.Add(lg)
      ctl.NTSScriviValore = Function(oVal) ScriviValore(lg, oVal)
    Next
    If Not lSorgenti.Contains(dc) Then
      lSorgenti.Add(dc)
      AddHandler dc.ListChanged, Sub(s, ev) AggiornaControlli(dc)
      AddHandler dc.CurrentChanged, Sub(s, ev) AggiornaControlli(dc)
    End If
    AggiornaControlli(dc)
  End Sub

  Public Sub NTSFormClearDataBinding(ByVal ctlRadice As Control)
    For Each lg As Legame In lBinding
      lg.ctl.NTSScriviValore = Nothing
    Next
    lBinding.Clear()
  End Sub

  Private Function RigaCorrente(ByVal dc As BindingSource) As DataRow
    If dc.Position < 0 OrElse dc.Position >= dc.Count Then Return Nothing
    Dim drv As DataRowView = TryCast(dc.Current, DataRowView)
    If drv Is Nothing Then Return Nothing
    Return drv.Row
  End Function

  Private Sub AggiornaControlli(ByVal dc As BindingSource)
    Dim dr As DataRow = RigaCorrente(dc)
    For Each lg As Legame In lBinding.ToArray
      If lg.dc IsNot dc Then Continue For
      If dr Is Nothing OrElse dr.RowState = DataRowState.Deleted OrElse Not dr.Table.Columns.Contains(lg.strColonna) Then
        lg.ctl.NTSMostraValore(Nothing, GetType(String))
      Else
        lg.ctl.NTSMostraValore(dr(lg.strColonna), dr.Table.Columns(lg.strColonna).DataType)
      End If
    Next
  End Sub

  ''' <summary>Writes a user's value to the current row; False when the entity refused it.</summary>
  Private Function ScriviValore(ByVal lg As Legame, ByVal oVal As Object) As Boolean
    Dim dr As DataRow = RigaCorrente(lg.dc)
    If dr Is Nothing OrElse Not dr.Table.Columns.Contains(lg.strColonna) Then Return False
    Dim oPrima As Object = dr(lg.strColonna)
    dr(lg.strColonna) = If(oVal, DBNull.Value)
    Dim bAccettato As Boolean = Object.Equals(dr(lg.strColonna), If(oVal, DBNull.Value)) OrElse Not Object.Equals(dr(lg.strColonna), oPrima)
    AggiornaControlli(lg.dc)
    Return bAccettato
  End Function

  ''' <summary>Ends the edit of the last focused control as leaving it would.</summary>
  Public Sub ValidaLastControl()
    Dim ed As NTSTextBox = TryCast(If(ActiveControl, NTSLastControlFocussed), NTSTextBox)
    If ed Is Nothing Then ed = TryCast(NTSLastControlFocussed, NTSTextBox)
    If ed IsNot Nothing Then ed.NTSValida()
  End Sub

  Public Function GctlControllaOutNotEqual() As Boolean
    Return True
  End Function

  Public Sub GctlSetVisEnab(ByVal ctl As Control, ByVal bSoloVis As Boolean)
    ctl.Visible = True
    ctl.Enabled = True
  End Sub

  ''' <summary>The control F5 applies to: the last focused one; the grid, whichever of its parts has the focus.</summary>
  Public Function NTSFindControlForZoom() As Control
    Dim ctl As Control = NTSLastControlFocussed
    If ActiveControl IsNot Nothing AndAlso Not TypeOf ActiveControl Is ContainerControl Then ctl = ActiveControl
    Dim c As Control = If(ActiveControl, ctl)
    Do While c IsNot Nothing
      If TypeOf c Is DevExpress.XtraGrid.GridControl Then Return c
      c = c.Parent
    Loop
    Return ctl
  End Function

  Public Sub SetFastZoom(ByRef strFast As String, ByRef keyPar As CLE__CLDP)
  End Sub

  ''' <summary>Zoom of the last focused text box: its zoom's code goes into the box.</summary>
  Public Sub NTSCallStandardZoom()
    Dim ed As NTSTextBox = TryCast(NTSFindControlForZoom(), NTSTextBox)
    If ed Is Nothing OrElse ed.NTSZoom = "" Then Return
    NTSZOOM.strIn = ed.Text
    NTSZOOM.ZoomStrIn(ed.NTSZoom, DittaCorrente, New CLE__CLDP)
    If NTSZOOM.strIn <> ed.Text Then ed.NTSTextDB = NTSZOOM.strIn
  End Sub

  ''' <summary>A report's base selection formula joined with the program's one.</summary>
  Public Function CrpeResolveFormula(ByVal oChi As Object, ByVal strBase As String, ByVal strFormula As String) As String
    strBase = If(strBase, "").Trim
    strFormula = If(strFormula, "").Trim
    If strBase = "" Then Return strFormula
    If strFormula = "" Then Return strBase
    Return "(" & strBase & ") AND (" & strFormula & ")"
  End Function
End Class

''' <summary>A page of controls inside a child form.</summary>
Public Class NTSUserControl
  Inherits DevExpress.XtraEditors.XtraUserControl
  Public oMenu As CLE__MENU
  Public oApp As CLE__APP
  Public strNomeCampo As String = ""
  Public Property FreeLayout As Boolean

  Public Sub ApplicaConfUI()
  End Sub
End Class

''' <summary>The NTS grid view: insert, save, restore and delete of the current row.</summary>
Public Class NTSGridView
  Inherits DevExpress.XtraGrid.Views.Grid.GridView
  Public Property NTSAllowInsert As Boolean = True
  Public Property NTSAllowDelete As Boolean = True
  Public Property NTSAllowUpdate As Boolean = True
  Public Property NTSMenuContext As Object
  Public Property NTSCaption As String = ""
  Public Event NTSFocusedRowChanged As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventHandler
  Public Event NTSFocusedColumnChanged As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventHandler
  Public Event NTSBeforeRowUpdate As DevExpress.XtraGrid.Views.Base.RowAllowEventHandler

  Protected Overrides Sub OnFocusedRowChanged(ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
    MyBase.OnFocusedRowChanged(e)
    RaiseEvent NTSFocusedRowChanged(Me, e)
  End Sub
  Protected Overrides Sub OnFocusedColumnChanged(ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs)
    MyBase.OnFocusedColumnChanged(e)
    RaiseEvent NTSFocusedColumnChanged(Me, e)
  End Sub

  Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String)
    NTSCaption = strCaption
  End Sub

  Public Sub DisableColumnSortFilter()
    For Each c As DevExpress.XtraGrid.Columns.GridColumn In Columns
      c.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
      c.OptionsFilter.AllowFilter = False
    Next
  End Sub

  ''' <summary>Colours the rows by the value of an Int32 column of the data (an ARGB colour).</summary>
  Public Function AddColumnBackColor(ByVal strColonna As String) As Boolean
    If GridControl Is Nothing Then Return False
    AddHandler GridControl.dgvRighe.RowPrePaint, Sub(s, e)
                                                  Dim dr As DataRow = GetDataRow(e.RowIndex)
                                                  If dr Is Nothing OrElse Not dr.Table.Columns.Contains(strColonna) OrElse IsDBNull(dr(strColonna)) Then Return
                                                  GridControl.dgvRighe.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(CInt(dr(strColonna)))
                                                End Sub
    Return True
  End Function

  Public Function NTSGetCurrentDataRow() As DataRow
    Return GetFocusedDataRow()
  End Function

  Public Overrides Sub NuovaRiga()
    NTSNuovo("")
  End Sub

  ''' <summary>
  ''' Moves to a new row at the end of the data: the row is in the table when it gets the focus. On a
  ''' new row still untouched (all its values the defaults) it stays there, as the grid has one new row.
  ''' </summary>
  Public Sub NTSNuovo(ByVal strPar As String)
    Dim bs As BindingSource = BindingSource
    If bs Is Nothing OrElse Not NTSAllowInsert Then Return
    bs.EndEdit()
    Dim drCorr As DataRow = GetFocusedDataRow()
    If drCorr IsNot Nothing AndAlso drCorr.RowState = DataRowState.Added AndAlso
       drCorr.Table.Columns.Cast(Of DataColumn).All(Function(c) Object.Equals(drCorr(c), c.DefaultValue)) Then Return
    Dim dtt As DataTable = CType(bs.List, DataView).Table
    Dim dr As DataRow = dtt.NewRow
    dtt.Rows.Add(dr)
    For i As Integer = 0 To bs.Count - 1
      If CType(bs(i), DataRowView).Row Is dr Then bs.Position = i
    Next
  End Sub

  ''' <summary>
  ''' Ends the edit of the current row: Yes when the caller's record changed (bModificato), so the
  ''' caller saves it; Abort when there is nothing to save.
  ''' </summary>
  Public Function NTSSalvaRigaCorrente(ByVal dc As BindingSource, ByVal bModificato As Boolean, ByVal bChiedi As Boolean) As Integer
    If GetFocusedDataRow() Is Nothing Then Return DialogResult.Abort
    dc.EndEdit()
    Return If(bModificato, DialogResult.Yes, DialogResult.Abort)
  End Function

  ''' <summary>Leaving an edited row raises NTSBeforeRowUpdate first: when refused, the row stays focused.</summary>
  Public Overrides Property FocusedRowHandle As Integer
    Get
      Return MyBase.FocusedRowHandle
    End Get
    Set(ByVal value As Integer)
      Dim dr As DataRow = GetFocusedDataRow()
      If value <> MyBase.FocusedRowHandle AndAlso dr IsNot Nothing AndAlso dr.RowState <> DataRowState.Unchanged Then
        Dim e As New DevExpress.XtraGrid.Views.Base.RowAllowEventArgs(MyBase.FocusedRowHandle)
        RaiseEvent NTSBeforeRowUpdate(Me, e)
        If Not e.Allow Then Return
      End If
      MyBase.FocusedRowHandle = value
    End Set
  End Property

  Public Function NTSRipristinaRigaCorrenteBefore(ByVal dc As BindingSource, ByVal bChiedi As Boolean) As Boolean
    dc.CancelEdit()
    Return True
  End Function

  Public Sub NTSRipristinaRigaCorrenteAfter()
    If GridControl IsNot Nothing Then GridControl.dgvRighe.Refresh()
  End Sub

  ''' <summary>Deletes the current row, which leaves the table; dtrVirtual gets a copy of it as it was.</summary>
  Public Function NTSDeleteRigaCorrente(ByVal dc As BindingSource, ByVal bChiedi As Boolean, ByRef dtrVirtual As DataRow) As Boolean
    Dim dr As DataRow = GetFocusedDataRow()
    If dr Is Nothing OrElse Not NTSAllowDelete Then Return False
    dtrVirtual = dr.Table.NewRow
    dtrVirtual.ItemArray = dr.ItemArray
    ' The row leaves the table: the entity learns of it from dtrVirtual, the row as it was.
    dr.Table.Rows.Remove(dr)
    Return True
  End Function
End Class
