' Stand-in for DevComponents SuperGrid (DevComponents.DotNetBar.SuperGrid). Own code written from the
' callers. The grid shows PrimaryGrid's data source (a DataSet with DataMember, or a DataTable) in a
' WinForms DataGridView, keeps one GridColumn per data column (header text, tag, visibility), raises
' ColumnHeaderClick for a header click and DataBindingStart / DataBindingComplete around each binding.
' The title and header rows show their text; other looks are kept, not drawn.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar.SuperGrid.Style

    Public Class TextRowVisualStyle
        Public Property Font As Font
    End Class

    Public Class VisualStyles(Of T As New)
        Public ReadOnly Property [Default] As New T()
    End Class

    Public Class DefaultVisualStyles
        Public ReadOnly Property TitleStyles As New VisualStyles(Of TextRowVisualStyle)()
    End Class

End Namespace

Namespace DevComponents.DotNetBar.SuperGrid

    Public Enum ColumnHeaderClickBehavior
        None
        SortAndReorder
    End Enum

    Public Enum GridBackgroundImageLayout
        Center
    End Enum

    Public Enum TopLeftHeaderSelectBehavior
        NoSelection
        SelectAll
    End Enum

    Public Enum SortDirection
        None
        Ascending
    End Enum

    Public Class GridColumnHeaderClickEventArgs
        Inherits EventArgs

        Public Sub New(column As GridColumn)
            GridColumn = column
        End Sub

        Public ReadOnly Property GridColumn As GridColumn
    End Class

    Public Class GridDataBindingStartEventArgs
        Inherits EventArgs
    End Class

    Public Class GridDataBindingCompleteEventArgs
        Inherits EventArgs
    End Class

    Public Class FilterExprColors
        Public Property SysFunction As Color
    End Class

    ''' <summary>A text row above the grid (Title, Header); shown when Visible and given a text.</summary>
    Public Class GridTitle
        Friend ReadOnly Label As New Label With {.Dock = DockStyle.Top, .TextAlign = ContentAlignment.MiddleCenter, .Visible = False}
        Private _visible As Boolean = True

        Public Property Text As String
            Get
                Return Label.Text
            End Get
            Set(value As String)
                Label.Text = value
                Label.Visible = _visible AndAlso Not String.IsNullOrEmpty(value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Label.Visible = value AndAlso Not String.IsNullOrEmpty(Label.Text)
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return Label.Height
            End Get
            Set(value As Integer)
                Label.Height = value
            End Set
        End Property

        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayout As GridBackgroundImageLayout
    End Class

    Public Class GridHeader
        Inherits GridTitle

        Public Property AllowSelection As Boolean
    End Class

    Public Class GridCaption
        Public Property RowHeight As Integer
        Public Property Text As String = ""
    End Class

    Public Class GridColumnHeader
        Public Property RowHeaderText As String = ""
    End Class

    ''' <summary>The rows of a grid (one per data row).</summary>
    Public Class GridItemsCollection
        Inherits Collection(Of Object)
    End Class

    ''' <summary>A grid level that holds rows.</summary>
    Public Class GridContainer
        Public ReadOnly Property Rows As New GridItemsCollection()
    End Class

    ''' <summary>A column of the grid; its header text and visibility show in the grid.</summary>
    Public Class GridColumn
        Private _headerText As String
        Private _visible As Boolean = True

        Public Sub New()
        End Sub

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Friend Property Panel As GridPanel

        Public Property Name As String = ""

        Public Property Tag As Object

        Public Property HeaderText As String
            Get
                Return If(_headerText, Name)
            End Get
            Set(value As String)
                _headerText = value
                If Panel IsNot Nothing Then Panel.ShowColumns()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Panel IsNot Nothing Then Panel.ShowColumns()
            End Set
        End Property

        ''' <summary>The position of the column among the grid's columns.</summary>
        Public ReadOnly Property ColumnIndex As Integer
            Get
                If Panel Is Nothing Then Return -1
                Return Panel.Columns.IndexOf(Me)
            End Get
        End Property

        ''' <summary>Where the column's header is, relative to the form that holds the grid.</summary>
        Public ReadOnly Property LocationRelative As Point
            Get
                If Panel Is Nothing Then Return Point.Empty
                Return Panel.HeaderLocation(Me)
            End Get
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Friend Property Panel As GridPanel

        Default Public Overloads ReadOnly Property Item(name As String) As GridColumn
            Get
                Return Items.FirstOrDefault(Function(c) c.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.Panel = Panel
            If Panel IsNot Nothing Then Panel.ShowColumns()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index).Panel = Nothing
            MyBase.RemoveItem(index)
            If Panel IsNot Nothing Then Panel.ShowColumns()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Items
                c.Panel = Nothing
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    ''' <summary>The grid's main level: data source, columns, title and header rows.</summary>
    Public Class GridPanel
        Inherits GridContainer

        Private ReadOnly _owner As SuperGridControl
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _table As DataTable

        Friend Sub New(owner As SuperGridControl)
            _owner = owner
            Columns.Panel = Me
        End Sub

        Public ReadOnly Property Columns As New GridColumnCollection()
        Public ReadOnly Property Title As New GridTitle()
        Public ReadOnly Property Header As New GridHeader()
        Public ReadOnly Property Caption As New GridCaption()
        Public ReadOnly Property ColumnHeader As New GridColumnHeader()

        Public Property AllowSelection As Boolean = True
        Public Property ColumnHeaderClickBehavior As ColumnHeaderClickBehavior = ColumnHeaderClickBehavior.SortAndReorder
        Public Property TopLeftHeaderSelectBehavior As TopLeftHeaderSelectBehavior = TopLeftHeaderSelectBehavior.SelectAll

        Public Property [ReadOnly] As Boolean
            Get
                Return _owner.View.ReadOnly
            End Get
            Set(value As Boolean)
                _owner.View.ReadOnly = value
            End Set
        End Property

        Public Property ShowRowHeaders As Boolean
            Get
                Return _owner.View.RowHeadersVisible
            End Get
            Set(value As Boolean)
                _owner.View.RowHeadersVisible = value
            End Set
        End Property

        Public Property UseAlternateRowStyle As Boolean
            Get
                Return Not _owner.View.AlternatingRowsDefaultCellStyle.BackColor.IsEmpty
            End Get
            Set(value As Boolean)
                _owner.View.AlternatingRowsDefaultCellStyle.BackColor = If(value, Color.FromArgb(240, 244, 250), Color.Empty)
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _owner.BindLater()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                _owner.BindLater()
            End Set
        End Property

        ''' <summary>Sorts the rows by the column.</summary>
        Public Sub SetSort(column As GridColumn, direction As SortDirection)
            If _table Is Nothing OrElse column Is Nothing OrElse Not _table.Columns.Contains(column.Name) Then Return
            Dim name = "[" & column.Name.Replace("]", "\]") & "]"
            Select Case direction
                Case SortDirection.Ascending : _table.DefaultView.Sort = name & " ASC"
                Case Else : _table.DefaultView.Sort = ""
            End Select
        End Sub

        ''' <summary>The table that DataSource and DataMember name, or Nothing.</summary>
        Private Function ResolveTable() As DataTable
            Dim ds = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing Then
                If _dataMember <> "" AndAlso ds.Tables.Contains(_dataMember) Then Return ds.Tables(_dataMember)
                If ds.Tables.Count > 0 Then Return ds.Tables(0)
                Return Nothing
            End If
            Dim dt = TryCast(_dataSource, DataTable)
            If dt IsNot Nothing Then Return dt
            Dim dv = TryCast(_dataSource, DataView)
            If dv IsNot Nothing Then Return dv.Table
            Return Nothing
        End Function

        ''' <summary>Binds the grid to the data source: one column per data column (existing columns of the same name are kept), one row per data row.</summary>
        Friend Function Bind() As Boolean
            _table = ResolveTable()
            Dim view = _owner.View
            Rows.Clear()
            If _table Is Nothing Then
                view.DataSource = Nothing
                Return False
            End If
            Dim old = Columns.ToList()
            Columns.Clear()
            For Each dc As DataColumn In _table.Columns
                Dim gc = old.FirstOrDefault(Function(c) c.Name = dc.ColumnName)
                Columns.Add(If(gc, New GridColumn(dc.ColumnName)))
            Next
            For Each r In _table.DefaultView
                Rows.Add(r)
            Next
            view.AutoGenerateColumns = True
            view.DataSource = _table
            ShowColumns()
            Return True
        End Function

        ''' <summary>Puts the columns' header texts and visibility onto the grid view's columns.</summary>
        Friend Sub ShowColumns()
            For Each vc As DataGridViewColumn In _owner.View.Columns
                vc.SortMode = DataGridViewColumnSortMode.NotSortable
                Dim gc = Columns(vc.DataPropertyName)
                If gc IsNot Nothing Then
                    vc.HeaderText = gc.HeaderText
                    vc.Visible = gc.Visible
                End If
            Next
        End Sub

        Friend Function ViewColumn(column As GridColumn) As DataGridViewColumn
            For Each vc As DataGridViewColumn In _owner.View.Columns
                If vc.DataPropertyName = column.Name Then Return vc
            Next
            Return Nothing
        End Function

        Friend Function HeaderLocation(column As GridColumn) As Point
            Dim view = _owner.View
            Dim vc = ViewColumn(column)
            If vc Is Nothing OrElse Not view.IsHandleCreated Then Return Point.Empty
            Dim r = view.GetColumnDisplayRectangle(vc.Index, False)
            Dim screen = view.PointToScreen(New Point(r.Left, r.Bottom))
            Dim form = view.FindForm()
            If form Is Nothing Then Return screen
            Return New Point(screen.X - form.Location.X, screen.Y - form.Location.Y)
        End Function

    End Class

    ''' <summary>The grid control.</summary>
    Public Class SuperGridControl
        Inherits Control

        Friend ReadOnly View As New DataGridView With {
            .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .BackgroundColor = SystemColors.Window, .BorderStyle = BorderStyle.None}
        Private _updating As Integer
        Private _bindPending As Boolean

        Public Event ColumnHeaderClick As EventHandler(Of GridColumnHeaderClickEventArgs)
        Public Event DataBindingStart As EventHandler(Of GridDataBindingStartEventArgs)
        Public Event DataBindingComplete As EventHandler(Of GridDataBindingCompleteEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            PrimaryGrid = New GridPanel(Me)
            Controls.Add(View)
            Controls.Add(PrimaryGrid.Header.Label)
            Controls.Add(PrimaryGrid.Title.Label)
            AddHandler View.ColumnHeaderMouseClick, AddressOf View_ColumnHeaderMouseClick
            AddHandler View.DataBindingComplete, Sub(s, e) PrimaryGrid.ShowColumns()
            Global.DevComponents.Editors.ChildEvents.Wire(View, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PrimaryGrid As GridPanel

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DefaultVisualStyles As New Style.DefaultVisualStyles()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property FilterExprColors As New FilterExprColors()

        Public Property LicenseKey As String = ""

        Public Property TouchEnabled As Boolean

        ''' <summary>Holds back binding until EndUpdate.</summary>
        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            _updating = Math.Max(0, _updating - 1)
            If _updating = 0 AndAlso _bindPending Then BindNow()
        End Sub

        Friend Sub BindLater()
            _bindPending = True
            If _updating = 0 Then BindNow()
        End Sub

        Private Sub BindNow()
            _bindPending = False
            Dim f = DefaultVisualStyles.TitleStyles.Default.Font
            If f IsNot Nothing Then PrimaryGrid.Title.Label.Font = f
            If PrimaryGrid.DataSource Is Nothing Then
                PrimaryGrid.Bind()
                Return
            End If
            RaiseEvent DataBindingStart(Me, New GridDataBindingStartEventArgs())
            If PrimaryGrid.Bind() Then RaiseEvent DataBindingComplete(Me, New GridDataBindingCompleteEventArgs())
        End Sub

        Private Sub View_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.ColumnIndex < 0 Then Return
            Dim name = View.Columns(e.ColumnIndex).DataPropertyName
            Dim gc = PrimaryGrid.Columns(name)
            If gc IsNot Nothing Then RaiseEvent ColumnHeaderClick(Me, New GridColumnHeaderClickEventArgs(gc))
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 150)
            End Get
        End Property
    End Class

End Namespace
