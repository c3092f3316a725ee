' Stand-in for the DevExpress WinForms controls the host ERP is built on (XtraEditors, XtraGrid,
' XtraBars, XtraTab, Utils): only the types and members that src/ and the host stand-in use, on top
' of the plain WinForms controls.
Imports System.ComponentModel

Namespace Global.DevExpress.Utils
  Public Enum HorzAlignment
    [Default] = 0
    Near = 1
    Center = 2
    Far = 3
  End Enum
  Public Enum DefaultBoolean
    [True] = 0
    [False] = 1
    [Default] = 2
  End Enum
  Public Enum WordWrap
    [Default] = 0
    Wrap = 1
    NoWrap = 2
  End Enum

  Public Class TextOptions
    Public Property HAlignment As HorzAlignment
    Public Property WordWrap As WordWrap
  End Class

  Public Class AppearanceOptions
    Public Property UseTextOptions As Boolean
    Public Property UseBackColor As Boolean
    Public Property UseForeColor As Boolean
  End Class

  Public Class AppearanceObject
    Public Property BackColor As Color
    Public Property ForeColor As Color
    Public ReadOnly Property Options As New AppearanceOptions
    Public ReadOnly Property TextOptions As New TextOptions
  End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Controls
  Public Enum BorderStyles
    [Default] = 0
    NoBorder = 1
    Simple = 2
  End Enum
  Public Enum TextEditStyles
    Standard = 0
    DisableTextEditor = 1
    HideTextEditor = 2
  End Enum
  Public Enum ButtonPredefines
    Ellipsis = 0
    Combo = 1
    Glyph = 2
  End Enum
  Public Enum CheckStyles
    Standard = 0
    Style14 = 14
    Style16 = 16
    UserDefined = 100
  End Enum

  Public Class EditorButton
    Public Property Kind As ButtonPredefines
    Public Sub New()
    End Sub
    Public Sub New(ByVal kind As ButtonPredefines)
      Me.Kind = kind
    End Sub
  End Class

  Public Class EditorButtonCollection
    Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
    Public Sub AddRange(ByVal buttons As EditorButton())
      For Each b As EditorButton In buttons
        Add(b)
      Next
    End Sub
  End Class

  Public Class ComboBoxItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of Object)
  End Class

  Public Class CheckImageOptions
    Public Property ImageChecked As Image
    Public Property ImageUnchecked As Image
  End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Repository
  Public Class RepositoryItem
    Inherits Component
    Implements ISupportInitialize
    Public Property Name As String
    Public Property AutoHeight As Boolean = True
    Public Property [ReadOnly] As Boolean
    Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
    ''' <summary>
    ''' The empty BeginInit and EndInit bodies here, and on every other control, view and manager in
    ''' this stub, do nothing, whereas DevExpress uses them to hold back and then apply layout and
    ''' property changes made between the two calls.
    ''' </summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

  Public Class RepositoryItemTextEdit
    Inherits RepositoryItem
    Public Property MaxLength As Integer
    Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
    Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
    Public Property DropDownRows As Integer
    Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ComboBoxItemCollection
  End Class

  Public Class RepositoryItemCheckEdit
    Inherits RepositoryItem
    Public Property Caption As String
    Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
    Public Property PictureChecked As Image
    Public Property PictureUnchecked As Image
    Public ReadOnly Property ImageOptions As New DevExpress.XtraEditors.Controls.CheckImageOptions
  End Class
End Namespace

Namespace Global.DevExpress.XtraEditors
  ''' <summary>Text editor: a WinForms TextBox with DevExpress's EditValue and Properties.</summary>
  Public Class TextEdit
    Inherits TextBox
    ''' <summary>
    ''' Properties.MaxLength and Properties.ReadOnly are never applied to the underlying TextBox
    ''' here, so longer text can be typed and a read-only editor stays editable, unlike DevExpress,
    ''' where the editor honours its Properties.
    ''' </summary>
    Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' ErrorText is only stored in this stub; setting it shows no error icon or tooltip beside the
    ''' editor, as DevExpress does.
    ''' </summary>
    Public Property ErrorText As String = ""
    Public Overridable Property EditValue As Object
      Get
        ' EditValue reads back the Text string here, so a number or date assigned to it returns as
        ' text, and Nothing or DBNull returns as an empty string; DevExpress keeps the assigned
        ' object itself as EditValue.
        Return Text
      End Get
      Set(ByVal value As Object)
        Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
      End Set
    End Property
    ''' <summary>Focused also as its form's active control: a form not shown has no window focus.</summary>
    Public Overrides ReadOnly Property Focused As Boolean
      Get
        Dim frm As Form = FindForm()
        Return MyBase.Focused OrElse (frm IsNot Nothing AndAlso frm.ActiveControl Is Me)
      End Get
    End Property
  End Class

  Public Class ButtonEdit
    Inherits TextEdit
  End Class

  Public Class CheckEdit
    Inherits CheckBox
    ''' <summary>
    ''' Properties.Caption is never shown in this stub; only the CheckBox's own Text appears beside
    ''' the box, while DevExpress CheckEdit displays its caption from Properties.Caption.
    ''' </summary>
    Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  End Class

  Public Class ComboBoxEdit
    Inherits ComboBox
    ''' <summary>
    ''' Entries added to Properties.Items never reach the ComboBox list in this stub, so the
    ''' drop-down stays empty unless DataSource is set; DevExpress ComboBoxEdit lists its
    ''' Properties.Items.
    ''' </summary>
    Public ReadOnly Property Properties As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public Property EditValue As Object
      Get
        Return SelectedValue
      End Get
      Set(ByVal value As Object)
        ' An assigned value is ignored unless the combo is data bound with a ValueMember, so on an
        ' unbound combo EditValue keeps returning SelectedValue; DevExpress ComboBoxEdit accepts
        ' any value as EditValue.
        If value IsNot Nothing AndAlso ValueMember <> "" AndAlso DataSource IsNot Nothing Then SelectedValue = value
      End Set
    End Property
  End Class

  Public Class PanelControl
    Inherits Panel
    Implements ISupportInitialize
    Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    Public Property Manager As DevExpress.XtraBars.BarManager
    Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

  Public Class GroupControl
    Inherits GroupBox
    Implements ISupportInitialize
    Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    Public Property ShowCaption As Boolean = True
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

  Public Class SimpleButton
    Inherits Button
    Public Property ImageText As String = ""
    ''' <summary>A click: raises Click when the button is enabled, also on a form not shown.</summary>
    Public Shadows Sub PerformClick()
      If Enabled Then OnClick(EventArgs.Empty)
    End Sub
  End Class

  Public Class XtraUserControl
    Inherits UserControl
  End Class
