' Provides application-wide shared objects and the settings object that persists user preferences
' between sessions. RegistrySettings keeps each setting in a public field. Attributed properties
' wrap those fields for a PropertyGrid, which groups them by Category and orders them through
' PropertyClassSorter. GetSettings fills every field from a clsSettings store, and the constructor
' runs it, so building an instance already loads everything. SaveSettings writes the same values
' back under matching section and key names and then flushes once to file. Any new setting needs a
' paired write and read with identical keys.
Option Strict On
Option Explicit On 
Imports System.ComponentModel
Imports Exception_Manager
Namespace Library


    ''' <summary>
    ''' Module members are shared by the whole application with no locking. Each field initializer
    ''' runs once, before the module is first used.
    ''' </summary>
    Module common
        Public g As cls_Shared
        'global variables used everywhere 
        Public Current_Pipeline As New cls_Pipeline
        Public Clipboard_Pipeline As New cls_Pipeline ' a single opportunity
        Public Current_Appointments As New Collection


    End Module


    ''' <summary>
    ''' The PropertyGrid gets this class's properties through PropertyClassSorter.
    ''' PropertyDescriptorCollection.Sort(String()) places the listed names first, in the given
    ''' order, and the rest alphabetically. Listed names with no matching property, such as Email,
    ''' are skipped. Renaming Name, Company, Department, Telephone or EditingChangesOwnership
    ''' quietly changes the grid order.
    ''' </summary>
    <System.ComponentModel.TypeConverter(GetType(PropertyClassSorter))> _
Public Class RegistrySettings 'Class that encapsulates ALL application settings that need to persist across sessions

        ''' <summary>
        ''' Replaced with a new instance at the start of SaveSettings. GetSettings uses whichever
        ''' instance is current.
        ''' </summary>
        Dim Registry As New clsSettings
        Dim myAppName As String = Environment.UserName

    Public PipelinePath As String = ""
    Public TemplatePath As String = ""
    Private Const myUserFieldCount As Integer = 8
        ''' <summary>
        ''' The grid properties Name, Company, Department, Telephone and EditingChangesOwnership
        ''' delegate to this object. Its mail-server fields are persisted but have no grid property
        ''' here.
        ''' </summary>
        Public UserInfo As New User
    ''' <summary>
    ''' The 82 opportunity fields are 20 data fields followed by 62 special ones. GetSettings treats
    ''' indexes up to m_DataFieldsCount differently from the rest.
    ''' </summary>
    Private Const myFieldCount As Integer = 82
    Private Const m_DataFieldsCount As Integer = 20
    Private Const m_SpecialFieldsCount As Integer = 62
    ''' <summary>
    ''' Declared with upper bound 82, so there are 83 slots. Slot 0 is never touched, and every loop
    ''' runs 1 to 82.
    ''' </summary>
    Public Opportunity_Field_2String(myFieldCount) As Boolean
    Public FieldFilter_Text As String = ""

        'Alerts
        Public Alerts_Enabled As Boolean = True 'can be turned off -- overrides the individual Alert option

        'Journal 
        Public Journal_DateStampFormat As String = "Medium"
        Public Journal_TimeStampFormat As String = "Short"
        Public Journal_DateTimeStampName As Boolean = True
        Public Journal_LogEnabled As Boolean = True
        Public License As New Licenser
        'Fiscal Year
        Public FY_Start_Month As Integer = 1
        Public FY_Start_Day As Integer = 1
        ''' <summary>
        ''' Set only through StartOfYear or rebuilt in GetSettings. Only its month and day are
        ''' persisted.
        ''' </summary>
        Public FY_Start_Of_Year As Date
        Public FY_Year As New clsFY_Year
        ' Pipeline Filter
        Public Filter_Which_Date As String = "Booking"
        ''' <summary>
        ''' These initializers are overwritten because the constructor calls GetSettings. For
        ''' example, Filter_Which_Date ends up "None", not "Booking", when the store has no value.
        ''' </summary>
        Public Filter_Begin As Integer = -365
        Public Filter_End As Integer = 365

        'Calendar
        Public Calendar_DaysBefore As Integer
        ''' <summary>
        ''' The Calendar fields start at 0 but become 90 on load when no value is stored.
        ''' </summary>
        Public Calendar_DaysAfter As Integer
        Public Calendar_Uses_Desktop As Boolean 'store in the system calendar or put in home page
        'Skin
        Public Office2007_ScreenLocation As System.Drawing.Rectangle
        Public Colorize As Boolean
        'Appearance and Display of the Forecast Chart
        Public ForecastChartToolbar As Boolean
        Public ForecastChart3D As Boolean
        Public ForecastChartLegend As Boolean
        Public ForecastChartType As String
        Public ForecastChartRevenue As Boolean
        Public ForecastClustered As Boolean
        'the opportunity edit form
        Public Edit_Width As Integer
        Public Edit_Height As Integer
        Public Edit_Layout As String

        Enum MeasurementUnits
            Inches
            Centimeters
        End Enum
        Public Word_DisplayIsInches As Boolean ' false is cm
        ''' <summary>
        ''' Maps the enum onto the Boolean field. Any value other than Inches stores False, so a
        ''' cast value of 5 reads back as Centimeters.
        ''' </summary>
        <Description("Select the measurement unit for rulers and labels"), Category("Word Manager")> _
    Public Property Measurement_Unit() As MeasurementUnits
            Get
                If Word_DisplayIsInches = True Then
                    Return MeasurementUnits.Inches
                Else
                    Return MeasurementUnits.Centimeters
                End If
            End Get
            Set(ByVal value As MeasurementUnits)
                If value = MeasurementUnits.Inches Then
                    Word_DisplayIsInches = True
                Else
                    Word_DisplayIsInches = False
                End If
            End Set
        End Property
        <Category("Calendar"), Description("Store appointments in the native Desktop Sales Manager Calendar")> _
    Public Property UseDesktopCalendar() As Boolean
            Get
                Return Calendar_Uses_Desktop
            End Get
            Set(ByVal value As Boolean)
                Calendar_Uses_Desktop = value
            End Set
        End Property
        ''' <summary>
        ''' The getter reads UserInfo.Name and the setter goes through the clamping indexer with 1.
        ''' Both reach the same slot.
        ''' </summary>
        <Category("User Information"), Description("Enter your name. This is used as the sales owner information for sales opportunities")> _
        Public Property Name() As String
            Get
                Return (UserInfo.Name)
            End Get
            Set(ByVal value As String)
                UserInfo.Value(1) = value
            End Set
        End Property
        <Category("User Information"), Description("Enter your company or organization.")> _
               Public Property Company() As String
            Get
                Return (UserInfo.Company)
            End Get
            Set(ByVal value As String)
                UserInfo.Value(2) = value
            End Set
        End Property
        ''' <summary>
        ''' Maps to slot 3, SalesOrganization, which is saved under the key "Identification".
        ''' </summary>
        <Category("User Information"), Description("Enter your sales team or department - for example 'Western Region'.")> _
               Public Property Department() As String
            Get
                Return (UserInfo.SalesOrganization)
            End Get
            Set(ByVal value As String)
                UserInfo.Value(3) = value
            End Set
        End Property
        <Category("User Information"), Description("Enter your telephone number.")> _
               Public Property Telephone() As String
            Get
                Return (UserInfo.Telephone)
            End Get
            Set(ByVal value As String)
                UserInfo.Value(5) = value
            End Set
        End Property
        <Category("User Information"), Description("Automatically take ownership of any item you edit. A sales rep would set this true. A manager or support person who wants to edit opportunities without becoming the owner would set this to false.")> _
        Public Property EditingChangesOwnership() As Boolean
            Get
                Return UserInfo.Wants2B_Owner
            End Get
            Set(ByVal value As Boolean)
                UserInfo.Wants2B_Owner = value
            End Set
        End Property

        ''' <summary>
        ''' Keeps the chosen month and day separately, because only those two are saved. For
        ''' example, picking 15 April saves Month 4 and DayOfMonth 15. The year part is lost and
        ''' rebuilt by FY_Year.SetFYStart on the next load.
        ''' </summary>
        <Description("The start of your fiscal year."), Category("Calendar")> _
    Public Property StartOfYear() As Date
            Get
                Return FY_Start_Of_Year
            End Get
            Set(ByVal value As Date)
                FY_Start_Of_Year = value
                FY_Start_Month = value.Month
                FY_Start_Day = value.Day
            End Set
        End Property
        'Alerts
        <Description("Allow alerts."), Category("Alerts and Thresholds")> _
            Public Property ShowAlerts() As Boolean
            Get
                Return Alerts_Enabled
            End Get
            Set(ByVal value As Boolean)
                Alerts_Enabled = value
            End Set
        End Property

        <Description("Automatically log particular changes to a sales item journal."), Category("Journal")> _
        Public Property LogChanges() As Boolean
            Get
                Return Journal_LogEnabled
            End Get
            Set(ByVal value As Boolean)
                Journal_LogEnabled = value
            End Set
        End Property
        ''' <summary>
        ''' DateTimeFormat marks its list as exclusive, so the grid offers only Short and Long. A
        ''' loaded value such as the default "Medium" is shown as is until the user picks one.
        ''' </summary>
        <Description("Select your prefered date format for Journal entries from the list. Short and Long are the date formats set on your computer."), Category("Journal"), TypeConverter(GetType(DateTimeFormat))> _
         Public Property DateFormat() As String
            Get
                Return Journal_DateStampFormat
            End Get
            Set(ByVal value As String)
                Journal_DateStampFormat = value
            End Set
        End Property
        <Description("Select your prefered time format for Journal entries from the list. Short and Long are the time formats set on your computer."), Category("Journal"), TypeConverter(GetType(DateTimeFormat))> _
         Public Property TimeFormat() As String
            Get
                Return Journal_TimeStampFormat
            End Get
            Set(ByVal value As String)
                Journal_TimeStampFormat = value
            End Set
        End Property
        <Description("Include the editor's name in automatic timestamps in Journals"), Category("Journal")> _
        Public Property IncludeName() As Boolean
            Get
                Return Journal_DateTimeStampName
            End Get
            Set(ByVal value As Boolean)
                Journal_DateTimeStampName = value
            End Set
        End Property

        'Forecast Chart and Grid 
        <Description("Display the toolbar above the forecast chart."), Category("Forecast")> _
        Public Property ShowToolbar() As Boolean
            Get
                Return ForecastChartToolbar
            End Get
            Set(ByVal value As Boolean)
                ForecastChartToolbar = value
            End Set
        End Property
        <Description("Display the legend beside the forecast chart."), Category("Forecast")> _
             Public Property ShowLegend() As Boolean
            Get
                Return ForecastChartLegend
            End Get
            Set(ByVal value As Boolean)
                ForecastChartLegend = value
            End Set
        End Property
        <Description("Display the chart in 3D."), Category("Forecast")> _
        Public Property Chart3D() As Boolean
            Get
                Return ForecastChart3D
            End Get
            Set(ByVal value As Boolean)
                ForecastChart3D = value
            End Set
        End Property
        <Description("Display the chart using revenue (if True) or item count (if False)."), Category("Forecast")> _
        Public Property IsRevenue() As Boolean
            Get
                Return ForecastChartRevenue
            End Get
            Set(ByVal value As Boolean)
                ForecastChartRevenue = value
            End Set
        End Property
        <Description("Display the chart using clustered bars"), Category("Forecast")> _
       Public Property Clustered() As Boolean
            Get
                Return ForecastClustered
            End Get
            Set(ByVal value As Boolean)
                ForecastClustered = value
            End Set
        End Property
        ''' <summary>
        ''' ChartType limits the grid choice to Lines, Bar, Area, Scatter and Pie. GetSettings falls
        ''' back to "Bar".
        ''' </summary>
        <Description("Select the type of forecast chart you prefer."), Category("Forecast"), TypeConverter(GetType(ChartType))> _
    Public Property Type() As String
            Get
                Return ForecastChartType
            End Get
            Set(ByVal value As String)
                ForecastChartType = value
            End Set
        End Property

        ''' <summary>
        ''' Starts from a new clsSettings, records every value by section and key, then writes
        ''' everything with one SaveSettingsToFile call at the end. Each key here must match the one
        ''' GetSettings reads, or the value resets to its default on the next load.
        ''' </summary>
        Public Sub SaveSettings()
            Registry = New clsSettings

            'DATABASE
            Registry.SaveSetting("Database", "LastLocation", PipelinePath)
            Registry.SaveSetting("Template", "LastLocation", TemplatePath)
            'USER 
            Registry.SaveSetting("User", "UserName", UserInfo.Value(1))
            Registry.SaveSetting("User", "Company", UserInfo.Value(2))
            ' Slot 3 (Department) is stored under "Identification", the same key GetSettings reads
            ' back.
            Registry.SaveSetting("User", "Identification", UserInfo.Value(3))
            Registry.SaveSetting("User", "Email", UserInfo.Value(4))
            Registry.SaveSetting("User", "Telephone", UserInfo.Value(5))
            Registry.SaveSetting("User", "Wants_2B_Owner", UserInfo.Wants2B_Owner)
            Registry.SaveSetting("User", "Logon", UserInfo.SMTP_Server_AccountName)
            Registry.SaveSetting("User", "Password", UserInfo.SMTP_Server_Password)
            Registry.SaveSetting("User", "SMTPServer", UserInfo.SMTP_Mail_Server)
            Registry.SaveSetting("User", "SMTPAuthentication", UserInfo.SMTP_ServerRequiresAuthentication)
            Registry.SaveSetting("User", "SMTPSSLEncryption", UserInfo.SMTP_EncryptedSSL)
            Registry.SaveSetting("User", "SMTP_Port", UserInfo.SMTP_Port)

            'Layout
            Dim i As Integer
            ' Writes the keys 2String_1 through 2String_82, one per opportunity field flag.
            For i = 1 To myFieldCount 'variables
                Registry.SaveSetting("Opportunity", "2String_" & i.ToString, Opportunity_Field_2String(i))
            Next

            'STATUS
            Registry.SaveSetting("Status", "1", License.Encrypt(License.InstallationDate.ToString)) 'evaluation-date
            Registry.SaveSetting("Status", "2", License.Encrypt(License.State.ToString))
            Registry.SaveSetting("Status", "3", License.Encrypt(License.Key))
            Registry.SaveSetting("Status", "4", License.Encrypt(License.Unique_ID))
            Registry.SaveSetting("Status", "5", License.Encrypt(License.Trial_Uses_Count.ToString))
            'duplicate status for Word and Outlook add in
            Registry.SaveSetting("StatusWord", "1", License.Encrypt(License.InstallationDate.ToString)) 'evaluation-date
            Registry.SaveSetting("StatusWord", "2", License.Encrypt(License.State.ToString))
            Registry.SaveSetting("StatusWord", "3", License.Encrypt(License.Key))
            Registry.SaveSetting("StatusWord", "4", License.Encrypt(License.Unique_ID))
            Registry.SaveSetting("StatusWord", "5", License.Encrypt(License.Trial_Uses_Count.ToString))

            'JOURNAL
            Registry.SaveSetting("Journal", "DateFormat", Journal_DateStampFormat)
            Registry.SaveSetting("Journal", "TimeFormat", Journal_TimeStampFormat)
            Registry.SaveSetting("Journal", "UseName", Journal_DateTimeStampName)
            Registry.SaveSetting("Journal", "StateChange", Journal_LogEnabled)
            'FY
            Registry.SaveSetting("FY", "Month", FY_Start_Month)
            Registry.SaveSetting("FY", "DayOfMonth", FY_Start_Day)
            'ALERTS
            Registry.SaveSetting("Alerts", "Show", Alerts_Enabled)
            'FILTER
            Registry.SaveSetting("Filter", "Date", Filter_Which_Date)
            Registry.SaveSetting("Filter", "Begin", Filter_Begin)
            Registry.SaveSetting("Filter", "End", Filter_End)
            'CALENDAR
            Registry.SaveSetting("Calendar", "DaysBefore", Calendar_DaysBefore)
            Registry.SaveSetting("Calendar", "DaysAfter", Calendar_DaysAfter)
            Registry.SaveSetting("Calendar", "Uses_Desktop", Calendar_Uses_Desktop)

            'SKIN style and Colorization 
            Registry.SaveSetting("Style", "X", Office2007_ScreenLocation.X)
            Registry.SaveSetting("Style", "Y", Office2007_ScreenLocation.Y)
            Registry.SaveSetting("Style", "Width", Office2007_ScreenLocation.Width)
            Registry.SaveSetting("Style", "Height", Office2007_ScreenLocation.Height)
            Registry.SaveSetting("Style", "Colorize", Colorize)
            'forecast chart and grid
            Registry.SaveSetting("Forecast Chart", "Chart toolbar", ForecastChartToolbar)
            Registry.SaveSetting("Forecast Chart", "3D", ForecastChart3D)
            Registry.SaveSetting("Forecast Chart", "Legend", ForecastChartLegend)
            Registry.SaveSetting("Forecast Chart", "Revenue", ForecastChartRevenue)
            Registry.SaveSetting("Forecast Chart", "Type", ForecastChartType)
            Registry.SaveSetting("Forecast Chart", "Clustered", ForecastClustered)
            'edit form and grid column widths
            Registry.SaveSetting("EditForm", "Height", Edit_Height)
            Registry.SaveSetting("EditForm", "Width", Edit_Width)
            Registry.SaveSetting("EditForm", "Layout", Edit_Layout)
            'Word TEMPLATE WORKSPACE
            Registry.SaveSetting("Word", "Inches", Word_DisplayIsInches)

            ' Nothing is written to file before this single call, so an exception earlier in the
            ' method leaves the file unchanged.
            Registry.SaveSettingsToFile("") 'save it all
        End Sub

        ''' <summary>
        ''' Each read supplies a fallback used when the key is absent. On a first run, these
        ''' fallbacks, not the field initializers, decide the starting values.
        ''' </summary>
        Public Sub GetSettings()
            ' always get the file going first. when nothing found in file, then get from registry. otherwise there is confusion on updating and reading/writing
            Registry.Load_SettingsFromFile("")
            'DATABASE
            PipelinePath = Registry.GetSetting("Database", "LastLocation", "")
            TemplatePath = Registry.GetSetting("Template", "LastLocation", "")

            'USER 
            Dim u As New User
            ' u supplies User's constructor values as fallbacks: the logon name for slot 1 and ""
            ' for slots 2 to 5.
            UserInfo.Value(1) = Registry.GetSetting("User", "UserName", u.Value(1))
            UserInfo.Value(2) = Registry.GetSetting("User", "Company", u.Value(2))
            UserInfo.Value(3) = Registry.GetSetting("User", "Identification", u.Value(3))
            UserInfo.Value(4) = Registry.GetSetting("User", "Email", u.Value(4))
            UserInfo.Value(5) = Registry.GetSetting("User", "Telephone", u.Value(5))
            UserInfo.Wants2B_Owner = Registry.GetSetting("User", "Wants_2B_Owner", True)
            UserInfo.SMTP_Server_AccountName = Registry.GetSetting("User", "Logon", "")
            UserInfo.SMTP_Server_Password = Registry.GetSetting("User", "Password", "")
            UserInfo.SMTP_Mail_Server = Registry.GetSetting("User", "SMTPServer", "")
            UserInfo.SMTP_ServerRequiresAuthentication = Registry.GetSetting("User", "SMTPAuthentication", True)
            UserInfo.SMTP_EncryptedSSL = Registry.GetSetting("User", "SMTPSSLEncryption", False)
            UserInfo.SMTP_Port = Registry.GetSetting("User", "SMTP_Port", 25)
            u = Nothing
            'Layout/Column display
            Dim i As Integer
            Dim ColumnInfo As String
            ' The fallback column string is "index^visible^width". The first 20 fields default to
            ' visible and the rest to hidden, all at width 150, so field 21 gives "21^False^150".
            For i = 1 To myFieldCount 'variables
                If i <= m_DataFieldsCount Then
                    ColumnInfo = Registry.GetSetting("Display", "Column" & i.ToString, i.ToString & "^True^150")
                Else
                    ColumnInfo = Registry.GetSetting("Display", "Column" & i.ToString, i.ToString & "^False^150")
                End If
                ' Every opportunity field flag falls back to True.
                Opportunity_Field_2String(i) = Registry.GetSetting("Opportunity", "2String_" & i.ToString, True)
            Next

            'STATUS
            Dim theInstallDate As String = Registry.GetSetting("Status", "1", License.Encrypt(Now.ToString)) 'evaluation-date
            ' When nothing is stored, the install date falls back to the encrypted current time,
            ' the state to Evaluation and the trial use count to "0". The first run therefore
            ' starts an evaluation from now.
            Dim theState As String = Registry.GetSetting("Status", "2", License.Encrypt(Licenser.LicenseStatus.Evaluation.ToString))
            Dim theKey As String = Registry.GetSetting("Status", "3", "")
            Dim theInstID As String = Registry.GetSetting("Status", "4", "")
            Dim theTrialUses As String = Registry.GetSetting("Status", "5", License.Encrypt("0"))
            ' The date, state, key and ID go in first, then the trial use count, each still in
            ' encrypted form.
            License.Set_License_Encrypted_Info(theInstallDate, theState, theKey, theInstID)
            License.Set_License_Encrypted_Uses(theTrialUses)

            'WORD add in shares license expiration and Pipeline Templates with DSM
            theInstallDate = Registry.GetSetting("StatusWord", "1", License.Encrypt(Now.ToString)) 'evaluation-date
            theState = Registry.GetSetting("StatusWord", "2", License.Encrypt(Licenser.LicenseStatus.Evaluation.ToString))
            theKey = Registry.GetSetting("StatusWord", "3", "")
            theInstID = Registry.GetSetting("StatusWord", "4", "")
            theTrialUses = Registry.GetSetting("StatusWord", "5", License.Encrypt("0"))

            'JOURNAL
            Journal_DateStampFormat = Registry.GetSetting("Journal", "DateFormat", "Medium")
            Journal_TimeStampFormat = Registry.GetSetting("Journal", "TimeFormat", "Short")
            Journal_DateTimeStampName = Registry.GetSetting("Journal", "UseName", True)
            Journal_LogEnabled = Registry.GetSetting("Journal", "StateChange", True)

            'FY
            FY_Start_Month = Registry.GetSetting("FY", "Month", 1)
            FY_Start_Day = Registry.GetSetting("FY", "DayOfMonth", 1)
            ' Rebuilds the full start date from the stored month and day. The date set through
            ' StartOfYear is not read back directly.
            FY_Start_Of_Year = FY_Year.SetFYStart(FY_Start_Month, FY_Start_Day)

            'ALERTS
            Alerts_Enabled = Registry.GetSetting("Alerts", "Show", True)

            'FILTER
            Filter_Which_Date = Registry.GetSetting("Filter", "Date", "None")
            ' The filter window defaults to 365 days on either side, stored as -365 and 365.
            Filter_Begin = Registry.GetSetting("Filter", "Begin", -365)
            Filter_End = Registry.GetSetting("Filter", "End", 365)

            'CALENDAR
            Calendar_DaysBefore = Registry.GetSetting("Calendar", "DaysBefore", 90)
            Calendar_DaysAfter = Registry.GetSetting("Calendar", "DaysAfter", 90)
            Calendar_Uses_Desktop = Registry.GetSetting("Calendar", "Uses_Desktop", True)

            'Skin style and Colorization 
            Office2007_ScreenLocation.X = Registry.GetSetting("Style", "X", Windows.Forms.Screen.PrimaryScreen.Bounds.X)
            ' The position falls back to the primary screen's bounds, so a first run covers the
            ' whole primary screen.
            Office2007_ScreenLocation.Y = Registry.GetSetting("Style", "Y", Windows.Forms.Screen.PrimaryScreen.Bounds.Y)
            Office2007_ScreenLocation.Width = Registry.GetSetting("Style", "Width", Windows.Forms.Screen.PrimaryScreen.Bounds.Width)
            Office2007_ScreenLocation.Height = Registry.GetSetting("Style", "Height", Windows.Forms.Screen.PrimaryScreen.Bounds.Height)
            Colorize = Registry.GetSetting("Style", "Colorize", True)
            'forecast chart and grid
            ForecastChartToolbar = Registry.GetSetting("Forecast Chart", "Chart toolbar", True)
            ForecastChart3D = Registry.GetSetting("Forecast Chart", "3D", True)
            ForecastChartLegend = Registry.GetSetting("Forecast Chart", "Legend", True)
            ForecastChartRevenue = Registry.GetSetting("Forecast Chart", "Revenue", True)
            ForecastChartType = Registry.GetSetting("Forecast Chart", "Type", "Bar")
            ForecastClustered = Registry.GetSetting("Forecast Chart", "Clustered", True)

            'edit form and grid column widths
            Edit_Height = CInt(Registry.GetSetting("EditForm", "Height", Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height * 0.8))
            ' Defaults to 80 percent of the working area, rounded by CInt. For example, a working
            ' width of 1366 gives 1092.8, which becomes 1093.
            Edit_Width = CInt(Registry.GetSetting("EditForm", "Width", Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width * 0.8))
            Edit_Layout = Registry.GetSetting("EditForm", "Layout", "")

            'Word Templates form
            Word_DisplayIsInches = Registry.GetSetting("Word", "Inches", True)
        End Sub


        ''' <summary>
        ''' Reads the first "^" part as an integer, so "3^True^150" gives 3. A non-numeric or empty
        ''' first part makes CInt throw, and the default is returned.
        ''' </summary>
        Private Function StringToIndex(ByVal theRegistryString As String, ByVal thedefaultOrder As Integer) As Integer
            Dim myBreaks() As String
            Dim myValue As Integer

            myBreaks = Split(theRegistryString, "^")
            myValue = thedefaultOrder
            Try
                myValue = CInt(myBreaks(0))
            Catch ex As Exception
                myValue = thedefaultOrder
            End Try

            Return myValue

        End Function
        ''' <summary>
        ''' Reads the third part, so "3^True^150" gives 150. For "3^True", index 2 is out of range,
        ''' the exception is caught, and the default comes back.
        ''' </summary>
        Private Function DisplayStringToWidth(ByVal theDisplayString As String, ByVal thedefaultWidth As Integer) As Integer
            Dim myBreaks() As String
            Dim myValue As Integer
            'The Display is stored as "column_index_number"^"visible"^"width"
            myBreaks = Split(theDisplayString, "^")
            myValue = thedefaultWidth
            Try
                myValue = CInt(myBreaks(2))
            Catch ex As Exception
                myValue = thedefaultWidth
            End Try

            Return myValue

        End Function
        ''' <summary>
        ''' Boolean.Parse ignores case, so "3^true^150" gives True. "3^yes^150" raises
        ''' FormatException, and the default is returned.
        ''' </summary>
        Private Function StringToVisible(ByVal theRegistryString As String, ByVal thedefaultVisibility As Boolean) As Boolean
            Dim myBreaks() As String
            Dim myValue As Boolean

            myBreaks = Split(theRegistryString, "^")
            myValue = thedefaultVisibility
            Try
                myValue = Boolean.Parse(myBreaks(1))
            Catch ex As Exception
                myValue = thedefaultVisibility
            End Try

            Return myValue

        End Function
    ''' <summary>
    ''' Sets all 82 flags to True before loading. GetSettings then overwrites each one. Every new
    ''' instance reads the settings store again.
    ''' </summary>
    Public Sub New()
            Dim i As Integer
            For i = 1 To myFieldCount
                Opportunity_Field_2String(i) = True
            Next
            GetSettings()
        End Sub

    End Class
End Namespace
