' Stand-in for the host ERP's controls (NTSLabel, NTSTextBox*, NTSCheckBox, NTSComboBox, NTSGrid,
' NTSGridView, NTSGridColumn, NTSBar*, NTSTabControl ...), built on the DevExpress stand-in. A
' control with NTSDbField "TABLE.column" shows that column of the current row once the form binds
' it (FRM__CHIL.NTSFormAddDataBinding) and writes a user's edit back to it.
Imports System.ComponentModel
Imports System.Globalization

''' <summary>A control that shows and edits one column of a bound row.</summary>
Public Interface INTSControlloDb
  Property NTSDbField As String
  ''' <summary>Shows the value read from the row (not a user's edit).</summary>
  Sub NTSMostraValore(ByVal oValore As Object, ByVal tipo As Type)
  ''' <summary>Set by the binding: writes the user's value to the row, False when refused.</summary>
  Property NTSScriviValore As Func(Of Object, Boolean)
End Interface

Public Class NTSLabel
  Inherits Label
  Implements INTSControlloDb

  Public Enum NTSBorderStyle
    None = 0
    [Single] = 1
    Solid = 2
    SingleSolid = 3
    DoubleSolid = 4
    Simple = 5
    Simple3D = 6
    Raised = 7
    Sunken = 8
    Bisel = 9
    Ridge = 10
    Flat = 11
    Ext = 12
    Right = 13
    All = 14
    BottomLine = 15
    ShadowBorder = 16
    ClassicShadowBorder = 17
    PianoDritto = 18
    PianoSx = 19
    InsetThin = 20
    NTSBorderRight = 21
    Scolpito = 22
    Incavato = 23
    TopBottom = 24
  End Enum

  Public Property NTSDbField As String = "" Implements INTSControlloDb.NTSDbField
  Public Property NTSBordeStyle As NTSBorderStyle
  Public Property Tooltip As String = ""
  Public Property NTSScriviValore As Func(Of Object, Boolean) Implements INTSControlloDb.NTSScriviValore

  Public Sub NTSMostraValore(ByVal oValore As Object, ByVal tipo As Type) Implements INTSControlloDb.NTSMostraValore
    Text = NTSTextBox.FormattaValore(oValore, tipo, "")
  End Sub
End Class

''' <summary>
''' The text box: a user's edit raises Validating, then (when the text changed) writes the value to
''' the bound row and raises ValidatedAndChanged. A value shown by code raises neither.
''' </summary>
Public Class NTSTextBox
  Inherits DevExpress.XtraEditors.ButtonEdit
  Implements INTSControlloDb

  Public Property NTSDbField As String = "" Implements INTSControlloDb.NTSDbField
  Public Property NTSOldValue As String = ""
  Public Property NTSForzaVisZoom As Boolean
  Public Property NTSFormat As String = ""
  Public Property NTSZoom As String = ""
  Public Property NTSCaption As String = ""
  Public Property NTSScriviValore As Func(Of Object, Boolean) Implements INTSControlloDb.NTSScriviValore
  Protected tipoValore As Type = GetType(String)
  Public Event ValidatedAndChanged As EventHandler

  Public Sub New()
    AddHandler Validated, AddressOf NTSTextBox_Validated
  End Sub

  ''' <summary>Text set by code: it becomes the confirmed value, so it raises no ValidatedAndChanged.</summary>
  Public Overrides Property Text As String
    Get
      Return MyBase.Text
    End Get
    Set(ByVal value As String)
      MyBase.Text = value
      NTSOldValue = MyBase.Text
    End Set
  End Property

  Public Shared Function FormattaValore(ByVal oValore As Object, ByVal tipo As Type, ByVal strFormat As String) As String
    If oValore Is Nothing OrElse IsDBNull(oValore) Then
      If tipo IsNot Nothing AndAlso (tipo Is GetType(Decimal) OrElse tipo Is GetType(Double) OrElse tipo Is GetType(Integer) OrElse tipo Is GetType(Short) OrElse tipo Is GetType(Long)) Then Return "0"
      Return ""
    End If
    If TypeOf oValore Is DateTime Then
      If CDate(oValore).Year <= 1900 Then Return ""
      Return CDate(oValore).ToShortDateString
    End If
    If strFormat <> "" AndAlso TypeOf oValore Is IFormattable AndAlso Not TypeOf oValore Is String Then Return CType(oValore, IFormattable).ToString(strFormat, CultureInfo.CurrentCulture)
    Return oValore.ToString
  End Function

  Public Overridable Sub NTSMostraValore(ByVal oValore As Object, ByVal tipo As Type) Implements INTSControlloDb.NTSMostraValore
    tipoValore = tipo
    Text = FormattaValore(oValore, tipo, NTSFormat)
    NTSOldValue = Text
  End Sub

  ''' <summary>The value to write: the text converted to the bound column's type.</summary>
  Protected Overridable Function ValoreDaTesto() As Object
    If tipoValore Is GetType(String) Then Return Text
    If tipoValore Is GetType(DateTime) Then
      If Text.Trim = "" Then Return DBNull.Value
      Return CLN__STD.NTSCDate(Text)
    End If
    Return Convert.ChangeType(CLN__STD.NTSCDec(Text), tipoValore, CultureInfo.InvariantCulture)
  End Function

  Private Sub NTSTextBox_Validated(ByVal sender As Object, ByVal e As EventArgs)
    If Text = NTSOldValue Then Return
    If NTSScriviValore IsNot Nothing AndAlso Not NTSScriviValore.Invoke(ValoreDaTesto()) Then Return
    NTSOldValue = Text
    RaiseEvent ValidatedAndChanged(Me, EventArgs.Empty)
  End Sub

  ''' <summary>Ends a user's edit as leaving the box does: Validating, then Validated.</summary>
  Public Function NTSValida() As Boolean
    Dim e As New CancelEventArgs
    OnValidating(e)
    If e.Cancel Then Return False
    OnValidated(EventArgs.Empty)
    Return True
  End Function

  ''' <summary>Puts a value into the box and confirms it as a user's edit.</summary>
  Public Property NTSTextDB As String
    Get
      Return Text
    End Get
    Set(ByVal value As String)
      MyBase.Text = value
      NTSValida()
    End Set
  End Property

  Public Sub NTSSetParamZoom(ByVal strZoom As String)
    NTSZoom = strZoom
  End Sub

  ''' <summary>Text field: caption and maximum length.</summary>
  Public Overridable Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bNullable As Boolean = False)
    NTSCaption = strCaption
    Properties.MaxLength = nMaxLen
  End Sub

  ''' <summary>Numeric field: caption, format, length and range.</summary>
  Public Overridable Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, Optional ByVal nMaxLen As Integer = 0,
                                     Optional ByVal dMin As Decimal = 0, Optional ByVal dMax As Decimal = 0)
    NTSCaption = strCaption
    NTSFormat = strFormat
    If nMaxLen > 0 Then Properties.MaxLength = nMaxLen
  End Sub

  ''' <summary>Date field: caption.</summary>
  Public Overridable Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, Optional ByVal bNullable As Boolean = False)
    NTSCaption = strCaption
  End Sub

  ''' <summary>Code of a host table: caption, table number, and its zoom.</summary>
  Public Sub NTSSetParamTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer, Optional ByVal bNullable As Boolean = False)
    NTSCaption = strCaption
  End Sub
End Class

Public Class NTSTextBoxStr
  Inherits NTSTextBox
End Class

Public Class NTSTextBoxNum
  Inherits NTSTextBox
  Public Sub New()
    tipoValore = GetType(Decimal)
  End Sub
End Class

Public Class NTSTextBoxData
  Inherits NTSTextBox
  Public Sub New()
    tipoValore = GetType(DateTime)
  End Sub
End Class

''' <summary>A check box whose value ("S"/"N") lives in the text box NTSText, the one bound to the row.</summary>
Public Class NTSCheckBox
  Inherits DevExpress.XtraEditors.CheckEdit

  Public Enum NTSBorderStyle
    None = 0
    Raised = 1
    All = 2
  End Enum

  Public Property NTSBordeStyle As NTSBorderStyle
  Public Property NTSPictureChecked As String = ""
  Public Property NTSPictureUnchecked As String = ""
  Public ReadOnly Property NTSText As New NTSTextBoxStr
  Private strValChecked As String = "S"
  Private strValUnchecked As String = "N"
  Private bAggiorna As Boolean

  Public Sub New()
    AddHandler NTSText.TextChanged, AddressOf NTSText_TextChanged
  End Sub

  Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strValChecked As String, ByVal strValUnchecked As String)
    Me.strValChecked = strValChecked
    Me.strValUnchecked = strValUnchecked
    If Text = "" Then Text = strCaption
  End Sub

  Private Sub NTSText_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    If bAggiorna Then Return
    bAggiorna = True
    Checked = (NTSText.Text = strValChecked)
    bAggiorna = False
  End Sub

  Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
    If Not bAggiorna Then
      bAggiorna = True
      NTSText.NTSTextDB = If(Checked, strValChecked, strValUnchecked)
      bAggiorna = False
    End If
    MyBase.OnCheckedChanged(e)
  End Sub