End Namespace

Namespace Global.DevExpress.XtraTab
  Public Class TabPageChangedEventArgs
    Inherits EventArgs
    Public ReadOnly Property PrevPage As XtraTabPage
    Public ReadOnly Property Page As XtraTabPage
    Public Sub New(ByVal prevPage As XtraTabPage, ByVal page As XtraTabPage)
      Me.PrevPage = prevPage
      Me.Page = page
    End Sub
  End Class
  Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

  ''' <summary>A page that can be hidden (PageVisible) and keeps its place among the pages.</summary>
  Public Class XtraTabPage
    Inherits TabPage
    Friend oOwner As XtraTabControl
    Private bPageVisible As Boolean = True
    Public Property PageVisible As Boolean
      Get
        Return bPageVisible
      End Get
      Set(ByVal value As Boolean)
        bPageVisible = value
        If oOwner IsNot Nothing Then oOwner.SincronizzaPagine()
      End Set
    End Property
  End Class

  ''' <summary>All pages, visible or not, in their order; the WinForms tabs show the visible ones.</summary>
  Public Class XtraTabPageCollection
    Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)
    Private ReadOnly oOwner As XtraTabControl
    Public Sub New(ByVal owner As XtraTabControl)
      oOwner = owner
    End Sub
    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As XtraTabPage)
      MyBase.InsertItem(index, item)
      item.oOwner = oOwner
      oOwner.SincronizzaPagine()
    End Sub
    Public Shadows Sub AddRange(ByVal pages As XtraTabPage())
      For Each p As XtraTabPage In pages
        Add(p)
      Next
    End Sub
  End Class

  Public Class XtraTabControl
    Inherits TabControl
    Implements ISupportInitialize
    Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
    Private oPaginaPrec As XtraTabPage
    Private bSincronizza As Boolean
    Public Event SelectedPageChanged As TabPageChangedEventHandler

    Public Sub New()
      TabPages = New XtraTabPageCollection(Me)
    End Sub

    Friend Sub SincronizzaPagine()
      bSincronizza = True
      Try
        Dim oSel As TabPage = MyBase.SelectedTab
        MyBase.TabPages.Clear()
        For Each p As XtraTabPage In TabPages
          If p.PageVisible Then MyBase.TabPages.Add(p)
        Next
        If oSel IsNot Nothing AndAlso MyBase.TabPages.Contains(oSel) Then MyBase.SelectedTab = oSel
      Finally
        bSincronizza = False
      End Try
      If oPaginaPrec Is Nothing Then oPaginaPrec = SelectedTabPage
    End Sub

    Public Property SelectedTabPage As XtraTabPage
      Get
        Return TryCast(MyBase.SelectedTab, XtraTabPage)
      End Get
      Set(ByVal value As XtraTabPage)
        MyBase.SelectedTab = value
        ' Without a window the WinForms tabs raise nothing: the page change is told here too.
        PaginaCambiata()
      End Set
    End Property

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
      MyBase.OnSelectedIndexChanged(e)
      PaginaCambiata()
    End Sub

    Private Sub PaginaCambiata()
      If bSincronizza Then Return
      Dim oNuova As XtraTabPage = SelectedTabPage
      If oNuova Is Nothing OrElse oNuova Is oPaginaPrec Then Return
      Dim oPrec As XtraTabPage = If(oPaginaPrec, oNuova)
      oPaginaPrec = oNuova
      RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(oPrec, oNuova))
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class
End Namespace

