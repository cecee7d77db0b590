' Shows a side panel listing the fields of the contact or deal template so the caller can pick
' one. Assigning Type clears the tree and refills it with one top-level node per field property,
' each carrying that property in its Tag. The tree stays empty until Type is assigned, so the
' caller should set it before showing the form. Selecting a node stores the field and its index,
' sets DialogResult to OK and closes the form.
Imports System.Windows.Forms

Namespace MinoNix
Public Class form_FlyOutFieldPicker

    ''' <summary>
    ''' Holds nodes in depth-first order while FlattenNodes rebuilds the tree; a VB Collection is
    ''' one-based.
    ''' </summary>
    Private NodeDictionary As New Collection

    ''' <summary>
    ''' Stays 0 until a node is selected, so callers should check DialogResult before trusting it.
    ''' </summary>
    Public SelectedFieldIndex As Integer = 0
    Public SelectedFieldProperty As cls_FieldProperty

    Public Enum TypeOfSelector
        ContactField
        Contactlabel
        DealField
        DealLabel
    End Enum

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private mTypeOfSelector As TypeOfSelector = TypeOfSelector.ContactField
    Private mIsLabel As Boolean = False
    ''' <summary>
    ''' Label kinds load the same field list as their field kinds and only set mIsLabel.
    ''' </summary>
    Public Property Type() As TypeOfSelector
        Get
            Return mTypeOfSelector
        End Get
        Set(ByVal value As TypeOfSelector)
            mTypeOfSelector = value
            Select Case value
                Case TypeOfSelector.ContactField
                    _TypeIsContact()
                    mIsLabel = False
                Case TypeOfSelector.Contactlabel
                    _TypeIsContact()
                    mIsLabel = True
                Case TypeOfSelector.DealField
                    _TypeIsDeal()
                    mIsLabel = False
                Case TypeOfSelector.DealLabel
                    _TypeIsDeal()
                    mIsLabel = True
            End Select
        End Set
    End Property

    Private Sub _TypeIsContact()
        Me.AdvTree1.Nodes.Clear()
        Dim _FieldList As ArrayList = common.g.Contact_Template.SortedFieldPropertiesByIndex
        For Each _fp As cls_FieldProperty In _FieldList
            Dim _n As New DevComponents.AdvTree.Node(_fp.FieldLabel)
            _n.Tag = _fp
            ' A field with Index 3 and label "Email" gets the tooltip "[3] Email".
            _n.Tooltip = "[" & _fp.Index.ToString & "] " & _fp.FieldLabel
            Me.AdvTree1.Nodes.Add(_n)
        Next
    End Sub

    Private Sub _TypeIsDeal()
        Me.AdvTree1.Nodes.Clear()
        Dim _FieldList As ArrayList = common.g.Deal_Template.SortedFieldPropertiesByIndex
        For Each _fp As cls_FieldProperty In _FieldList
            Dim _n As New DevComponents.AdvTree.Node(_fp.FieldLabel)
            _n.Tag = _fp
            _n.Tooltip = "[" & _fp.Index.ToString & "] " & _fp.FieldLabel
            Me.AdvTree1.Nodes.Add(_n)
        Next
    End Sub

    ''' <summary>
    ''' Moves every node, at any depth, to the top level of the tree in parent-before-children
    ''' order.
    ''' </summary>
    Private Sub FlattenNodes()

        'This adds all nodes into the advtree before clearing the tree to do the performace
        'Came from an article http://devcomponents.com/blogs/?p=100

        NodeDictionary.Clear()

        For Each mainNode As DevComponents.AdvTree.Node In Me.AdvTree1.Nodes
            NodeDictionary.Add(mainNode)
            _addChildNodes(mainNode)
            mainNode.Nodes.Clear()
        Next

        Me.AdvTree1.Nodes.Clear()

        Me.AdvTree1.Refresh()

        ' Re-adds the detached nodes in the order they were collected.
        For i As Integer = 1 To NodeDictionary.Count
            Dim _n As DevComponents.AdvTree.Node = NodeDictionary.Item(i)
            Me.AdvTree1.Nodes.Add(_n)
        Next

    End Sub

    Private Sub _addChildNodes(ByRef ParentNode As DevComponents.AdvTree.Node)
        ' Always takes the first child and removes it after recursing, so the loop ends once the
        ' parent has no children.
        While ParentNode.HasChildNodes
            Dim childNode As DevComponents.AdvTree.Node = ParentNode.Nodes(0)
            NodeDictionary.Add(childNode)
            If childNode.HasChildNodes Then
                _addChildNodes(childNode)
            End If
            ParentNode.Nodes.Remove(childNode)
        End While
    End Sub

    Private Sub AdvTree1_AfterNodeSelect(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeEventArgs) Handles AdvTree1.AfterNodeSelect
        ' Tag holds the cls_FieldProperty set when the node was built.
        SelectedFieldProperty = Me.AdvTree1.SelectedNode.Tag
        SelectedFieldIndex = SelectedFieldProperty.Index
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub form_FlyOutFieldPicker_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' On a 1920-pixel-wide working area this gives a width of 384.
        Me.Width = CInt(System.Windows.Forms.Screen.GetWorkingArea(Me).Width / 5)
        Me.Height = System.Windows.Forms.Screen.GetWorkingArea(Me).Height

        Dim _workingArea As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)

        ' Anchors the form's bottom-right corner to the working area's bottom-right corner.
        Me.Location = New Point(_workingArea.Right - Me.Width, _workingArea.Bottom - Me.Height)

    End Sub

End Class
End Namespace