End Class

''' <summary>A list of codes: the bound column holds the SelectedValue.</summary>
Public Class NTSComboBox
  Inherits DevExpress.XtraEditors.ComboBoxEdit
  Implements INTSControlloDb

  Public Property NTSDbField As String = "" Implements INTSControlloDb.NTSDbField
  Public Property NTSCaption As String = ""
  Public Property NTSScriviValore As Func(Of Object, Boolean) Implements INTSControlloDb.NTSScriviValore
  Private tipoValore As Type = GetType(String)

  Public Sub New()
    DropDownStyle = ComboBoxStyle.DropDownList
    ' Its own position in its list, also when another combo shows the same table.
    BindingContext = New BindingContext
  End Sub

  Public Sub NTSSetParam(ByVal strCaption As String)
    NTSCaption = strCaption
  End Sub

  Public Sub NTSMostraValore(ByVal oValore As Object, ByVal tipo As Type) Implements INTSControlloDb.NTSMostraValore
    tipoValore = tipo
    Dim strVal As String = CLN__STD.NTSCStr(oValore)
    Dim dtt As DataTable = TryCast(DataSource, DataTable)
    If dtt Is Nothing OrElse ValueMember = "" Then Return
    For i As Integer = 0 To dtt.Rows.Count - 1
      If CLN__STD.NTSCStr(dtt.Rows(i)(ValueMember)) = strVal Then
        SelectedIndex = i
        Return
      End If
    Next
    SelectedIndex = -1
  End Sub

  Protected Overrides Sub OnSelectionChangeCommitted(ByVal e As EventArgs)
    MyBase.OnSelectionChangeCommitted(e)
    If NTSScriviValore Is Nothing OrElse SelectedValue Is Nothing Then Return
    Dim oVal As Object = SelectedValue
    If tipoValore IsNot GetType(String) Then oVal = Convert.ChangeType(CLN__STD.NTSCDec(oVal), tipoValore, CultureInfo.InvariantCulture)
    NTSScriviValore.Invoke(oVal)
  End Sub
End Class

Public Class NTSButton
  Inherits DevExpress.XtraEditors.SimpleButton
End Class

Public Class NTSGroupBox
  Inherits DevExpress.XtraEditors.GroupControl
  Public Property Tile As Boolean
  Public Property TileIndex As Integer
End Class

Public Class NTSPanel
  Inherits DevExpress.XtraEditors.PanelControl
  Public Property FreeLayout As Boolean
  Public Property NTSAutoScroll As Boolean
End Class

Public Class NTSFlowLayoutPanel
  Inherits FlowLayoutPanel
  Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strNome As String)
  End Sub
End Class

Public Class NTSTabPage
  Inherits DevExpress.XtraTab.XtraTabPage
  Public Property Enable As Boolean = True
End Class

Public Class NTSTabControl
  Inherits DevExpress.XtraTab.XtraTabControl
  ''' <summary>The page of that name, the case of the letters aside, as WinForms finds controls by name.</summary>
  Public Function NTSTabPages(ByVal strNome As String) As DevExpress.XtraTab.XtraTabPage
    For Each p As DevExpress.XtraTab.XtraTabPage In TabPages
      If String.Equals(p.Name, strNome, StringComparison.OrdinalIgnoreCase) Then Return p
    Next
    Return Nothing
  End Function
