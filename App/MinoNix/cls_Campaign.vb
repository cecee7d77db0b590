Imports System.IO

Namespace MinoNix
''' <summary>
''' A call campaign: its name and version, three call scripts with their names and colours, the
''' call results and the activity log, all held in Dataset, which is also the campaign file
''' (*.campaign). One campaign can be installed on this computer; the calling screen uses it.
''' </summary>
Public Class cls_Campaign

    Public Dataset As New dataset_Campaign
    ''' <summary>
    ''' The file the campaign was loaded from or saved to; empty for a new or an installed campaign.
    ''' </summary>
    Public PathName As String = ""
    Public ErrorMessage As String = ""
    ''' <summary>
    ''' True once a campaign has been read from a file, a string or the installed campaign.
    ''' </summary>
    Public IsLoaded As Boolean = False
    ''' <summary>
    ''' Where Install writes and Load_Installed reads the campaign of this computer.
    ''' </summary>
    Public Shared InstalledFileName As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Templates), "installed.campaign")

    Public Sub New()
        _NewDefinition(Dataset)
    End Sub

    ''' <summary>
    ''' Adds the one definition row of a new campaign, with the calling screen's script names.
    ''' </summary>
    Private Sub _NewDefinition(ByVal TheDataset As dataset_Campaign)
        Dim Row As dataset_Campaign.CampaignRow = TheDataset.Campaign.NewCampaignRow
        Row("Name") = ""
        Row("Version") = ""
        Row("Script1Name") = "Contact"
        Row("Script2Name") = "Voice mail"
        Row("Script3Name") = "Executive assistant"
        For i As Integer = 1 To 3
            Row("Script" & i.ToString) = ""
            Row("Script" & i.ToString & "TextColor") = ""
            Row("Script" & i.ToString & "Backcolor") = ""
        Next
        TheDataset.Campaign.AddCampaignRow(Row)
        TheDataset.AcceptChanges()
    End Sub

#Region "Definition"
    Private Function _Value(ByVal ColumnName As String) As String
        If Dataset.Campaign.Rows.Count = 0 Then _NewDefinition(Dataset)
        Dim Row As DataRow = Dataset.Campaign.Rows(0)
        If Row.IsNull(ColumnName) Then Return ""
        Return CStr(Row(ColumnName))
    End Function
    Private Sub _SetValue(ByVal ColumnName As String, ByVal Value As String)
        If Dataset.Campaign.Rows.Count = 0 Then _NewDefinition(Dataset)
        If Value Is Nothing Then Value = ""
        Dataset.Campaign.Rows(0)(ColumnName) = Value
    End Sub
    ''' <summary>
    ''' Colours are kept as HTML colour text, so an empty colour (the panel's own) stays empty.
    ''' </summary>
    Private Function _Color(ByVal ColumnName As String) As Color
        Try
            Return ColorTranslator.FromHtml(_Value(ColumnName))
        Catch ex As Exception
            Return Color.Empty
        End Try
    End Function
    Private Sub _SetColor(ByVal ColumnName As String, ByVal Value As Color)
        _SetValue(ColumnName, ColorTranslator.ToHtml(Value))
    End Sub

    Public Property Name As String
        Get
            Return _Value("Name")
        End Get
        Set(ByVal value As String)
            _SetValue("Name", value)
        End Set
    End Property
    Public Property Version As String
        Get
            Return _Value("Version")
        End Get
        Set(ByVal value As String)
            _SetValue("Version", value)
        End Set
    End Property
    Public Property Script1 As String
        Get
            Return _Value("Script1")
        End Get
        Set(ByVal value As String)
            _SetValue("Script1", value)
        End Set
    End Property
    Public Property Script2 As String
        Get
            Return _Value("Script2")
        End Get
        Set(ByVal value As String)
            _SetValue("Script2", value)
        End Set
    End Property
    Public Property Script3 As String
        Get
            Return _Value("Script3")
        End Get
        Set(ByVal value As String)
            _SetValue("Script3", value)
        End Set
    End Property
    Public Property Script1Name As String
        Get
            Return _Value("Script1Name")
        End Get
        Set(ByVal value As String)
            _SetValue("Script1Name", value)
        End Set
    End Property
    Public Property Script2Name As String
        Get
            Return _Value("Script2Name")
        End Get
        Set(ByVal value As String)
            _SetValue("Script2Name", value)
        End Set
    End Property
    Public Property Script3Name As String
        Get
            Return _Value("Script3Name")
        End Get
        Set(ByVal value As String)
            _SetValue("Script3Name", value)
        End Set
    End Property
    Public Property Script1TextColor As Color
        Get
            Return _Color("Script1TextColor")
        End Get
        Set(ByVal value As Color)
            _SetColor("Script1TextColor", value)
        End Set
    End Property
    Public Property Script2TextColor As Color
        Get
            Return _Color("Script2TextColor")
        End Get
        Set(ByVal value As Color)
            _SetColor("Script2TextColor", value)
        End Set
    End Property
    Public Property Script3TextColor As Color
        Get
            Return _Color("Script3TextColor")
        End Get
        Set(ByVal value As Color)
            _SetColor("Script3TextColor", value)
        End Set
    End Property
    Public Property Script1Backcolor As Color
        Get
            Return _Color("Script1Backcolor")
        End Get
        Set(ByVal value As Color)
            _SetColor("Script1Backcolor", value)
        End Set
    End Property
    Public Property Script2Backcolor As Color
        Get
            Return _Color("Script2Backcolor")
        End Get
        Set(ByVal value As Color)
            _SetColor("Script2Backcolor", value)
        End Set
    End Property
    Public Property Script3Backcolor As Color
        Get
            Return _Color("Script3Backcolor")
        End Get
        Set(ByVal value As Color)
            _SetColor("Script3Backcolor", value)
        End Set
    End Property