Namespace Global.DevExpress.XtraGrid
  Public Enum ColumnFilterMode
    Value = 0
    DisplayText = 1
  End Enum

  ''' <summary>
  ''' The grid: a DataGridView showing the visible columns of its main view over the rows of its
  ''' BindingSource, redrawn when they change; a user's cell edit goes to the row, the current cell
  ''' moves the BindingSource (Down on the last row adds a new one). The rows are drawn only once
  ''' the grid is on screen.
  ''' </summary>
  Public Class GridControl
    Inherits UserControl
    Implements ISupportInitialize
    Public ReadOnly dgvRighe As New DataGridView
    Private oDataSource As Object
    Private oMainView As DevExpress.XtraGrid.Views.Base.BaseView
    Private bRidisegna As Boolean
    Private bRidisegnoChiesto As Boolean
    Public ReadOnly Property ViewCollection As New DevExpress.XtraGrid.Views.Base.ViewCollection
    Public ReadOnly Property EmbeddedNavigator As New Control

    Public Sub New()
      dgvRighe.Dock = DockStyle.Fill
      dgvRighe.AllowUserToAddRows = False
      dgvRighe.AllowUserToDeleteRows = False
      Controls.Add(dgvRighe)
      AddHandler dgvRighe.CellEndEdit, AddressOf dgvRighe_CellEndEdit
      AddHandler dgvRighe.CurrentCellChanged, AddressOf dgvRighe_CurrentCellChanged
      AddHandler dgvRighe.KeyDown, AddressOf dgvRighe_KeyDown
    End Sub

    Public Property MainView As DevExpress.XtraGrid.Views.Base.BaseView
      Get
        Return oMainView
      End Get
      Set(ByVal value As DevExpress.XtraGrid.Views.Base.BaseView)
        oMainView = value
        If value IsNot Nothing Then value.GridControl = Me
      End Set
    End Property

    Private ReadOnly Property Vista As DevExpress.XtraGrid.Views.Grid.GridView
      Get
        Return TryCast(oMainView, DevExpress.XtraGrid.Views.Grid.GridView)
      End Get
    End Property

    Public Property DataSource As Object
      Get
        Return oDataSource
      End Get
      Set(ByVal value As Object)
        Dim bsVecchia As BindingSource = TryCast(oDataSource, BindingSource)
        If bsVecchia IsNot Nothing Then
          RemoveHandler bsVecchia.ListChanged, AddressOf Sorgente_Cambiata
          RemoveHandler bsVecchia.PositionChanged, AddressOf Sorgente_Cambiata
        End If
        oDataSource = value
        Dim bs As BindingSource = TryCast(value, BindingSource)
        If bs IsNot Nothing Then
          AddHandler bs.ListChanged, AddressOf Sorgente_Cambiata
          AddHandler bs.PositionChanged, AddressOf Sorgente_Cambiata
        End If
        If oMainView IsNot Nothing Then oMainView.OnDataSourceChanged()
        RicaricaColonne()
      End Set
    End Property

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
      MyBase.OnHandleCreated(e)
      RicaricaColonne()
    End Sub

    Private Sub Sorgente_Cambiata(ByVal sender As Object, ByVal e As EventArgs)
      If Not IsHandleCreated OrElse bRidisegnoChiesto Then Return
      bRidisegnoChiesto = True
      BeginInvoke(New Action(AddressOf RidisegnaRighe))
    End Sub

    ''' <summary>Shows the visible columns of the main view, in their VisibleIndex order.</summary>
    Public Sub RicaricaColonne()
      If Vista Is Nothing OrElse Not IsHandleCreated Then Return
      bRidisegna = True
      dgvRighe.Rows.Clear()
      dgvRighe.Columns.Clear()
      For Each col As DevExpress.XtraGrid.Columns.GridColumn In Vista.Columns.OrderBy(Function(c) c.VisibleIndex)
        If Not col.Visible OrElse String.IsNullOrEmpty(col.FieldName) Then Continue For
        dgvRighe.Columns.Add(New DataGridViewTextBoxColumn With {.Name = col.Name, .HeaderText = col.Caption, .Tag = col,
                             .ReadOnly = Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly})
      Next
      bRidisegna = False
      RidisegnaRighe()
    End Sub

    ''' <summary>Draws the rows of the BindingSource and puts the current cell on its position.</summary>
    Public Sub RidisegnaRighe()
      bRidisegnoChiesto = False
      ' Only a BindingSource as DataSource draws rows here; a DataTable, DataView or list assigned
      ' directly leaves the grid empty, whereas DevExpress GridControl binds those sources as
      ' well.
      Dim bs As BindingSource = TryCast(oDataSource, BindingSource)
      If bs Is Nothing OrElse Vista Is Nothing OrElse dgvRighe.IsCurrentCellInEditMode Then Return
      bRidisegna = True
      Try
        dgvRighe.Rows.Clear()
        For i As Integer = 0 To bs.Count - 1
          Dim dr As DataRow = Vista.GetDataRow(i)
          Dim vValori(dgvRighe.Columns.Count - 1) As Object
          For c As Integer = 0 To dgvRighe.Columns.Count - 1
            Dim strCampo As String = ColonnaVista(c).FieldName
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(strCampo) Then vValori(c) = dr(strCampo)
          Next
          dgvRighe.Rows.Add(vValori)
        Next
        If bs.Position >= 0 AndAlso bs.Position < dgvRighe.Rows.Count AndAlso dgvRighe.Columns.Count > 0 Then
          Dim nCol As Integer = If(dgvRighe.CurrentCell Is Nothing, 0, dgvRighe.CurrentCell.ColumnIndex)
          dgvRighe.CurrentCell = dgvRighe.Rows(bs.Position).Cells(nCol)
        End If
      Finally
        bRidisegna = False
      End Try
    End Sub

    Private Function ColonnaVista(ByVal nCol As Integer) As DevExpress.XtraGrid.Columns.GridColumn
      Return CType(dgvRighe.Columns(nCol).Tag, DevExpress.XtraGrid.Columns.GridColumn)
    End Function

    Private Sub dgvRighe_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
      If bRidisegna OrElse dgvRighe.CurrentCell Is Nothing Then Return
      Vista.FocusedRowHandle = dgvRighe.CurrentCell.RowIndex
      Vista.FocusedColumn = ColonnaVista(dgvRighe.CurrentCell.ColumnIndex)
    End Sub

    ''' <summary>A user's edit of a cell: the value goes into the row (through the entity's checks).</summary>
    Private Sub dgvRighe_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
      If bRidisegna Then Return
      Dim dr As DataRow = Vista.GetDataRow(e.RowIndex)
      Dim strCampo As String = ColonnaVista(e.ColumnIndex).FieldName
      If dr Is Nothing OrElse Not dr.Table.Columns.Contains(strCampo) Then Return
      Dim oVal As Object = dgvRighe.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
      If oVal Is Nothing OrElse (TypeOf oVal Is String AndAlso CStr(oVal) = "" AndAlso dr.Table.Columns(strCampo).DataType IsNot GetType(String)) Then oVal = DBNull.Value
      Try
        dr(strCampo) = oVal
      Catch ex As Exception
        MessageBox.Show(ex.Message)
      End Try
      Sorgente_Cambiata(Me, EventArgs.Empty)
    End Sub

    Private Sub dgvRighe_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
      If e.KeyCode = Keys.Down AndAlso dgvRighe.CurrentCell IsNot Nothing AndAlso dgvRighe.CurrentCell.RowIndex = dgvRighe.Rows.Count - 1 Then
        Vista.NuovaRiga()
        e.Handled = True
      End If
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Columns
  Public Class OptionsColumn
    Public Property AllowEdit As Boolean = True
    Public Property [ReadOnly] As Boolean
    Public Property AllowSort As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
  End Class
  Public Class OptionsColumnFilter
    Public Property AllowFilter As Boolean = True
  End Class

  Public Class GridColumn
    Inherits Component
    Public Property Name As String = ""
    Public Property FieldName As String = ""
    Public Property Caption As String = ""
    Public Property VisibleIndex As Integer
    Public Property Width As Integer
    Public Property FilterMode As DevExpress.XtraGrid.ColumnFilterMode
    Public Property View As DevExpress.XtraGrid.Views.Grid.GridView
    Public ReadOnly Property OptionsColumn As New OptionsColumn
    Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
    Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
    Private bVisible As Boolean = True
    Public Overridable Property Visible As Boolean
      Get
        Return bVisible
      End Get
      Set(ByVal value As Boolean)
        bVisible = value
        If View IsNot Nothing AndAlso View.GridControl IsNot Nothing Then View.GridControl.RicaricaColonne()
      End Set
    End Property
  End Class

  Public Class GridColumnCollection
    Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
    Private ReadOnly oView As DevExpress.XtraGrid.Views.Grid.GridView
    Public Sub New(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
      oView = view
    End Sub
    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
      MyBase.InsertItem(index, item)
      item.View = oView
    End Sub
    Public Sub AddRange(ByVal columns As GridColumn())
      For Each c As GridColumn In columns
        Add(c)
      Next
    End Sub
    ''' <summary>The column by its name or field name; Nothing when there is none.</summary>
    Default Public Overloads ReadOnly Property Item(ByVal strName As String) As GridColumn
      Get
        For Each c As GridColumn In Me
          ' Lookup by text matches a column's Name as well as its FieldName, ignoring case, and
          ' returns the first match; DevExpress's string indexer looks columns up by field name.
          If String.Equals(c.Name, strName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(c.FieldName, strName, StringComparison.OrdinalIgnoreCase) Then Return c
        Next
        Return Nothing
      End Get
    End Property
  End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Base
  Public Enum ShowFilterPanelMode
    [Default] = 0
    ShowAlways = 1
    Never = 2
  End Enum

  Public Class FocusedRowChangedEventArgs
    Inherits EventArgs
    Public ReadOnly Property PrevFocusedRowHandle As Integer
    Public ReadOnly Property FocusedRowHandle As Integer
    Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
      Me.PrevFocusedRowHandle = prevFocusedRowHandle
      Me.FocusedRowHandle = focusedRowHandle
    End Sub
  End Class
  Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

  Public Class FocusedColumnChangedEventArgs
    Inherits EventArgs
    Public ReadOnly Property PrevFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Public ReadOnly Property FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Public Sub New(ByVal prevFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn, ByVal focusedColumn As DevExpress.XtraGrid.Columns.GridColumn)
      Me.PrevFocusedColumn = prevFocusedColumn
      Me.FocusedColumn = focusedColumn
    End Sub
  End Class
  Public Delegate Sub FocusedColumnChangedEventHandler(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs)

  Public Class RowAllowEventArgs
    Inherits EventArgs
    Public Property Allow As Boolean = True
    Public ReadOnly Property RowHandle As Integer
    Public Sub New(ByVal rowHandle As Integer)
      Me.RowHandle = rowHandle
    End Sub
  End Class
  Public Delegate Sub RowAllowEventHandler(ByVal sender As Object, ByVal e As RowAllowEventArgs)

  Public MustInherit Class BaseView
    Inherits Component
    Implements ISupportInitialize
    Public Property Name As String = ""
    Public Property GridControl As DevExpress.XtraGrid.GridControl
    Friend Overridable Sub OnDataSourceChanged()
    End Sub
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

  Public Class ViewCollection
    Inherits System.Collections.ObjectModel.Collection(Of BaseView)
    Public Sub AddRange(ByVal views As BaseView())
      For Each v As BaseView In views
        Add(v)
      Next
    End Sub
  End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Grid
  Public Enum NewItemRowPosition
    None = 0
    Top = 1
    Bottom = 2
  End Enum
  Public Enum GroupFooterShowMode
    Hidden = 0
    VisibleIfExpanded = 1
    VisibleAlways = 2
  End Enum

  Public Class GridOptionsView
    ''' <summary>
    ''' These view, selection, navigation and customization options are only stored; nothing in this
    ''' stub reads them, so group panel, new item row, even-row appearance and tab navigation behave
    ''' the same whatever they hold.
    ''' </summary>
    Public Property ShowGroupPanel As Boolean = True
    Public Property ShowFilterPanelMode As DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode
    Public Property NewItemRowPosition As NewItemRowPosition
    Public Property GroupFooterShowMode As GroupFooterShowMode
    Public Property EnableAppearanceEvenRow As Boolean
    Public Property ColumnAutoWidth As Boolean = True
  End Class
  Public Class GridOptionsSelection
    Public Property EnableAppearanceFocusedRow As Boolean = True
  End Class
  Public Class GridOptionsNavigation
    Public Property UseTabKey As Boolean = True
    Public Property EnterMoveNextColumn As Boolean
  End Class
  Public Class GridOptionsCustomization
    Public Property AllowRowSizing As Boolean
  End Class

  ''' <summary>
  ''' The grid's view over the rows of its GridControl's BindingSource: the focused row is the
  ''' BindingSource's position, the focused column one of Columns.
  ''' </summary>
  Public Class GridView
    Inherits DevExpress.XtraGrid.Views.Base.BaseView
    Public Const InvalidRowHandle As Integer = -2147483648
    Public ReadOnly Property Columns As DevExpress.XtraGrid.Columns.GridColumnCollection
    Public ReadOnly Property OptionsView As New GridOptionsView
    Public ReadOnly Property OptionsSelection As New GridOptionsSelection
    Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
    Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
    Public Property ActiveFilterEnabled As Boolean = True
    Public Property CustomizationFormBounds As Rectangle
    Public Property Enabled As Boolean = True
    Public Property RowHeight As Integer
    Private oFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private nPrevRow As Integer = InvalidRowHandle
    Private drPrev As DataRow
    Public Event FocusedRowChanged As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventHandler
    Public Event FocusedColumnChanged As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventHandler

    Public Sub New()
      Columns = New DevExpress.XtraGrid.Columns.GridColumnCollection(Me)
    End Sub

    Public ReadOnly Property BindingSource As BindingSource
      Get
        If GridControl Is Nothing Then Return Nothing
        Return TryCast(GridControl.DataSource, BindingSource)
      End Get
    End Property

    Friend Overrides Sub OnDataSourceChanged()
      Dim bs As BindingSource = BindingSource
      If bs Is Nothing Then Return
      RemoveHandler bs.PositionChanged, AddressOf bs_PositionChanged
      AddHandler bs.PositionChanged, AddressOf bs_PositionChanged
      nPrevRow = bs.Position
      drPrev = GetDataRow(nPrevRow)
    End Sub

    Private Sub bs_PositionChanged(ByVal sender As Object, ByVal e As EventArgs)
      Dim nNew As Integer = FocusedRowHandle
      If nNew = nPrevRow Then Return
      Dim nOld As Integer = nPrevRow, drOld As DataRow = drPrev
      nPrevRow = nNew
      drPrev = GetDataRow(nNew)
      ' A record that only changed place, as after a sort, is still the focused one.
      If drPrev IsNot Nothing AndAlso drPrev Is drOld Then Return
      OnFocusedRowChanged(New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs(nOld, nNew))
    End Sub

    Protected Overridable Sub OnFocusedRowChanged(ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
      RaiseEvent FocusedRowChanged(Me, e)
    End Sub
    Protected Overridable Sub OnFocusedColumnChanged(ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs)
      RaiseEvent FocusedColumnChanged(Me, e)
    End Sub

    ''' <summary>Index of the focused row in the BindingSource, InvalidRowHandle when there is none.</summary>
    Public Overridable Property FocusedRowHandle As Integer
      Get
        Dim bs As BindingSource = BindingSource
        If bs Is Nothing OrElse bs.Count = 0 Then Return InvalidRowHandle
        Return bs.Position
      End Get
      Set(ByVal value As Integer)
        Dim bs As BindingSource = BindingSource
        If bs IsNot Nothing AndAlso value >= 0 AndAlso value < bs.Count Then bs.Position = value
      End Set
    End Property

    Public Property FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn
      Get
        Return oFocusedColumn
      End Get
      Set(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        If value Is oFocusedColumn Then Return
        Dim oOld As DevExpress.XtraGrid.Columns.GridColumn = oFocusedColumn
        oFocusedColumn = value
        OnFocusedColumnChanged(New DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs(oOld, value))
      End Set
    End Property

    Public Function GetDataRow(ByVal nRowHandle As Integer) As DataRow
      Dim bs As BindingSource = BindingSource
      If bs Is Nothing OrElse nRowHandle < 0 OrElse nRowHandle >= bs.Count Then Return Nothing
      Dim drv As DataRowView = TryCast(bs(nRowHandle), DataRowView)
      If drv Is Nothing Then Return Nothing
      Return drv.Row
    End Function

    Public Function GetFocusedDataRow() As DataRow
      Return GetDataRow(FocusedRowHandle)
    End Function

    Public Function GetRowCellValue(ByVal nRowHandle As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Object
      Dim dr As DataRow = GetDataRow(nRowHandle)
      If dr Is Nothing OrElse col Is Nothing OrElse Not dr.Table.Columns.Contains(col.FieldName) Then Return Nothing
      Return dr(col.FieldName)
    End Function

    Public Function GetFocusedValue() As Object
      Return GetRowCellValue(FocusedRowHandle, FocusedColumn)
    End Function

    ''' <summary>The value of the focused cell as the user is editing it.</summary>
    Public Property EditingValue As Object
      Get
        Return GetFocusedValue()
      End Get
      Set(ByVal value As Object)
        SetFocusedValue(value)
      End Set
    End Property

    Public Sub SetFocusedValue(ByVal value As Object)
      Dim dr As DataRow = GetFocusedDataRow()
      If dr Is Nothing OrElse FocusedColumn Is Nothing Then Return
      dr(FocusedColumn.FieldName) = If(value, DBNull.Value)
    End Sub

    Public Sub Focus()
      If GridControl IsNot Nothing Then GridControl.Focus()
    End Sub

    ''' <summary>A new row at the end, as the user asks with Down on the last row.</summary>
    Public Overridable Sub NuovaRiga()
    End Sub
  End Class
End Namespace

Namespace Global.DevExpress.XtraBars
  Public Enum BarDockStyle
    None = 0
    Left = 1
    Top = 2
    Right = 3
    Bottom = 4
  End Enum

  Public Class BarShortcut
    Public ReadOnly Property Key As Keys
    Public Sub New(ByVal key As Keys)
      Me.Key = key
    End Sub
  End Class

  Public Class ItemClickEventArgs
    Inherits EventArgs
    Public ReadOnly Property Item As BarItem
    Public Sub New(ByVal item As BarItem)
      Me.Item = item
    End Sub
  End Class
  Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

  ''' <summary>A toolbar command; PerformClick raises ItemClick as a user's click does.</summary>
  Public Class BarItem
    Inherits Component
    Public Property Name As String = ""
    Public Property Caption As String = ""
    Public Property Id As Integer
    Public Property Glyph As Image
    Public Property ItemShortcut As BarShortcut
    Public Property Enabled As Boolean = True
    Public Property Visible As Boolean = True
    Public Event ItemClick As ItemClickEventHandler
    Public Sub PerformClick()
      If Enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
    End Sub
  End Class

  Public Class BarButtonItem
    Inherits BarItem
  End Class

  Public Class BarItemLinkCollection
    Inherits System.Collections.ObjectModel.Collection(Of BarItem)
  End Class

  Public Class BarSubItem
    Inherits BarItem
    Public ReadOnly Property ItemLinks As New BarItemLinkCollection
  End Class

  Public Class LinkPersistInfo
    Public ReadOnly Property Item As BarItem
    Public ReadOnly Property BeginGroup As Boolean
    Public Sub New(ByVal item As BarItem)
      Me.Item = item
    End Sub
    Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
      Me.Item = item
      Me.BeginGroup = beginGroup
    End Sub
  End Class

  Public Class LinksInfo
    Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)
    Public Sub AddRange(ByVal links As LinkPersistInfo())
      For Each l As LinkPersistInfo In links
        Add(l)
      Next
    End Sub
  End Class

  Public Class OptionsBar
    Public Property AllowQuickCustomization As Boolean = True
    Public Property DisableClose As Boolean
    Public Property DrawDragBorder As Boolean = True
    Public Property UseWholeRow As Boolean
  End Class

  Public Class Bar
    Public Property BarName As String = ""
    Public Property Text As String = ""
    Public Property DockCol As Integer
    Public Property DockRow As Integer
    Public Property DockStyle As BarDockStyle
    Public ReadOnly Property OptionsBar As New OptionsBar
    Public ReadOnly Property LinksPersistInfo As New LinksInfo
  End Class

  Public Class BarDockControl
    Inherits Control
    Public Property Manager As BarManager
  End Class

  Public Class BarItems
    Inherits System.Collections.ObjectModel.Collection(Of BarItem)
    Public Sub AddRange(ByVal items As BarItem())
      For Each i As BarItem In items
        Add(i)
      Next
    End Sub
  End Class

  Public Class Bars
    Inherits System.Collections.ObjectModel.Collection(Of Bar)
    Public Sub AddRange(ByVal bars As Bar())
      For Each b As Bar In bars
        Add(b)
      Next
    End Sub
  End Class

  ''' <summary>
  ''' Holds the bars and items of a form; ForceInitialize (or the form's load) shows each bar as a
  ''' ToolStrip whose buttons click the items, and the items' shortcut keys work on the form.
  ''' </summary>
  Public Class BarManager
    Inherits Component
    Implements ISupportInitialize
    Public Property AllowCustomization As Boolean = True
    Public Property MaxItemId As Integer
    Public ReadOnly Property Items As New BarItems
    Public ReadOnly Property Bars As New Bars
    Public ReadOnly Property DockControls As New List(Of BarDockControl)
    Private oForm As Control
    Private bInizializzato As Boolean

    Public Property Form As Control
      Get
        Return oForm
      End Get
      Set(ByVal value As Control)
        oForm = value
      End Set
    End Property

    Public Function GetNewItemId() As Integer
      MaxItemId += 1
      Return MaxItemId
    End Function

    Public Sub ForceInitialize()
      If bInizializzato OrElse oForm Is Nothing Then Return
      bInizializzato = True
      For Each b As Bar In Bars
        ' A bar docked Left, Right or None becomes a ToolStrip at the top here, and DockCol and
        ' DockRow are ignored; DevExpress places the bar on the side its DockStyle names, at its
        ' column and row.
        Dim ts As New ToolStrip With {.Name = b.BarName, .Dock = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)}
        For Each l As LinkPersistInfo In b.LinksPersistInfo
          ' LinkPersistInfo.BeginGroup is ignored here, so no separator line is drawn before a
          ' link, unlike a DevExpress bar, which starts a new group there.
          ts.Items.Add(CreaVoce(l.Item))
        Next
        oForm.Controls.Add(ts)
      Next
      Dim frm As Form = TryCast(oForm, Form)
      If frm IsNot Nothing Then
        frm.KeyPreview = True
        AddHandler frm.KeyDown, AddressOf Form_KeyDown
      End If
    End Sub

    Private Function CreaVoce(ByVal item As BarItem) As ToolStripItem
      Dim sub1 As BarSubItem = TryCast(item, BarSubItem)
      If sub1 IsNot Nothing Then
        Dim dd As New ToolStripDropDownButton(sub1.Caption) With {.Name = sub1.Name}
        AddHandler dd.DropDownOpening, Sub()
                                         dd.DropDownItems.Clear()
                                         For Each i As BarItem In sub1.ItemLinks
                                           If i.Visible Then dd.DropDownItems.Add(CreaVoce(i))
                                         Next
                                       End Sub
        Return dd
      End If
      ' The button copies Visible only once, when it is created, and never copies Enabled, so a
      ' disabled item still looks clickable and a click on it does nothing; DevExpress bar links
      ' follow the item's Enabled and Visible as they change.
      Dim btn As New ToolStripButton(item.Caption) With {.Name = item.Name, .Image = item.Glyph, .Visible = item.Visible}
      AddHandler btn.Click, Sub() item.PerformClick()
      Return btn
    End Function

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
      For Each i As BarItem In Items
        If i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = e.KeyData Then
          i.PerformClick()
          e.Handled = True
          Return
        End If
      Next
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class
End Namespace
