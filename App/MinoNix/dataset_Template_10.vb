Namespace MinoNix
''' <summary>
''' The template file, format 1.0: table T holds one row per template property
''' (cls_TemplateInfoItem.ToString) and table F one row per field (cls_FieldProperty.ToString),
''' each in its column V. cls_Template writes and reads it (Add2TemplateDataSet, FromDataSet) and
''' saves it with WriteXml.
''' </summary>
Public Class dataset_Template_10
    Inherits DataSet

    Private m_T As TDataTable
    Private m_F As FDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dataset_Template_10"
        Me.Namespace = "http://tempuri.org/dataset_Template_10.xsd"
        m_T = New TDataTable
        m_F = New FDataTable
        Me.Tables.Add(m_T)
        Me.Tables.Add(m_F)
    End Sub

    Public ReadOnly Property T() As TDataTable
        Get
            Return m_T
        End Get
    End Property

    Public ReadOnly Property F() As FDataTable
        Get
            Return m_F
        End Get
    End Property

    '======================================================================
    Public Class TDataTable
        Inherits TypedTableBase(Of TRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "T"
            Me.Columns.Add("V", GetType(String))
        End Sub

        Public Function NewTRow() As TRow
            Return CType(Me.NewRow(), TRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TRow)
        End Function
    End Class

    Public Class TRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property V() As String
            Get
                Return CStr(Me("V"))
            End Get
            Set(ByVal value As String)
                Me("V") = value
            End Set
        End Property

        Public Function IsVNull() As Boolean
            Return Me.IsNull("V")
        End Function
    End Class

    '======================================================================
    Public Class FDataTable
        Inherits TypedTableBase(Of FRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "F"
            Me.Columns.Add("V", GetType(String))
        End Sub

        Public Function NewFRow() As FRow
            Return CType(Me.NewRow(), FRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FRow)
        End Function
    End Class

    Public Class FRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property V() As String
            Get
                Return CStr(Me("V"))
            End Get
            Set(ByVal value As String)
                Me("V") = value
            End Set
        End Property

        Public Function IsVNull() As Boolean
            Return Me.IsNull("V")
        End Function
    End Class
End Class
End Namespace
