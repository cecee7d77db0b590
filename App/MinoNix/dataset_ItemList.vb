Namespace MinoNix
''' <summary>
''' The item-list file (a .pipeline file, and the lists sent to the cloud): table Item holds one row
''' per contact, deal or other item (IID, Name, Type, Locked, Rating, Progress) and table Field one row
''' per field value (IID of its item, field index I, data D). cls_ItemList and cls_WheelHouseItemList
''' fill it and write it with WriteXml, and read it back with ReadXml.
''' </summary>
Public Class dataset_ItemList
    Inherits DataSet

    Private m_Item As ItemDataTable
    Private m_Field As FieldDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dataset_ItemList"
        Me.Namespace = "http://tempuri.org/dataset_ItemList.xsd"
        m_Item = New ItemDataTable
        m_Field = New FieldDataTable
        Me.Tables.Add(m_Item)
        Me.Tables.Add(m_Field)
    End Sub

    Public ReadOnly Property Item() As ItemDataTable
        Get
            Return m_Item
        End Get
    End Property

    Public ReadOnly Property Field() As FieldDataTable
        Get
            Return m_Field
        End Get
    End Property

    '======================================================================
    Public Class ItemDataTable
        Inherits TypedTableBase(Of ItemRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "Item"
            Me.Columns.Add("IID", GetType(Guid))
            Me.Columns.Add("Name", GetType(String))
            Me.Columns.Add("Type", GetType(Short))
            Me.Columns.Add("Locked", GetType(Boolean))
            Me.Columns.Add("Rating", GetType(Short))
            Me.Columns.Add("Progress", GetType(Short))
        End Sub

        Public Function NewItemRow() As ItemRow
            Return CType(Me.NewRow(), ItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ItemRow)
        End Function
    End Class

    Public Class ItemRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property IID() As Guid
            Get
                Return CType(Me("IID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("IID") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property Type() As Short
            Get
                Return CType(Me("Type"), Short)
            End Get
            Set(ByVal value As Short)
                Me("Type") = value
            End Set
        End Property

        Public Property Locked() As Boolean
            Get
                Return CType(Me("Locked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Locked") = value
            End Set
        End Property

        Public Property Rating() As Short
            Get
                Return CType(Me("Rating"), Short)
            End Get
            Set(ByVal value As Short)
                Me("Rating") = value
            End Set
        End Property

        Public Property Progress() As Short
            Get
                Return CType(Me("Progress"), Short)
            End Get
            Set(ByVal value As Short)
                Me("Progress") = value
            End Set
        End Property
    End Class

    '======================================================================
    Public Class FieldDataTable
        Inherits TypedTableBase(Of FieldRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "Field"
            Me.Columns.Add("IID", GetType(Guid))
            Me.Columns.Add("I", GetType(Integer))
            Me.Columns.Add("D", GetType(String))
        End Sub

        Public Function NewFieldRow() As FieldRow
            Return CType(Me.NewRow(), FieldRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FieldRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FieldRow)
        End Function
    End Class

    Public Class FieldRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property IID() As Guid
            Get
                Return CType(Me("IID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("IID") = value
            End Set
        End Property

        Public Property I() As Integer
            Get
                Return CType(Me("I"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("I") = value
            End Set
        End Property

        Public Property D() As String
            Get
                Return CType(Me("D"), String)
            End Get
            Set(ByVal value As String)
                Me("D") = value
            End Set
        End Property
    End Class
End Class
End Namespace
