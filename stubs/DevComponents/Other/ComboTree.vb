' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar.Controls.ComboTree). Own code written from
' the callers. A drop-down list (WinForms ComboBox) of the tree's nodes, children indented under their
' parents; choosing one selects its node and raises SelectedIndexChanged.

Imports System.ComponentModel
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A combo box whose list is a tree of nodes.</summary>
    Public Class ComboTree
        Inherits Control

        ''' <summary>One line of the list: a node, indented by its depth.</summary>
        Private Class Entry
            Public Node As Node
            Public Depth As Integer

            Public Overrides Function ToString() As String
                Return New String(" "c, Depth * 3) & BaseItem.StripHtml(Node.Text)
            End Function
        End Class

        Private ReadOnly _combo As New System.Windows.Forms.ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly _nodes As NodeCollection
        Private ReadOnly _buttons As ButtonStrip
        Private _rebuilding As Boolean

        Public Event ButtonCustom2Click As EventHandler
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            _nodes = New NodeCollection(Nothing, Me, Nothing)
            Controls.Add(_combo)
            Height = _combo.PreferredHeight
            _buttons = New ButtonStrip(Me)
            ButtonCustom2 = _buttons.Add("...", AddressOf RaiseButtonCustom2Click)
            ButtonDropDown = _buttons.Add("v", Sub() _combo.DroppedDown = True)
            AddHandler _combo.SelectedIndexChanged, Sub(s, e)
                                                        If Not _rebuilding Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                                                    End Sub
            ChildEvents.Wire(_combo, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Nodes As NodeCollection
            Get
                Return _nodes
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom2 As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonDropDown As InputButtonSettings

        Public Property LicenseKey As String = ""

        Public Property SelectionBoxStyle As eSelectionStyle

        Public Property Style As eDotNetBarStyle

        ''' <summary>The position of the selected node in the list (-1: none).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property SelectedIndex As Integer
            Get
                Return _combo.SelectedIndex
            End Get
            Set(value As Integer)
                _combo.SelectedIndex = value
            End Set
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property SelectedNode As Node
            Get
                Dim en = TryCast(_combo.SelectedItem, Entry)
                Return If(en Is Nothing, Nothing, en.Node)
            End Get
            Set(value As Node)
                For i = 0 To _combo.Items.Count - 1
                    If CType(_combo.Items(i), Entry).Node Is value Then
                        _combo.SelectedIndex = i
                        Return
                    End If
                Next
                _combo.SelectedIndex = -1
            End Set
        End Property

        ''' <summary>Lists the nodes again after a change of Nodes, keeping the selection.</summary>
        Friend Sub NodesChanged()
            Dim selected = SelectedNode
            _rebuilding = True
            Try
                _combo.BeginUpdate()
                _combo.Items.Clear()
                AddEntries(_nodes, 0)
                _combo.EndUpdate()
                SelectedNode = selected
            Finally
                _rebuilding = False
            End Try
            If selected IsNot Nothing AndAlso SelectedNode Is Nothing Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub AddEntries(nodes As NodeCollection, depth As Integer)
            For Each n In nodes
                If Not n.Visible Then Continue For
                _combo.Items.Add(New Entry With {.Node = n, .Depth = depth})
                AddEntries(n.Nodes, depth + 1)
            Next
        End Sub

        Private Sub RaiseButtonCustom2Click()
            RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(120, 21)
            End Get
        End Property
    End Class

End Namespace
