Namespace MinoNix
''' <summary>
''' The campaign file (*.campaign): the campaign's name, version and three call scripts (table
''' Campaign, one row), its call results (Results), its activity log (Log) and its call tasks
''' (Tasks). WriteXml and ReadXml give the file.
''' </summary>
<System.ComponentModel.DesignerCategory("code")> _
Public Class dataset_Campaign
    Inherits DataSet

    Private m_Campaign As CampaignDataTable
    Private m_Log As LogDataTable
    Private m_Results As ResultsDataTable
    Private m_Tasks As DataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "dataset_Campaign"
        m_Campaign = New CampaignDataTable
        m_Log = New LogDataTable
        m_Results = New ResultsDataTable
        m_Tasks = New DataTable("Tasks")
        For Each ColumnName As String In New String() {"OperatorID", "OperatorName", "Status", "Results", "Rating", "StartAfter", "TaskStarted", "TaskEnded", "TaskCompleted", "MessageID", "MessageName", "Comments"}
            m_Tasks.Columns.Add(ColumnName, GetType(String))
        Next
        Tables.Add(m_Campaign)
        Tables.Add(m_Log)
        Tables.Add(m_Results)
        Tables.Add(m_Tasks)
    End Sub

    Public ReadOnly Property Campaign As CampaignDataTable
        Get
            Return m_Campaign
        End Get
    End Property
    Public ReadOnly Property Log As LogDataTable
        Get
            Return m_Log
        End Get
    End Property
    Public ReadOnly Property Results As ResultsDataTable
        Get
            Return m_Results
        End Get
    End Property
    Public ReadOnly Property Tasks As DataTable
        Get
            Return m_Tasks
        End Get
    End Property

    ''' <summary>
    ''' The base class of the typed rows: a column's value, or Nothing when it is null.
    ''' </summary>
    Public MustInherit Class TypedRow
        Inherits DataRow
        Protected Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Protected Function GetValue(ByVal ColumnName As String) As Object
            If IsNull(ColumnName) Then Return Nothing
            Return Me(ColumnName)
        End Function
    End Class