End Class

Public Class NTSGrid
  Inherits DevExpress.XtraGrid.GridControl
  Public Property NTSNoRidimensionamentoUltimaColonna As Boolean
End Class

Public Class NTSGridColumn
  Inherits DevExpress.XtraGrid.Columns.GridColumn
  Public Property Enabled As Boolean = True
  Public Property NTSRepositoryItemText As Object
  Public Property NTSRepositoryItemMemo As Object
  Public Property NTSRepositoryItemCheck As Object
  Public Property NTSRepositoryComboBox As Object
  Public Property NTSZoom As String = ""
  Public Property NTSFormat As String = ""

  Public Sub NTSSetParamNUM(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, Optional ByVal nMaxLen As Integer = 0,
                            Optional ByVal dMin As Decimal = 0, Optional ByVal dMax As Decimal = 0)
    Caption = strCaption
    NTSFormat = strFormat
  End Sub
  Public Sub NTSSetParamSTR(ByVal oMenu As CLE__MENU, ByVal strCaption As String, Optional ByVal nMaxLen As Integer = 0, Optional ByVal bNullable As Boolean = False)
    Caption = strCaption
  End Sub
  Public Sub NTSSetParamCHK(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strValChecked As String, ByVal strValUnchecked As String)
    Caption = strCaption
  End Sub
  Public Sub NTSSetParamDATA(ByVal oMenu As CLE__MENU, ByVal strCaption As String, Optional ByVal bNullable As Boolean = False)
    Caption = strCaption
  End Sub
  Public Sub NTSSetParamCMB(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal dttValori As DataTable, ByVal strDisplay As String, ByVal strValue As String)
    Caption = strCaption
  End Sub
  Public Sub NTSSetParamZoom(ByVal strZoom As String)
    NTSZoom = strZoom
  End Sub
End Class

Public Class NTSBarManager
  Inherits DevExpress.XtraBars.BarManager
End Class

Public Class NTSBar
  Inherits DevExpress.XtraBars.Bar
  Public Sub NTSSetToolTip()
  End Sub
End Class

Public Class NTSBarButtonItem
  Inherits DevExpress.XtraBars.BarButtonItem
End Class

Public Class NTSBarSubItem
  Inherits DevExpress.XtraBars.BarSubItem
End Class
