Option Strict Off
Option Explicit On


Namespace MinoNix
<Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("dataTemplate"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dataTemplate
    Inherits System.Data.DataSet
    Private tableEnvironment As EnvironmentDataTable
    Private tableAuthor As AuthorDataTable
    Private tableLabelDefinitions As LabelDefinitionsDataTable
    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As  String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Environment")) Is Nothing) Then
                MyBase.Tables.Add(New EnvironmentDataTable(CType(ds.Tables("Environment"),System.Data.DataTable)))
            End If
            If (Not (ds.Tables("Author")) Is Nothing) Then
                MyBase.Tables.Add(New AuthorDataTable(CType(ds.Tables("Author"),System.Data.DataTable)))
            End If
            If (Not (ds.Tables("LabelDefinitions")) Is Nothing) Then
                MyBase.Tables.Add(New LabelDefinitionsDataTable(CType(ds.Tables("LabelDefinitions"),System.Data.DataTable)))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Environment() As EnvironmentDataTable
        Get
            Return Me.tableEnvironment
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Author() As AuthorDataTable
        Get
            Return Me.tableAuthor
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LabelDefinitions() As LabelDefinitionsDataTable
        Get
            Return Me.tableLabelDefinitions
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.BrowsableAttribute(true),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As dataTemplate = CType(MyBase.Clone,dataTemplate)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As DataSet = New DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Environment")) Is Nothing) Then
                MyBase.Tables.Add(New EnvironmentDataTable(CType(ds.Tables("Environment"),System.Data.DataTable)))
            End If
            If (Not (ds.Tables("Author")) Is Nothing) Then
                MyBase.Tables.Add(New AuthorDataTable(CType(ds.Tables("Author"),System.Data.DataTable)))
            End If
            If (Not (ds.Tables("LabelDefinitions")) Is Nothing) Then
                MyBase.Tables.Add(New LabelDefinitionsDataTable(CType(ds.Tables("LabelDefinitions"),System.Data.DataTable)))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableEnvironment = CType(MyBase.Tables("Environment"),EnvironmentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnvironment) Is Nothing) Then
                Me.tableEnvironment.InitVars
            End If
        End If
        Me.tableAuthor = CType(MyBase.Tables("Author"),AuthorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAuthor) Is Nothing) Then
                Me.tableAuthor.InitVars
            End If
        End If
        Me.tableLabelDefinitions = CType(MyBase.Tables("LabelDefinitions"),LabelDefinitionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabelDefinitions) Is Nothing) Then
                Me.tableLabelDefinitions.InitVars
            End If
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dataTemplate"
        Me.Prefix = ""
        Me.Namespace = "http://www.MinoNix.com/data/dataTemplate.xsd"
        Me.Locale = New System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEnvironment = New EnvironmentDataTable()
        MyBase.Tables.Add(Me.tableEnvironment)
        Me.tableAuthor = New AuthorDataTable()
        MyBase.Tables.Add(Me.tableAuthor)
        Me.tableLabelDefinitions = New LabelDefinitionsDataTable()
        MyBase.Tables.Add(Me.tableLabelDefinitions)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEnvironment() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAuthor() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLabelDefinitions() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dataTemplate = New dataTemplate()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub EnvironmentRowChangeEventHandler(ByVal sender As Object, ByVal e As EnvironmentRowChangeEvent)
    
    Public Delegate Sub AuthorRowChangeEventHandler(ByVal sender As Object, ByVal e As AuthorRowChangeEvent)
    
    Public Delegate Sub LabelDefinitionsRowChangeEventHandler(ByVal sender As Object, ByVal e As LabelDefinitionsRowChangeEvent)
    
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EnvironmentDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        Private columnHelpFileName As System.Data.DataColumn
        
        Private columnGroupName1 As System.Data.DataColumn
        
        Private columnGroupName2 As System.Data.DataColumn
        
        Private columnGroupName3 As System.Data.DataColumn
        
        Private columnGroupName4 As System.Data.DataColumn
        
        Private columnFieldCount As System.Data.DataColumn
        
        Private columnQuantityIndex As System.Data.DataColumn
        
        Private columnAmountIndex As System.Data.DataColumn
        
        Private columnDiscountIndex As System.Data.DataColumn
        
        Private columnBookDateIndex As System.Data.DataColumn
        
        Private columnLanguage As System.Data.DataColumn
        
        Private columnProbabilityIndex As System.Data.DataColumn
        
        Private columnStageIndex As System.Data.DataColumn
        
        Private columnContactBox As System.Data.DataColumn
        
        Private columnTerritoryIndex As System.Data.DataColumn
        
        Private columnProductIndex As System.Data.DataColumn
        
        Private columnTypeIndex As System.Data.DataColumn
        
        Private columnCompanyIndex As System.Data.DataColumn
        
        Private columnContactIndex As System.Data.DataColumn
        
        Private columnRoleIndex As System.Data.DataColumn
        
        Private columnPhoneIndex As System.Data.DataColumn
        
        Private columnEmailIndex As System.Data.DataColumn
        
        Private columnAddressIndex As System.Data.DataColumn
        
        Private columnSalesAnalysis1 As System.Data.DataColumn
        
        Private columnSalesAnalysis2 As System.Data.DataColumn
        
        Private columnSalesAnalysis3 As System.Data.DataColumn
        
        Private columnSalesAnalysis4 As System.Data.DataColumn
        
        Private columnSalesAnalysis5 As System.Data.DataColumn
        
        Private columnSalesAnalysis6 As System.Data.DataColumn
        
        Private columnSalesAnalysis7 As System.Data.DataColumn
        
        Private columnSalesAnalysis8 As System.Data.DataColumn
        
        Private columnSalesAnalysis9 As System.Data.DataColumn
        
        Private columnSalesAnalysis10 As System.Data.DataColumn
        
        Private columnSalesAnalysis11 As System.Data.DataColumn
        
        Private columnSalesAnalysis12 As System.Data.DataColumn
        
        Private columnSalesAnalysis13 As System.Data.DataColumn
        
        Private columnSalesAnalysis14 As System.Data.DataColumn
        
        Private columnSalesAnalysis15 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight1 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight2 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight3 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight4 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight5 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight6 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight7 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight8 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight9 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight10 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight11 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight12 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight13 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight14 As System.Data.DataColumn
        
        Private columnSalesAnalysisWeight15 As System.Data.DataColumn
        
        Private columnJournal2 As System.Data.DataColumn
        
        Private columnJournal1 As System.Data.DataColumn
        
        Private columnJournal2Name As System.Data.DataColumn
        
        Private columnJournal1Name As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Environment"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HelpFileNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnHelpFileName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GroupName1Column() As System.Data.DataColumn
            Get
                Return Me.columnGroupName1
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GroupName2Column() As System.Data.DataColumn
            Get
                Return Me.columnGroupName2
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GroupName3Column() As System.Data.DataColumn
            Get
                Return Me.columnGroupName3
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GroupName4Column() As System.Data.DataColumn
            Get
                Return Me.columnGroupName4
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FieldCountColumn() As System.Data.DataColumn
            Get
                Return Me.columnFieldCount
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnQuantityIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnAmountIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscountIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnDiscountIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BookDateIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnBookDateIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LanguageColumn() As System.Data.DataColumn
            Get
                Return Me.columnLanguage
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProbabilityIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnProbabilityIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StageIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnStageIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactBoxColumn() As System.Data.DataColumn
            Get
                Return Me.columnContactBox
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TerritoryIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnTerritoryIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnProductIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnTypeIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnCompanyIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnContactIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RoleIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnRoleIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhoneIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnPhoneIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnEmailIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressIndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnAddressIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis1Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis1
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis2Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis2
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis3Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis3
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis4Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis4
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis5Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis5
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis6Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis6
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis7Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis7
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis8Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis8
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis9Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis9
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis10Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis10
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis11Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis11
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis12Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis12
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis13Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis13
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis14Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis14
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysis15Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysis15
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight1Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight1
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight2Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight2
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight3Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight3
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight4Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight4
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight5Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight5
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight6Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight6
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight7Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight7
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight8Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight8
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight9Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight9
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight10Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight10
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight11Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight11
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight12Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight12
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight13Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight13
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight14Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight14
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesAnalysisWeight15Column() As System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisWeight15
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Journal2Column() As System.Data.DataColumn
            Get
                Return Me.columnJournal2
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Journal1Column() As System.Data.DataColumn
            Get
                Return Me.columnJournal1
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Journal2NameColumn() As System.Data.DataColumn
            Get
                Return Me.columnJournal2Name
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Journal1NameColumn() As System.Data.DataColumn
            Get
                Return Me.columnJournal1Name
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EnvironmentRow
            Get
                Return CType(Me.Rows(index),EnvironmentRow)
            End Get
        End Property
        
        Public Event EnvironmentRowChanging As EnvironmentRowChangeEventHandler
        
        Public Event EnvironmentRowChanged As EnvironmentRowChangeEventHandler
        
        Public Event EnvironmentRowDeleting As EnvironmentRowChangeEventHandler
        
        Public Event EnvironmentRowDeleted As EnvironmentRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEnvironmentRow(ByVal row As EnvironmentRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEnvironmentRow(ByVal HelpFileName As String, ByVal GroupName1 As String, ByVal GroupName2 As String, ByVal GroupName3 As String, ByVal GroupName4 As String, ByVal FieldCount As Long, ByVal QuantityIndex As Long, ByVal AmountIndex As Long, ByVal DiscountIndex As Long, ByVal BookDateIndex As Long, ByVal Language As String, ByVal ProbabilityIndex As Long, ByVal StageIndex As Long, ByVal ContactBox As Boolean, ByVal TerritoryIndex As Long, ByVal ProductIndex As Long, ByVal TypeIndex As Long, ByVal CompanyIndex As Long, ByVal ContactIndex As Long, ByVal RoleIndex As Long, ByVal PhoneIndex As Long, ByVal EmailIndex As Long, ByVal AddressIndex As Long, ByVal SalesAnalysis1 As String, ByVal SalesAnalysis2 As String, ByVal SalesAnalysis3 As String, ByVal SalesAnalysis4 As String, ByVal SalesAnalysis5 As String, ByVal SalesAnalysis6 As String, ByVal SalesAnalysis7 As String, ByVal SalesAnalysis8 As String, ByVal SalesAnalysis9 As String, ByVal SalesAnalysis10 As String, ByVal SalesAnalysis11 As String, ByVal SalesAnalysis12 As String, ByVal SalesAnalysis13 As String, ByVal SalesAnalysis14 As String, ByVal SalesAnalysis15 As String, ByVal SalesAnalysisWeight1 As Decimal, ByVal SalesAnalysisWeight2 As Decimal, ByVal SalesAnalysisWeight3 As Decimal, ByVal SalesAnalysisWeight4 As Decimal, ByVal SalesAnalysisWeight5 As Decimal, ByVal SalesAnalysisWeight6 As Decimal, ByVal SalesAnalysisWeight7 As Decimal, ByVal SalesAnalysisWeight8 As Decimal, ByVal SalesAnalysisWeight9 As Decimal, ByVal SalesAnalysisWeight10 As Decimal, ByVal SalesAnalysisWeight11 As Decimal, ByVal SalesAnalysisWeight12 As Decimal, ByVal SalesAnalysisWeight13 As Decimal, ByVal SalesAnalysisWeight14 As Decimal, ByVal SalesAnalysisWeight15 As Decimal, ByVal Journal2 As String, ByVal Journal1 As String, ByVal Journal2Name As String, ByVal Journal1Name As String) As EnvironmentRow
            Dim rowEnvironmentRow As EnvironmentRow = CType(Me.NewRow,EnvironmentRow)
            Dim columnValuesArray() As Object = New Object() {HelpFileName, GroupName1, GroupName2, GroupName3, GroupName4, FieldCount, QuantityIndex, AmountIndex, DiscountIndex, BookDateIndex, Language, ProbabilityIndex, StageIndex, ContactBox, TerritoryIndex, ProductIndex, TypeIndex, CompanyIndex, ContactIndex, RoleIndex, PhoneIndex, EmailIndex, AddressIndex, SalesAnalysis1, SalesAnalysis2, SalesAnalysis3, SalesAnalysis4, SalesAnalysis5, SalesAnalysis6, SalesAnalysis7, SalesAnalysis8, SalesAnalysis9, SalesAnalysis10, SalesAnalysis11, SalesAnalysis12, SalesAnalysis13, SalesAnalysis14, SalesAnalysis15, SalesAnalysisWeight1, SalesAnalysisWeight2, SalesAnalysisWeight3, SalesAnalysisWeight4, SalesAnalysisWeight5, SalesAnalysisWeight6, SalesAnalysisWeight7, SalesAnalysisWeight8, SalesAnalysisWeight9, SalesAnalysisWeight10, SalesAnalysisWeight11, SalesAnalysisWeight12, SalesAnalysisWeight13, SalesAnalysisWeight14, SalesAnalysisWeight15, Journal2, Journal1, Journal2Name, Journal1Name}
            rowEnvironmentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEnvironmentRow)
            Return rowEnvironmentRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As EnvironmentDataTable = CType(MyBase.Clone,EnvironmentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New EnvironmentDataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnHelpFileName = MyBase.Columns("HelpFileName")
            Me.columnGroupName1 = MyBase.Columns("GroupName1")
            Me.columnGroupName2 = MyBase.Columns("GroupName2")
            Me.columnGroupName3 = MyBase.Columns("GroupName3")
            Me.columnGroupName4 = MyBase.Columns("GroupName4")
            Me.columnFieldCount = MyBase.Columns("FieldCount")
            Me.columnQuantityIndex = MyBase.Columns("QuantityIndex")
            Me.columnAmountIndex = MyBase.Columns("AmountIndex")
            Me.columnDiscountIndex = MyBase.Columns("DiscountIndex")
            Me.columnBookDateIndex = MyBase.Columns("BookDateIndex")
            Me.columnLanguage = MyBase.Columns("Language")
            Me.columnProbabilityIndex = MyBase.Columns("ProbabilityIndex")
            Me.columnStageIndex = MyBase.Columns("StageIndex")
            Me.columnContactBox = MyBase.Columns("ContactBox")
            Me.columnTerritoryIndex = MyBase.Columns("TerritoryIndex")
            Me.columnProductIndex = MyBase.Columns("ProductIndex")
            Me.columnTypeIndex = MyBase.Columns("TypeIndex")
            Me.columnCompanyIndex = MyBase.Columns("CompanyIndex")
            Me.columnContactIndex = MyBase.Columns("ContactIndex")
            Me.columnRoleIndex = MyBase.Columns("RoleIndex")
            Me.columnPhoneIndex = MyBase.Columns("PhoneIndex")
            Me.columnEmailIndex = MyBase.Columns("EmailIndex")
            Me.columnAddressIndex = MyBase.Columns("AddressIndex")
            Me.columnSalesAnalysis1 = MyBase.Columns("SalesAnalysis1")
            Me.columnSalesAnalysis2 = MyBase.Columns("SalesAnalysis2")
            Me.columnSalesAnalysis3 = MyBase.Columns("SalesAnalysis3")
            Me.columnSalesAnalysis4 = MyBase.Columns("SalesAnalysis4")
            Me.columnSalesAnalysis5 = MyBase.Columns("SalesAnalysis5")
            Me.columnSalesAnalysis6 = MyBase.Columns("SalesAnalysis6")
            Me.columnSalesAnalysis7 = MyBase.Columns("SalesAnalysis7")
            Me.columnSalesAnalysis8 = MyBase.Columns("SalesAnalysis8")
            Me.columnSalesAnalysis9 = MyBase.Columns("SalesAnalysis9")
            Me.columnSalesAnalysis10 = MyBase.Columns("SalesAnalysis10")
            Me.columnSalesAnalysis11 = MyBase.Columns("SalesAnalysis11")
            Me.columnSalesAnalysis12 = MyBase.Columns("SalesAnalysis12")
            Me.columnSalesAnalysis13 = MyBase.Columns("SalesAnalysis13")
            Me.columnSalesAnalysis14 = MyBase.Columns("SalesAnalysis14")
            Me.columnSalesAnalysis15 = MyBase.Columns("SalesAnalysis15")
            Me.columnSalesAnalysisWeight1 = MyBase.Columns("SalesAnalysisWeight1")
            Me.columnSalesAnalysisWeight2 = MyBase.Columns("SalesAnalysisWeight2")
            Me.columnSalesAnalysisWeight3 = MyBase.Columns("SalesAnalysisWeight3")
            Me.columnSalesAnalysisWeight4 = MyBase.Columns("SalesAnalysisWeight4")
            Me.columnSalesAnalysisWeight5 = MyBase.Columns("SalesAnalysisWeight5")
            Me.columnSalesAnalysisWeight6 = MyBase.Columns("SalesAnalysisWeight6")
            Me.columnSalesAnalysisWeight7 = MyBase.Columns("SalesAnalysisWeight7")
            Me.columnSalesAnalysisWeight8 = MyBase.Columns("SalesAnalysisWeight8")
            Me.columnSalesAnalysisWeight9 = MyBase.Columns("SalesAnalysisWeight9")
            Me.columnSalesAnalysisWeight10 = MyBase.Columns("SalesAnalysisWeight10")
            Me.columnSalesAnalysisWeight11 = MyBase.Columns("SalesAnalysisWeight11")
            Me.columnSalesAnalysisWeight12 = MyBase.Columns("SalesAnalysisWeight12")
            Me.columnSalesAnalysisWeight13 = MyBase.Columns("SalesAnalysisWeight13")
            Me.columnSalesAnalysisWeight14 = MyBase.Columns("SalesAnalysisWeight14")
            Me.columnSalesAnalysisWeight15 = MyBase.Columns("SalesAnalysisWeight15")
            Me.columnJournal2 = MyBase.Columns("Journal2")
            Me.columnJournal1 = MyBase.Columns("Journal1")
            Me.columnJournal2Name = MyBase.Columns("Journal2Name")
            Me.columnJournal1Name = MyBase.Columns("Journal1Name")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnHelpFileName = New System.Data.DataColumn("HelpFileName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHelpFileName)
            Me.columnGroupName1 = New System.Data.DataColumn("GroupName1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName1)
            Me.columnGroupName2 = New System.Data.DataColumn("GroupName2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName2)
            Me.columnGroupName3 = New System.Data.DataColumn("GroupName3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName3)
            Me.columnGroupName4 = New System.Data.DataColumn("GroupName4", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName4)
            Me.columnFieldCount = New System.Data.DataColumn("FieldCount", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFieldCount)
            Me.columnQuantityIndex = New System.Data.DataColumn("QuantityIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantityIndex)
            Me.columnAmountIndex = New System.Data.DataColumn("AmountIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountIndex)
            Me.columnDiscountIndex = New System.Data.DataColumn("DiscountIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountIndex)
            Me.columnBookDateIndex = New System.Data.DataColumn("BookDateIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookDateIndex)
            Me.columnLanguage = New System.Data.DataColumn("Language", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanguage)
            Me.columnProbabilityIndex = New System.Data.DataColumn("ProbabilityIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProbabilityIndex)
            Me.columnStageIndex = New System.Data.DataColumn("StageIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStageIndex)
            Me.columnContactBox = New System.Data.DataColumn("ContactBox", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactBox)
            Me.columnTerritoryIndex = New System.Data.DataColumn("TerritoryIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerritoryIndex)
            Me.columnProductIndex = New System.Data.DataColumn("ProductIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductIndex)
            Me.columnTypeIndex = New System.Data.DataColumn("TypeIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeIndex)
            Me.columnCompanyIndex = New System.Data.DataColumn("CompanyIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyIndex)
            Me.columnContactIndex = New System.Data.DataColumn("ContactIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactIndex)
            Me.columnRoleIndex = New System.Data.DataColumn("RoleIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoleIndex)
            Me.columnPhoneIndex = New System.Data.DataColumn("PhoneIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoneIndex)
            Me.columnEmailIndex = New System.Data.DataColumn("EmailIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailIndex)
            Me.columnAddressIndex = New System.Data.DataColumn("AddressIndex", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressIndex)
            Me.columnSalesAnalysis1 = New System.Data.DataColumn("SalesAnalysis1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis1)
            Me.columnSalesAnalysis2 = New System.Data.DataColumn("SalesAnalysis2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis2)
            Me.columnSalesAnalysis3 = New System.Data.DataColumn("SalesAnalysis3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis3)
            Me.columnSalesAnalysis4 = New System.Data.DataColumn("SalesAnalysis4", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis4)
            Me.columnSalesAnalysis5 = New System.Data.DataColumn("SalesAnalysis5", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis5)
            Me.columnSalesAnalysis6 = New System.Data.DataColumn("SalesAnalysis6", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis6)
            Me.columnSalesAnalysis7 = New System.Data.DataColumn("SalesAnalysis7", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis7)
            Me.columnSalesAnalysis8 = New System.Data.DataColumn("SalesAnalysis8", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis8)
            Me.columnSalesAnalysis9 = New System.Data.DataColumn("SalesAnalysis9", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis9)
            Me.columnSalesAnalysis10 = New System.Data.DataColumn("SalesAnalysis10", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis10)
            Me.columnSalesAnalysis11 = New System.Data.DataColumn("SalesAnalysis11", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis11)
            Me.columnSalesAnalysis12 = New System.Data.DataColumn("SalesAnalysis12", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis12)
            Me.columnSalesAnalysis13 = New System.Data.DataColumn("SalesAnalysis13", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis13)
            Me.columnSalesAnalysis14 = New System.Data.DataColumn("SalesAnalysis14", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis14)
            Me.columnSalesAnalysis15 = New System.Data.DataColumn("SalesAnalysis15", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysis15)
            Me.columnSalesAnalysisWeight1 = New System.Data.DataColumn("SalesAnalysisWeight1", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight1)
            Me.columnSalesAnalysisWeight2 = New System.Data.DataColumn("SalesAnalysisWeight2", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight2)
            Me.columnSalesAnalysisWeight3 = New System.Data.DataColumn("SalesAnalysisWeight3", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight3)
            Me.columnSalesAnalysisWeight4 = New System.Data.DataColumn("SalesAnalysisWeight4", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight4)
            Me.columnSalesAnalysisWeight5 = New System.Data.DataColumn("SalesAnalysisWeight5", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight5)
            Me.columnSalesAnalysisWeight6 = New System.Data.DataColumn("SalesAnalysisWeight6", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight6)
            Me.columnSalesAnalysisWeight7 = New System.Data.DataColumn("SalesAnalysisWeight7", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight7)
            Me.columnSalesAnalysisWeight8 = New System.Data.DataColumn("SalesAnalysisWeight8", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight8)
            Me.columnSalesAnalysisWeight9 = New System.Data.DataColumn("SalesAnalysisWeight9", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight9)
            Me.columnSalesAnalysisWeight10 = New System.Data.DataColumn("SalesAnalysisWeight10", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight10)
            Me.columnSalesAnalysisWeight11 = New System.Data.DataColumn("SalesAnalysisWeight11", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight11)
            Me.columnSalesAnalysisWeight12 = New System.Data.DataColumn("SalesAnalysisWeight12", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight12)
            Me.columnSalesAnalysisWeight13 = New System.Data.DataColumn("SalesAnalysisWeight13", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight13)
            Me.columnSalesAnalysisWeight14 = New System.Data.DataColumn("SalesAnalysisWeight14", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight14)
            Me.columnSalesAnalysisWeight15 = New System.Data.DataColumn("SalesAnalysisWeight15", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesAnalysisWeight15)
            Me.columnJournal2 = New System.Data.DataColumn("Journal2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJournal2)
            Me.columnJournal1 = New System.Data.DataColumn("Journal1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJournal1)
            Me.columnJournal2Name = New System.Data.DataColumn("Journal2Name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJournal2Name)
            Me.columnJournal1Name = New System.Data.DataColumn("Journal1Name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJournal1Name)
            Me.columnHelpFileName.AllowDBNull = false
            Me.columnGroupName1.AllowDBNull = false
            Me.columnGroupName2.AllowDBNull = false
            Me.columnGroupName3.AllowDBNull = false
            Me.columnGroupName4.AllowDBNull = false
            Me.columnFieldCount.AllowDBNull = false
            Me.columnFieldCount.DefaultValue = CType(20,Long)
            Me.columnQuantityIndex.AllowDBNull = false
            Me.columnQuantityIndex.DefaultValue = CType(10,Long)
            Me.columnAmountIndex.AllowDBNull = false
            Me.columnAmountIndex.DefaultValue = CType(11,Long)
            Me.columnDiscountIndex.AllowDBNull = false
            Me.columnDiscountIndex.DefaultValue = CType(9,Long)
            Me.columnBookDateIndex.AllowDBNull = false
            Me.columnBookDateIndex.DefaultValue = CType(19,Long)
            Me.columnLanguage.AllowDBNull = false
            Me.columnProbabilityIndex.AllowDBNull = false
            Me.columnStageIndex.AllowDBNull = false
            Me.columnContactBox.AllowDBNull = false
            Me.columnTerritoryIndex.AllowDBNull = false
            Me.columnProductIndex.AllowDBNull = false
            Me.columnTypeIndex.AllowDBNull = false
            Me.columnCompanyIndex.AllowDBNull = false
            Me.columnContactIndex.AllowDBNull = false
            Me.columnRoleIndex.AllowDBNull = false
            Me.columnPhoneIndex.AllowDBNull = false
            Me.columnEmailIndex.AllowDBNull = false
            Me.columnAddressIndex.AllowDBNull = false
            Me.columnSalesAnalysis1.AllowDBNull = false
            Me.columnSalesAnalysis2.AllowDBNull = false
            Me.columnSalesAnalysis3.AllowDBNull = false
            Me.columnSalesAnalysis4.AllowDBNull = false
            Me.columnSalesAnalysis5.AllowDBNull = false
            Me.columnSalesAnalysis6.AllowDBNull = false
            Me.columnSalesAnalysis7.AllowDBNull = false
            Me.columnSalesAnalysis8.AllowDBNull = false
            Me.columnSalesAnalysis9.AllowDBNull = false
            Me.columnSalesAnalysis10.AllowDBNull = false
            Me.columnSalesAnalysis11.AllowDBNull = false
            Me.columnSalesAnalysis12.AllowDBNull = false
            Me.columnSalesAnalysis13.AllowDBNull = false
            Me.columnSalesAnalysis14.AllowDBNull = false
            Me.columnSalesAnalysis15.AllowDBNull = false
            Me.columnSalesAnalysisWeight1.AllowDBNull = false
            Me.columnSalesAnalysisWeight2.AllowDBNull = false
            Me.columnSalesAnalysisWeight3.AllowDBNull = false
            Me.columnSalesAnalysisWeight4.AllowDBNull = false
            Me.columnSalesAnalysisWeight5.AllowDBNull = false
            Me.columnSalesAnalysisWeight6.AllowDBNull = false
            Me.columnSalesAnalysisWeight7.AllowDBNull = false
            Me.columnSalesAnalysisWeight8.AllowDBNull = false
            Me.columnSalesAnalysisWeight9.AllowDBNull = false
            Me.columnSalesAnalysisWeight10.AllowDBNull = false
            Me.columnSalesAnalysisWeight11.AllowDBNull = false
            Me.columnSalesAnalysisWeight12.AllowDBNull = false
            Me.columnSalesAnalysisWeight13.AllowDBNull = false
            Me.columnSalesAnalysisWeight14.AllowDBNull = false
            Me.columnSalesAnalysisWeight15.AllowDBNull = false
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEnvironmentRow() As EnvironmentRow
            Return CType(Me.NewRow,EnvironmentRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New EnvironmentRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(EnvironmentRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EnvironmentRowChanged(Me, New EnvironmentRowChangeEvent(CType(e.Row,EnvironmentRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EnvironmentRowChanging(Me, New EnvironmentRowChangeEvent(CType(e.Row,EnvironmentRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EnvironmentRowDeleted(Me, New EnvironmentRowChangeEvent(CType(e.Row,EnvironmentRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EnvironmentRowDeleting(Me, New EnvironmentRowChangeEvent(CType(e.Row,EnvironmentRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEnvironmentRow(ByVal row As EnvironmentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dataTemplate = New dataTemplate()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EnvironmentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AuthorDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        Private columnAuthorName As System.Data.DataColumn
        
        Private columnCopyright As System.Data.DataColumn
        
        Private columnTemplateTitle As System.Data.DataColumn
        
        Private columnVersion As System.Data.DataColumn
        
        Private columnRevisionDate As System.Data.DataColumn
        
        Private columnAuthorURL As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Author"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuthorNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnAuthorName
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CopyrightColumn() As System.Data.DataColumn
            Get
                Return Me.columnCopyright
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateTitleColumn() As System.Data.DataColumn
            Get
                Return Me.columnTemplateTitle
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionColumn() As System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevisionDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnRevisionDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuthorURLColumn() As System.Data.DataColumn
            Get
                Return Me.columnAuthorURL
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AuthorRow
            Get
                Return CType(Me.Rows(index),AuthorRow)
            End Get
        End Property
        
        Public Event AuthorRowChanging As AuthorRowChangeEventHandler
        
        Public Event AuthorRowChanged As AuthorRowChangeEventHandler
        
        Public Event AuthorRowDeleting As AuthorRowChangeEventHandler
        
        Public Event AuthorRowDeleted As AuthorRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAuthorRow(ByVal row As AuthorRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAuthorRow(ByVal AuthorName As String, ByVal Copyright As String, ByVal TemplateTitle As String, ByVal Version As Long, ByVal RevisionDate As Date, ByVal AuthorURL As String) As AuthorRow
            Dim rowAuthorRow As AuthorRow = CType(Me.NewRow,AuthorRow)
            Dim columnValuesArray() As Object = New Object() {AuthorName, Copyright, TemplateTitle, Version, RevisionDate, AuthorURL}
            rowAuthorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAuthorRow)
            Return rowAuthorRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As AuthorDataTable = CType(MyBase.Clone,AuthorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New AuthorDataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAuthorName = MyBase.Columns("AuthorName")
            Me.columnCopyright = MyBase.Columns("Copyright")
            Me.columnTemplateTitle = MyBase.Columns("TemplateTitle")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnRevisionDate = MyBase.Columns("RevisionDate")
            Me.columnAuthorURL = MyBase.Columns("AuthorURL")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAuthorName = New System.Data.DataColumn("AuthorName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorName)
            Me.columnCopyright = New System.Data.DataColumn("Copyright", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopyright)
            Me.columnTemplateTitle = New System.Data.DataColumn("TemplateTitle", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateTitle)
            Me.columnVersion = New System.Data.DataColumn("Version", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnRevisionDate = New System.Data.DataColumn("RevisionDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevisionDate)
            Me.columnAuthorURL = New System.Data.DataColumn("AuthorURL", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorURL)
            Me.columnAuthorName.AllowDBNull = false
            Me.columnAuthorName.DefaultValue = "MinoNix"
            Me.columnCopyright.AllowDBNull = false
            Me.columnCopyright.DefaultValue = "Copyright 2002, MinoNix, All rights Reserved."
            Me.columnTemplateTitle.AllowDBNull = false
            Me.columnTemplateTitle.DefaultValue = "Standard"
            Me.columnVersion.AllowDBNull = false
            Me.columnVersion.DefaultValue = CType(1,Long)
            Me.columnRevisionDate.AllowDBNull = false
            Me.columnAuthorURL.AllowDBNull = false
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAuthorRow() As AuthorRow
            Return CType(Me.NewRow,AuthorRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New AuthorRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(AuthorRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AuthorRowChanged(Me, New AuthorRowChangeEvent(CType(e.Row,AuthorRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AuthorRowChanging(Me, New AuthorRowChangeEvent(CType(e.Row,AuthorRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AuthorRowDeleted(Me, New AuthorRowChangeEvent(CType(e.Row,AuthorRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AuthorRowDeleting(Me, New AuthorRowChangeEvent(CType(e.Row,AuthorRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAuthorRow(ByVal row As AuthorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dataTemplate = New dataTemplate()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AuthorDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LabelDefinitionsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable
        Private columnLabel As System.Data.DataColumn
        
        Private columnDefaultValue As System.Data.DataColumn
        
        Private columnValues As System.Data.DataColumn
        
        Private columnControl As System.Data.DataColumn
        
        Private columnValidation As System.Data.DataColumn
        
        Private columnIndex As System.Data.DataColumn
        
        Private columnOutlookMap As System.Data.DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LabelDefinitions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LabelColumn() As System.Data.DataColumn
            Get
                Return Me.columnLabel
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefaultValueColumn() As System.Data.DataColumn
            Get
                Return Me.columnDefaultValue
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValuesColumn() As System.Data.DataColumn
            Get
                Return Me.columnValues
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ControlColumn() As System.Data.DataColumn
            Get
                Return Me.columnControl
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValidationColumn() As System.Data.DataColumn
            Get
                Return Me.columnValidation
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutlookMapColumn() As System.Data.DataColumn
            Get
                Return Me.columnOutlookMap
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LabelDefinitionsRow
            Get
                Return CType(Me.Rows(index),LabelDefinitionsRow)
            End Get
        End Property
        
        Public Event LabelDefinitionsRowChanging As LabelDefinitionsRowChangeEventHandler
        
        Public Event LabelDefinitionsRowChanged As LabelDefinitionsRowChangeEventHandler
        
        Public Event LabelDefinitionsRowDeleting As LabelDefinitionsRowChangeEventHandler
        
        Public Event LabelDefinitionsRowDeleted As LabelDefinitionsRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLabelDefinitionsRow(ByVal row As LabelDefinitionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLabelDefinitionsRow(ByVal Label As String, ByVal DefaultValue As String, ByVal Values As String, ByVal Control As String, ByVal Validation As String, ByVal Index As Long, ByVal OutlookMap As String) As LabelDefinitionsRow
            Dim rowLabelDefinitionsRow As LabelDefinitionsRow = CType(Me.NewRow,LabelDefinitionsRow)
            Dim columnValuesArray() As Object = New Object() {Label, DefaultValue, Values, Control, Validation, Index, OutlookMap}
            rowLabelDefinitionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLabelDefinitionsRow)
            Return rowLabelDefinitionsRow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As LabelDefinitionsDataTable = CType(MyBase.Clone,LabelDefinitionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New LabelDefinitionsDataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLabel = MyBase.Columns("Label")
            Me.columnDefaultValue = MyBase.Columns("DefaultValue")
            Me.columnValues = MyBase.Columns("Values")
            Me.columnControl = MyBase.Columns("Control")
            Me.columnValidation = MyBase.Columns("Validation")
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnOutlookMap = MyBase.Columns("OutlookMap")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLabel = New System.Data.DataColumn("Label", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabel)
            Me.columnDefaultValue = New System.Data.DataColumn("DefaultValue", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultValue)
            Me.columnValues = New System.Data.DataColumn("Values", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValues)
            Me.columnControl = New System.Data.DataColumn("Control", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl)
            Me.columnValidation = New System.Data.DataColumn("Validation", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidation)
            Me.columnIndex = New System.Data.DataColumn("Index", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnOutlookMap = New System.Data.DataColumn("OutlookMap", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutlookMap)
            Me.columnLabel.AllowDBNull = false
            Me.columnDefaultValue.AllowDBNull = false
            Me.columnValues.AllowDBNull = false
            Me.columnControl.AllowDBNull = false
            Me.columnValidation.AllowDBNull = false
            Me.columnIndex.AllowDBNull = false
            Me.columnOutlookMap.AllowDBNull = false
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLabelDefinitionsRow() As LabelDefinitionsRow
            Return CType(Me.NewRow,LabelDefinitionsRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New LabelDefinitionsRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(LabelDefinitionsRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LabelDefinitionsRowChanged(Me, New LabelDefinitionsRowChangeEvent(CType(e.Row,LabelDefinitionsRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LabelDefinitionsRowChanging(Me, New LabelDefinitionsRowChangeEvent(CType(e.Row,LabelDefinitionsRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LabelDefinitionsRowDeleted(Me, New LabelDefinitionsRowChangeEvent(CType(e.Row,LabelDefinitionsRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LabelDefinitionsRowDeleting(Me, New LabelDefinitionsRowChangeEvent(CType(e.Row,LabelDefinitionsRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLabelDefinitionsRow(ByVal row As LabelDefinitionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dataTemplate = New dataTemplate()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LabelDefinitionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EnvironmentRow
        Inherits System.Data.DataRow
        Private tableEnvironment As EnvironmentDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEnvironment = CType(Me.Table,EnvironmentDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HelpFileName() As String
            Get
                Return CType(Me(Me.tableEnvironment.HelpFileNameColumn),String)
            End Get
            Set
                Me(Me.tableEnvironment.HelpFileNameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GroupName1() As String
            Get
                Return CType(Me(Me.tableEnvironment.GroupName1Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.GroupName1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GroupName2() As String
            Get
                Return CType(Me(Me.tableEnvironment.GroupName2Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.GroupName2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GroupName3() As String
            Get
                Return CType(Me(Me.tableEnvironment.GroupName3Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.GroupName3Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GroupName4() As String
            Get
                Return CType(Me(Me.tableEnvironment.GroupName4Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.GroupName4Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FieldCount() As Long
            Get
                Return CType(Me(Me.tableEnvironment.FieldCountColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.FieldCountColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuantityIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.QuantityIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.QuantityIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmountIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.AmountIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.AmountIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscountIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.DiscountIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.DiscountIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BookDateIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.BookDateIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.BookDateIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Language() As String
            Get
                Return CType(Me(Me.tableEnvironment.LanguageColumn),String)
            End Get
            Set
                Me(Me.tableEnvironment.LanguageColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProbabilityIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.ProbabilityIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.ProbabilityIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StageIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.StageIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.StageIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactBox() As Boolean
            Get
                Return CType(Me(Me.tableEnvironment.ContactBoxColumn),Boolean)
            End Get
            Set
                Me(Me.tableEnvironment.ContactBoxColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TerritoryIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.TerritoryIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.TerritoryIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.ProductIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.ProductIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.TypeIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.TypeIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.CompanyIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.CompanyIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.ContactIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.ContactIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoleIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.RoleIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.RoleIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PhoneIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.PhoneIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.PhoneIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.EmailIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.EmailIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddressIndex() As Long
            Get
                Return CType(Me(Me.tableEnvironment.AddressIndexColumn),Long)
            End Get
            Set
                Me(Me.tableEnvironment.AddressIndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis1() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis1Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis2() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis2Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis3() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis3Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis3Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis4() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis4Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis4Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis5() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis5Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis5Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis6() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis6Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis6Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis7() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis7Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis7Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis8() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis8Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis8Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis9() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis9Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis9Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis10() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis10Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis10Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis11() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis11Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis11Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis12() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis12Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis12Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis13() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis13Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis13Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis14() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis14Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis14Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysis15() As String
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysis15Column),String)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysis15Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight1() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight1Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight2() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight2Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight3() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight3Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight3Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight4() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight4Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight4Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight5() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight5Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight5Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight6() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight6Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight6Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight7() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight7Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight7Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight8() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight8Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight8Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight9() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight9Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight9Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight10() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight10Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight10Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight11() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight11Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight11Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight12() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight12Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight12Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight13() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight13Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight13Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight14() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight14Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight14Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesAnalysisWeight15() As Decimal
            Get
                Return CType(Me(Me.tableEnvironment.SalesAnalysisWeight15Column),Decimal)
            End Get
            Set
                Me(Me.tableEnvironment.SalesAnalysisWeight15Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Journal2() As String
            Get
                If Me.IsJournal2Null = true Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableEnvironment.Journal2Column),String)
                End If
            End Get
            Set
                Me(Me.tableEnvironment.Journal2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Journal1() As String
            Get
                If Me.IsJournal1Null = true Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableEnvironment.Journal1Column),String)
                End If
            End Get
            Set
                Me(Me.tableEnvironment.Journal1Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Journal2Name() As String
            Get
                If Me.IsJournal2NameNull = true Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableEnvironment.Journal2NameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableEnvironment.Journal2NameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Journal1Name() As String
            Get
                If Me.IsJournal1NameNull = true Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableEnvironment.Journal1NameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableEnvironment.Journal1NameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJournal2Null() As Boolean
            Return Me.IsNull(Me.tableEnvironment.Journal2Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJournal2Null()
            Me(Me.tableEnvironment.Journal2Column) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJournal1Null() As Boolean
            Return Me.IsNull(Me.tableEnvironment.Journal1Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJournal1Null()
            Me(Me.tableEnvironment.Journal1Column) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJournal2NameNull() As Boolean
            Return Me.IsNull(Me.tableEnvironment.Journal2NameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJournal2NameNull()
            Me(Me.tableEnvironment.Journal2NameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJournal1NameNull() As Boolean
            Return Me.IsNull(Me.tableEnvironment.Journal1NameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJournal1NameNull()
            Me(Me.tableEnvironment.Journal1NameColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AuthorRow
        Inherits System.Data.DataRow
        Private tableAuthor As AuthorDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAuthor = CType(Me.Table,AuthorDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AuthorName() As String
            Get
                Return CType(Me(Me.tableAuthor.AuthorNameColumn),String)
            End Get
            Set
                Me(Me.tableAuthor.AuthorNameColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Copyright() As String
            Get
                Return CType(Me(Me.tableAuthor.CopyrightColumn),String)
            End Get
            Set
                Me(Me.tableAuthor.CopyrightColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateTitle() As String
            Get
                Return CType(Me(Me.tableAuthor.TemplateTitleColumn),String)
            End Get
            Set
                Me(Me.tableAuthor.TemplateTitleColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Version() As Long
            Get
                Return CType(Me(Me.tableAuthor.VersionColumn),Long)
            End Get
            Set
                Me(Me.tableAuthor.VersionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevisionDate() As Date
            Get
                Return CType(Me(Me.tableAuthor.RevisionDateColumn),Date)
            End Get
            Set
                Me(Me.tableAuthor.RevisionDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AuthorURL() As String
            Get
                Return CType(Me(Me.tableAuthor.AuthorURLColumn),String)
            End Get
            Set
                Me(Me.tableAuthor.AuthorURLColumn) = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LabelDefinitionsRow
        Inherits System.Data.DataRow
        Private tableLabelDefinitions As LabelDefinitionsDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLabelDefinitions = CType(Me.Table,LabelDefinitionsDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Label() As String
            Get
                Return CType(Me(Me.tableLabelDefinitions.LabelColumn),String)
            End Get
            Set
                Me(Me.tableLabelDefinitions.LabelColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultValue() As String
            Get
                Return CType(Me(Me.tableLabelDefinitions.DefaultValueColumn),String)
            End Get
            Set
                Me(Me.tableLabelDefinitions.DefaultValueColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Values() As String
            Get
                Return CType(Me(Me.tableLabelDefinitions.ValuesColumn),String)
            End Get
            Set
                Me(Me.tableLabelDefinitions.ValuesColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Control() As String
            Get
                Return CType(Me(Me.tableLabelDefinitions.ControlColumn),String)
            End Get
            Set
                Me(Me.tableLabelDefinitions.ControlColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Validation() As String
            Get
                Return CType(Me(Me.tableLabelDefinitions.ValidationColumn),String)
            End Get
            Set
                Me(Me.tableLabelDefinitions.ValidationColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Long
            Get
                Return CType(Me(Me.tableLabelDefinitions.IndexColumn),Long)
            End Get
            Set
                Me(Me.tableLabelDefinitions.IndexColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutlookMap() As String
            Get
                Return CType(Me(Me.tableLabelDefinitions.OutlookMapColumn),String)
            End Get
            Set
                Me(Me.tableLabelDefinitions.OutlookMapColumn) = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EnvironmentRowChangeEvent
        Inherits System.EventArgs
        Private eventRow As EnvironmentRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EnvironmentRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EnvironmentRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AuthorRowChangeEvent
        Inherits System.EventArgs
        Private eventRow As AuthorRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AuthorRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AuthorRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LabelDefinitionsRowChangeEvent
        Inherits System.EventArgs
        Private eventRow As LabelDefinitionsRow
        
        Private eventAction As System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LabelDefinitionsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LabelDefinitionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
End Namespace