#Region "Campaign"
    Public Class CampaignDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("Campaign")
            For Each ColumnName As String In New String() {"Name", "Version", "Script1", "Script1Name", "Script1TextColor", "Script1Backcolor", "Script2", "Script2Name", "Script2TextColor", "Script2Backcolor", "Script3", "Script3Name", "Script3TextColor", "Script3Backcolor"}
                Columns.Add(ColumnName, GetType(String))
            Next
        End Sub
        Protected Overrides Function CreateInstance() As DataTable
            Return New CampaignDataTable
        End Function
        Protected Overrides Function GetRowType() As Type
            Return GetType(CampaignRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CampaignRow(builder)
        End Function
        Public Function NewCampaignRow() As CampaignRow
            Return CType(NewRow(), CampaignRow)
        End Function
        Public Sub AddCampaignRow(ByVal row As CampaignRow)
            Rows.Add(row)
        End Sub
    End Class
    Public Class CampaignRow
        Inherits TypedRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
#End Region

#Region "Log"
    Public Class LogDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("Log")
            Columns.Add("ID", GetType(String))
            Columns.Add("Type", GetType(String))
            Columns.Add("Author", GetType(String))
            Columns.Add("DateCreated", GetType(Date))
            Columns.Add("Duration", GetType(String))
            Columns.Add("Rating", GetType(String))
            Columns.Add("Progress", GetType(Short))
            Columns.Add("Subject", GetType(String))
            Columns.Add("Notes", GetType(String))
            Columns.Add("Contact", GetType(String))
            Columns.Add("Company", GetType(String))
            Columns.Add("Phone", GetType(String))
            Columns.Add("Email", GetType(String))
            Columns.Add("Address", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub
        Protected Overrides Function CreateInstance() As DataTable
            Return New LogDataTable
        End Function
        Protected Overrides Function GetRowType() As Type
            Return GetType(LogRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LogRow(builder)
        End Function
        Public Function NewLogRow() As LogRow
            Return CType(NewRow(), LogRow)
        End Function
        Public Sub AddLogRow(ByVal row As LogRow)
            Rows.Add(row)
        End Sub
        Public Function FindByID(ByVal ID As String) As LogRow
            Return CType(Rows.Find(ID), LogRow)
        End Function
    End Class
    Public Class LogRow
        Inherits TypedRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public Property ID As String
            Get
                Return GetValue("ID")
            End Get
            Set(ByVal value As String)
                Me("ID") = value
            End Set
        End Property
        Public Property Type As String
            Get
                Return GetValue("Type")
            End Get
            Set(ByVal value As String)
                Me("Type") = value
            End Set
        End Property
        Public Property Author As String
            Get
                Return GetValue("Author")
            End Get
            Set(ByVal value As String)
                Me("Author") = value
            End Set
        End Property
        Public Property DateCreated As Date
            Get
                Return GetValue("DateCreated")
            End Get
            Set(ByVal value As Date)
                Me("DateCreated") = value
            End Set
        End Property
        Public Property Duration As String
            Get
                Return GetValue("Duration")
            End Get
            Set(ByVal value As String)
                Me("Duration") = value
            End Set
        End Property
        Public Property Rating As String
            Get
                Return GetValue("Rating")
            End Get
            Set(ByVal value As String)
                Me("Rating") = value
            End Set
        End Property
        Public Property Progress As Short
            Get
                Return GetValue("Progress")
            End Get
            Set(ByVal value As Short)
                Me("Progress") = value
            End Set
        End Property
        Public Property Subject As String
            Get
                Return GetValue("Subject")
            End Get
            Set(ByVal value As String)
                Me("Subject") = value
            End Set
        End Property
        Public Property Notes As String
            Get
                Return GetValue("Notes")
            End Get
            Set(ByVal value As String)
                Me("Notes") = value
            End Set
        End Property
        Public Property Contact As String
            Get
                Return GetValue("Contact")
            End Get
            Set(ByVal value As String)
                Me("Contact") = value
            End Set
        End Property
        Public Property Company As String
            Get
                Return GetValue("Company")
            End Get
            Set(ByVal value As String)
                Me("Company") = value
            End Set
        End Property
        Public Property Phone As String
            Get
                Return GetValue("Phone")
            End Get
            Set(ByVal value As String)
                Me("Phone") = value
            End Set
        End Property
        Public Property Email As String
            Get
                Return GetValue("Email")
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property
        Public Property Address As String
            Get
                Return GetValue("Address")
            End Get
            Set(ByVal value As String)
                Me("Address") = value
            End Set
        End Property
        Public Function IsTypeNull() As Boolean
            Return IsNull("Type")
        End Function
        Public Function IsAuthorNull() As Boolean
            Return IsNull("Author")
        End Function
        Public Function IsDateCreatedNull() As Boolean
            Return IsNull("DateCreated")
        End Function
        Public Function IsDurationNull() As Boolean
            Return IsNull("Duration")
        End Function
        Public Function IsRatingNull() As Boolean
            Return IsNull("Rating")
        End Function
        Public Function IsProgressNull() As Boolean
            Return IsNull("Progress")
        End Function
        Public Function IsSubjectNull() As Boolean
            Return IsNull("Subject")
        End Function
        Public Function IsNotesNull() As Boolean
            Return IsNull("Notes")
        End Function
        Public Function IsContactNull() As Boolean
            Return IsNull("Contact")
        End Function
        Public Function IsCompanyNull() As Boolean
            Return IsNull("Company")
        End Function
        Public Function IsPhoneNull() As Boolean
            Return IsNull("Phone")
        End Function
        Public Function IsEmailNull() As Boolean
            Return IsNull("Email")
        End Function
        Public Function IsAddressNull() As Boolean
            Return IsNull("Address")
        End Function
    End Class
#End Region

#Region "Results"
    Public Class ResultsDataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("Results")
            Columns.Add("ID", GetType(String))
            Columns.Add("Name", GetType(String))
            Columns.Add("Action", GetType(String))
            Columns.Add("Advance", GetType(Boolean))
            Columns.Add("Description", GetType(String))
            Columns.Add("Field", GetType(Integer))
            Columns.Add("FieldValue", GetType(String))
            Columns.Add("Log", GetType(Boolean))
            Columns.Add("Progress", GetType(Integer))
            Columns.Add("Rating", GetType(Integer))
            Columns.Add("Status", GetType(String))
        End Sub
        Protected Overrides Function CreateInstance() As DataTable
            Return New ResultsDataTable
        End Function
        Protected Overrides Function GetRowType() As Type
            Return GetType(ResultsRow)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ResultsRow(builder)
        End Function
        Public Function NewResultsRow() As ResultsRow
            Return CType(NewRow(), ResultsRow)
        End Function
        Public Sub AddResultsRow(ByVal row As ResultsRow)
            Rows.Add(row)
        End Sub
    End Class
    Public Class ResultsRow
        Inherits TypedRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
        Public Property ID As String
            Get
                Return GetValue("ID")
            End Get
            Set(ByVal value As String)
                Me("ID") = value
            End Set
        End Property
        Public Property Name As String
            Get
                Return GetValue("Name")
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property
        Public Property Action As String
            Get
                Return GetValue("Action")
            End Get
            Set(ByVal value As String)
                Me("Action") = value
            End Set
        End Property
        Public Property Advance As Boolean
            Get
                Return GetValue("Advance")
            End Get
            Set(ByVal value As Boolean)
                Me("Advance") = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return GetValue("Description")
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property
        Public Property Field As Integer
            Get
                Return GetValue("Field")
            End Get
            Set(ByVal value As Integer)
                Me("Field") = value
            End Set
        End Property
        Public Property FieldValue As String
            Get
                Return GetValue("FieldValue")
            End Get
            Set(ByVal value As String)
                Me("FieldValue") = value
            End Set
        End Property
        Public Property Log As Boolean
            Get
                Return GetValue("Log")
            End Get
            Set(ByVal value As Boolean)
                Me("Log") = value
            End Set
        End Property
        Public Property Progress As Integer
            Get
                Return GetValue("Progress")
            End Get
            Set(ByVal value As Integer)
                Me("Progress") = value
            End Set
        End Property
        Public Property Rating As Integer
            Get
                Return GetValue("Rating")
            End Get
            Set(ByVal value As Integer)
                Me("Rating") = value
            End Set
        End Property
        Public Property Status As String
            Get
                Return GetValue("Status")
            End Get
            Set(ByVal value As String)
                Me("Status") = value
            End Set
        End Property
        Public Function IsNameNull() As Boolean
            Return IsNull("Name")
        End Function
        Public Function IsActionNull() As Boolean
            Return IsNull("Action")
        End Function
        Public Function IsAdvanceNull() As Boolean
            Return IsNull("Advance")
        End Function
        Public Function IsDescriptionNull() As Boolean
            Return IsNull("Description")
        End Function
        Public Function IsFieldNull() As Boolean
            Return IsNull("Field")
        End Function
        Public Function IsFieldValueNull() As Boolean
            Return IsNull("FieldValue")
        End Function
        Public Function IsLogNull() As Boolean
            Return IsNull("Log")
        End Function
        Public Function IsProgressNull() As Boolean
            Return IsNull("Progress")
        End Function
        Public Function IsRatingNull() As Boolean
            Return IsNull("Rating")
        End Function
        Public Function IsStatusNull() As Boolean
            Return IsNull("Status")
        End Function
    End Class
#End Region
End Class
End Namespace