#End Region

#Region "Files"
    ''' <summary>
    ''' Reads a campaign from XML text. On failure the campaign is left as it was, ErrorMessage
    ''' says why and the result is False.
    ''' </summary>
    Private Function _Load(ByVal TheReader As TextReader, ByVal Source As String) As Boolean
        ErrorMessage = ""
        Dim NewDataset As New dataset_Campaign
        Try
            Dim Settings As New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Ignore, .XmlResolver = Nothing}
            Using Reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(TheReader, Settings)
                NewDataset.ReadXml(Reader, XmlReadMode.IgnoreSchema)
            End Using
        Catch ex As Exception
            ErrorMessage = "Unable to read the campaign " & Source & vbCrLf & "Error: " & ex.Message
            Return False
        End Try
        ' A campaign file always holds its definition row; anything else is not a campaign.
        If NewDataset.Campaign.Rows.Count = 0 Then
            ErrorMessage = Source & " is not a campaign."
            Return False
        End If
        NewDataset.AcceptChanges()
        Dataset = NewDataset
        IsLoaded = True
        Return True
    End Function

    Public Function LoadFromFile(ByVal ThePathName As String) As Boolean
        If String.IsNullOrEmpty(ThePathName) OrElse Not File.Exists(ThePathName) Then
            ErrorMessage = "The campaign file " & ThePathName & " does not exist."
            Return False
        End If
        Dim Loaded As Boolean
        Using Reader As New StreamReader(ThePathName)
            Loaded = _Load(Reader, ThePathName)
        End Using
        If Loaded Then PathName = ThePathName
        Return Loaded
    End Function

    ''' <summary>
    ''' Reads a campaign from the text that ToString gives (as @Cloud stores it).
    ''' </summary>
    Public Function LoadFromString(ByVal TheCampaign As String) As Boolean
        If String.IsNullOrEmpty(TheCampaign) Then
            ErrorMessage = "The campaign is empty."
            Return False
        End If
        Using Reader As New StringReader(TheCampaign)
            Return _Load(Reader, "text")
        End Using
    End Function

    ''' <summary>
    ''' Writes the campaign file. On failure ErrorMessage says why and the result is False.
    ''' PathName is left to the caller.
    ''' </summary>
    Public Function SaveToFile(ByVal ThePathName As String) As Boolean
        ErrorMessage = ""
        If String.IsNullOrEmpty(ThePathName) Then
            ErrorMessage = "No campaign file name was given."
            Return False
        End If
        Try
            Dataset.AcceptChanges()
            Dataset.WriteXml(ThePathName)
        Catch ex As Exception
            ErrorMessage = "Error saving " & ThePathName & vbCrLf & "Error: " & ex.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The campaign as XML text, the counterpart of LoadFromString.
    ''' </summary>
    Public Overrides Function ToString() As String
        Using Writer As New StringWriter
            Dataset.WriteXml(Writer)
            Return Writer.ToString
        End Using
    End Function

    ''' <summary>
    ''' Makes this campaign the one installed on this computer.
    ''' </summary>
    Public Function Install() As Boolean
        ErrorMessage = ""
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(InstalledFileName))
        Catch ex As Exception
            ErrorMessage = "Error installing " & InstalledFileName & vbCrLf & "Error: " & ex.Message
            Return False
        End Try
        If Not SaveToFile(InstalledFileName) Then
            ErrorMessage = "Error installing the campaign. " & ErrorMessage
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads the campaign installed on this computer. It is not a file of the user's, so PathName
    ''' is cleared and a later Save asks where to save.
    ''' </summary>
    Public Function Load_Installed() As Boolean
        If Not File.Exists(InstalledFileName) Then
            ErrorMessage = "No campaign is installed on this computer."
            Return False
        End If
        If Not LoadFromFile(InstalledFileName) Then Return False
        PathName = ""
        Return True
    End Function
#End Region

End Class
End Namespace
