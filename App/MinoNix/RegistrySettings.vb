' Holds the user's program settings in memory, loads them from a settings file whenever a
' RegistrySettings is created, and writes them back through SaveSettings. Public fields carry the
' values, and a smaller set of attributed properties wraps some of them so a property grid can
' show and edit them, ordered by PropertyClassSorter through BaseSorter. GetSettings and
' SaveSettings use the same section and key names, so a key added to one needs a matching line in
' the other. Passwords pass through ProtectPassword and UnprotectPassword, while license values
' are kept in their encrypted form from file to Licenser. User keeps personal and SMTP details in
' a numbered string array, and Status is a separate holder of sorting, window and clipboard flags.
Namespace MinoNix
''' <summary>
''' Values taken or persisted in the registry at program startup and at shutdown
''' </summary>
''' <remarks>Each class is an approach to limiting code within various places in the app.
'''  There are versions of persisting and reading each setting
''' 17 March 2015 Replaced registry code with structured settings persistence </remarks>
<System.ComponentModel.TypeConverter(GetType(PropertyClassSorter))>
Public Class RegistrySettings
    ''' <summary>
    ''' Settings object that every GetSetting and SaveSetting call goes through; GetSettings loads
    ''' it from the file, and SaveSettings replaces it with a new instance before writing.
    ''' </summary>
    Private Registry As New clsSettings
    Private myAppName As String = System.Environment.UserName

    ''' <summary>
    ''' Stored under Database/LastLocation and read back with an empty default, so a first run
    ''' leaves it empty.
    ''' </summary>
    Public PipelinePath As String = ""
    Public TemplatePath As String = ""

    Private Const myUserFieldCount As Integer = 8
    ''' <summary>
    ''' Shared with the Name, Company, Telephone and Territory properties below, so edits made in a
    ''' property grid land in the same object SaveSettings writes.
    ''' </summary>
    Public UserInfo As New User
    Private Const myFieldCount As Integer = 82
    Private Const m_DataFieldsCount As Integer = 20
    Private Const m_SpecialFieldsCount As Integer = 62

    ' Filter determines how many terms are shown by default.  Keep it to simple terms that everyone can handle
    Public FieldFilter_Text As String = ""

    ' Alerts
    Public Alerts_Enabled As Boolean = True
    ' Record handling

    Public Auto_Save_Changes As Boolean = True
    ' Event Logging
    Public Enum JournalTimeFormat As Integer
        None
        ShortFormat
        LongFormat
    End Enum

    ''' <summary>
    ''' These initial values apply only until the constructor's GetSettings call, which always
    ''' assigns both formats again from the file or its own defaults.
    ''' </summary>
    Public Journal_DateStampFormat As JournalTimeFormat = JournalTimeFormat.ShortFormat
    Public Journal_TimeStampFormat As JournalTimeFormat = JournalTimeFormat.ShortFormat
    Public Journal_DateTimeStampName As Boolean = True
    Public Journal_LogEnabled As Boolean = True

    ' Licensing

    Public License As New Licenser
    ''' <summary>
    ''' Second license record, persisted under Status keys 6 to 10 in the same layout that License
    ''' uses for keys 1 to 5.
    ''' </summary>
    Public License_SalesOfficeAdmin As New Licenser
    ' Wheelhouse
    Public WheelhouseName As String = ""
    ''' <summary>
    ''' Held in clear text in memory; it is protected only when SaveSettings writes it.
    ''' </summary>
    Public WheelhousePassword As String = ""
    Public WheelHouseEmail As String = ""
    ' Fiscal Year
    Public FY_Start_Month As Integer = 1
    Public FY_Start_Day As Integer = 1
    ''' <summary>
    ''' Not saved itself; GetSettings rebuilds it from the saved month and day through
    ''' FY_Year.SetFYStart.
    ''' </summary>
    Public FY_Start_Of_Year As Date
    Public FY_Year As New clsFY_Year
    ''' <summary>
    ''' GetSettings replaces this with "None" when the file has no Filter/Date key, so "Booking" is
    ''' seen only on an instance that has not read the file.
    ''' </summary>
    Public Filter_Which_Date As String = "Booking"
    Public Filter_Begin As Integer = -365
    Public Filter_End As Integer = 365
    ''' <summary>
    ''' No initializer here, but GetSettings gives both 90 when the keys are missing.
    ''' </summary>
    Public Calendar_DaysBefore As Integer
    Public Calendar_DaysAfter As Integer
    Public Calendar_Uses_Desktop As Boolean

    ''' <summary>
    ''' The attributed properties from here on are the grid-visible views of public fields or
    ''' UserInfo slots; the public fields themselves are not properties, so a property grid does not
    ''' list them.
    ''' </summary>
    <System.ComponentModel.Description("Your name is CRITICAL - it is used as the 'owner' of deals and contacts."),
     System.ComponentModel.Category("Your Information")>
    Public Property Name As String
        Get
            Return UserInfo.Name
        End Get
        Set(value As String)
            UserInfo.Name = value
        End Set
    End Property

    <System.ComponentModel.Description("Enter your company name."),
     System.ComponentModel.Category("Your Information")>
    Public Property Company As String
        Get
            Return UserInfo.Company
        End Get
        Set(value As String)
            UserInfo.Company = value
        End Set
    End Property

    <System.ComponentModel.Category("Your Information"),
     System.ComponentModel.Description("Enter your telephone number, including the area code. This information is used during outbound calling.")>
    Public Property Telephone As String
        Get
            Return UserInfo.Telephone
        End Get
        Set(value As String)
            UserInfo.Telephone = value
        End Set
    End Property

    <System.ComponentModel.Category("Your Information"),
     System.ComponentModel.Description("Identify your sales marketplace.")>
    Public Property Territory As String
        Get
            Return UserInfo.Territory
        End Get
        Set(value As String)
            UserInfo.Territory = value
        End Set
    End Property

    <System.ComponentModel.Category("Journal"),
     System.ComponentModel.Description("Automatically log changes to journals")>
    Public Property LogChanges As Boolean
        Get
            Return Journal_LogEnabled
        End Get
        Set(value As Boolean)
            Journal_LogEnabled = value
        End Set
    End Property

    <System.ComponentModel.Description("Include the user's name in automatic timestamps in Journals.  A time stamp is «[date] [time] [name]»"),
     System.ComponentModel.Category("Journal")>
    Public Property Timestamp_Includes_Name As Boolean
        Get
            Return Journal_DateTimeStampName
        End Get
        Set(value As Boolean)
            Journal_DateTimeStampName = value
        End Set
    End Property

    <System.ComponentModel.Category("Journal"),
     System.ComponentModel.Description("Select your prefered date timestamp format for Journal entries from the list.  A time stamp is «[date] [time] [name]»")>
    Public Property Timestamp_Date_Style As JournalTimeFormat
        Get
            Return Journal_DateStampFormat
        End Get
        Set(value As JournalTimeFormat)
            Journal_DateStampFormat = value
        End Set
    End Property

    <System.ComponentModel.Category("Journal"),
     System.ComponentModel.Description("Select your prefered format fot time entries that can be timestamped in your Journal entries. A time stamp is «[date] [time] [name]»")>
    Public Property Timestamp_Time_Style As JournalTimeFormat
        Get
            Return Journal_TimeStampFormat
        End Get
        Set(value As JournalTimeFormat)
            Journal_TimeStampFormat = value
        End Set
    End Property

    ''' <summary>
    ''' The setter splits the date into FY_Start_Month and FY_Start_Day because those two are what
    ''' SaveSettings writes; setting 1 April gives Month 4 and Day 1, and the year part is not kept.
    ''' </summary>
    <System.ComponentModel.Category("Calendar"),
     System.ComponentModel.Description("The start of your fiscal year.")>
    Public Property StartOfYear As Date
        Get
            Return FY_Start_Of_Year
        End Get
        Set(value As Date)
            FY_Start_Of_Year = value
            FY_Start_Month = value.Month
            FY_Start_Day = value.Day
        End Set
    End Property


    ''' <summary>
    ''' Writes every setting as a section, key and value, then saves the file in one final call;
    ''' passwords are protected and license values encrypted first.
    ''' </summary>
    Public Sub SaveSettings()
        ' Starts from a new settings object rather than the one GetSettings loaded, so the values
        ' written are those held in this instance's fields.
        Registry = New clsSettings
        ' Settings for the Database save and last location 
        Registry.SaveSetting("Database", "LastLocation", PipelinePath)

        ' Settings for the templates
        Registry.SaveSetting("Template", "LastLocation", TemplatePath)

        Registry.SaveSetting("User", "UserName", UserInfo.Name)
        Registry.SaveSetting("User", "Company", UserInfo.Company)
        Registry.SaveSetting("User", "Identification", UserInfo.Territory)
        Registry.SaveSetting("User", "Email", UserInfo.Email)
        Registry.SaveSetting("User", "Telephone", UserInfo.Telephone)
        ' Settings for the SMTP server
        Registry.SaveSetting("User", "Logon", UserInfo.SMTP_Server_AccountName)
        ' An empty password is written as it is; any other is stored as base64 of the current-user
        ' protected bytes.
        Registry.SaveSetting("User", "Password", ProtectPassword(UserInfo.SMTP_Server_Password))
        Registry.SaveSetting("User", "SMTPServer", UserInfo.SMTP_Mail_Server)
        Registry.SaveSetting("User", "SMTPAuthentication", UserInfo.SMTP_ServerRequiresAuthentication)
        Registry.SaveSetting("User", "SMTPSSLEncryption", UserInfo.SMTP_EncryptedSSL)
        Registry.SaveSetting("User", "SMTP_Port", UserInfo.SMTP_Port)
        ' Settings for the Licensing module

        Registry.SaveSetting("Status", "1", License.Encrypt(License.InstallationDate.ToString))
        Registry.SaveSetting("Status", "2", License.Encrypt(License.State.ToString))
        Registry.SaveSetting("Status", "3", License.Encrypt(License.Key))
        Registry.SaveSetting("Status", "4", License.Encrypt(License.Unique_ID))
        Registry.SaveSetting("Status", "5", License.Encrypt(License.Trial_Uses_Count.ToString))
        Registry.SaveSetting("Status", "6", License_SalesOfficeAdmin.Encrypt(License_SalesOfficeAdmin.InstallationDate.ToString))
        Registry.SaveSetting("Status", "7", License_SalesOfficeAdmin.Encrypt(License_SalesOfficeAdmin.State.ToString))
        Registry.SaveSetting("Status", "8", License_SalesOfficeAdmin.Encrypt(License_SalesOfficeAdmin.Key))
        Registry.SaveSetting("Status", "9", License_SalesOfficeAdmin.Encrypt(License_SalesOfficeAdmin.Unique_ID))
        Registry.SaveSetting("Status", "10", License_SalesOfficeAdmin.Encrypt(License_SalesOfficeAdmin.Trial_Uses_Count.ToString))

        ' Wheelhouse
        Registry.SaveSetting("Wheelhouse", "Name", WheelhouseName)
        Registry.SaveSetting("Wheelhouse", "Password", ProtectPassword(WheelhousePassword))
        Registry.SaveSetting("Wheelhouse", "Email", WheelHouseEmail)

        ' Journal
        Registry.SaveSetting("Journal", "DateFormat", Journal_DateStampFormat.ToString)
        Registry.SaveSetting("Journal", "TimeFormat", Journal_TimeStampFormat.ToString)
        Registry.SaveSetting("Journal", "UseName", Journal_DateTimeStampName)
        Registry.SaveSetting("Journal", "StateChange", Journal_LogEnabled)

        ' FY Start
        Registry.SaveSetting("FY", "Month", FY_Start_Month)
        Registry.SaveSetting("FY", "DayOfMonth", FY_Start_Day)

        ' Alerts
        Registry.SaveSetting("Alerts", "Show", Alerts_Enabled)
        ' Manage Records auto-save
        Registry.SaveSetting("Configuration", "AutoSave", Auto_Save_Changes)

        'Filtering Date range for display of deals on cards
        Registry.SaveSetting("Filter", "Date", Filter_Which_Date)
        Registry.SaveSetting("Filter", "Begin", Filter_Begin)
        Registry.SaveSetting("Filter", "End", Filter_End)

        'Calendar settings
        Registry.SaveSetting("Calendar", "DaysBefore", Calendar_DaysBefore)
        Registry.SaveSetting("Calendar", "DaysAfter", Calendar_DaysAfter)
        Registry.SaveSetting("Calendar", "Uses_Desktop", Calendar_Uses_Desktop)
        Registry.SaveSetting("Word", "Inches", Word_DisplayIsInches)

        ' Runs after every SaveSetting call, so the file write comes after all values have been
        ' handed to the settings object.
        Registry.SaveSettingsToFile("")
    End Sub

    ''' <summary>
    ''' Called by the constructor, so every new instance reads the file; each GetSetting supplies a
    ''' fallback used when the key is missing.
    ''' </summary>
    Public Sub GetSettings()

        Dim mylastDateOfUse As String
        Dim myLicenseStatus As String
        Dim myLicenseKey As String
        Dim myLicenseUniqueID As String
        Dim myTrialUsage As String
        Dim myTempJournal_DateStampFormat As String
        ' Must run before any GetSetting below, since every read comes from what this call loads.
        Registry.Load_SettingsFromFile("")
        PipelinePath = Registry.GetSetting("Database", "LastLocation", "")
        TemplatePath = Registry.GetSetting("Template", "LastLocation", "")

        ' A fresh User supplies the fallbacks, so a missing UserName key yields the login name
        ' that User's constructor sets.
        Dim myDefaultUSer As New User
        ' Uses User's default indexed property; slots 1 to 5 are the same fields as Name, Company,
        ' Territory, Email and Telephone.
        Me.UserInfo(1) = Registry.GetSetting("User", "UserName", myDefaultUSer.Name)
        Me.UserInfo(2) = Registry.GetSetting("User", "Company", myDefaultUSer.Company)
        Me.UserInfo(3) = Registry.GetSetting("User", "Identification", myDefaultUSer.Territory)
        Me.UserInfo(4) = Registry.GetSetting("User", "Email", myDefaultUSer.Email)
        Me.UserInfo(5) = Registry.GetSetting("User", "Telephone", myDefaultUSer.Telephone)
        Me.UserInfo.SMTP_Server_AccountName = Registry.GetSetting("User", "Logon", "")
        ' A stored password that cannot be unprotected for this user is kept as the stored text.
        Me.UserInfo.SMTP_Server_Password = UnprotectPassword(Registry.GetSetting("User", "Password", ""))
        Me.UserInfo.SMTP_Mail_Server = Registry.GetSetting("User", "SMTPServer", "")
        Me.UserInfo.SMTP_ServerRequiresAuthentication = Registry.GetSetting("User", "SMTPAuthentication", True)
        Me.UserInfo.SMTP_EncryptedSSL = Registry.GetSetting("User", "SMTPSSLEncryption", False)
        ' A missing key gives 25, replacing whatever port User's constructor set.
        Me.UserInfo.SMTP_Port = Registry.GetSetting("User", "SMTP_Port", 25)
        myDefaultUSer = Nothing

        ' Missing keys 1, 2 and 5 default to encrypted values (current time, Evaluation, "0"),
        ' while keys 3 and 4 default to empty strings; all are passed to Licenser as found.
        mylastDateOfUse = Registry.GetSetting("Status", "1", Me.License.Encrypt(Now.ToString))
        myLicenseStatus = Registry.GetSetting("Status", "2", Me.License.Encrypt(Licenser.LicenseStatus.Evaluation.ToString))
        myLicenseKey = Registry.GetSetting("Status", "3", "")
        myLicenseUniqueID = Registry.GetSetting("Status", "4", "")
        myTrialUsage = Registry.GetSetting("Status", "5", Me.License.Encrypt("0"))
        ' Info is set before the trial use count, and keys 6 to 10 below repeat the same pattern
        ' for License_SalesOfficeAdmin.
        License.Set_License_Encrypted_Info(mylastDateOfUse, myLicenseStatus, myLicenseKey, myLicenseUniqueID)
        License.Set_License_Encrypted_Uses(myTrialUsage)
        'Company Password to disable Trial Wheelhouse
        mylastDateOfUse = Registry.GetSetting("Status", "6", Me.License.Encrypt(Now.ToString))
        myLicenseStatus = Registry.GetSetting("Status", "7", Me.License.Encrypt(Licenser.LicenseStatus.Evaluation.ToString))
        myLicenseKey = Registry.GetSetting("Status", "8", "")
        myLicenseUniqueID = Registry.GetSetting("Status", "9", "")
        myTrialUsage = Registry.GetSetting("Status", "10", Me.License.Encrypt("0"))
        Me.License_SalesOfficeAdmin.Set_License_Encrypted_Info(mylastDateOfUse, myLicenseStatus, myLicenseKey, myLicenseUniqueID)
        Me.License_SalesOfficeAdmin.Set_License_Encrypted_Uses(myTrialUsage)

        ' Wheelhouse section

        Me.WheelhouseName = Registry.GetSetting("Wheelhouse", "Name", "")
        Me.WheelhousePassword = UnprotectPassword(Registry.GetSetting("Wheelhouse", "Password", ""))
        Me.WheelHouseEmail = Registry.GetSetting("Wheelhouse", "Email", "")
        ' Only "None" and "LongFormat" are recognised; anything else, including the default
        ' "Short" or the saved "ShortFormat", leaves ShortFormat set on the line below.
        myTempJournal_DateStampFormat = Registry.GetSetting("Journal", "DateFormat", "Short")
        Journal_DateStampFormat = JournalTimeFormat.ShortFormat
        If myTempJournal_DateStampFormat = "None" Then Journal_DateStampFormat = JournalTimeFormat.None
        If myTempJournal_DateStampFormat = "LongFormat" Then Journal_DateStampFormat = JournalTimeFormat.LongFormat

        ' The date-format temporary is reused for the time format and parsed by the same rules.
        myTempJournal_DateStampFormat = Registry.GetSetting("Journal", "TimeFormat", "Short")
        Journal_TimeStampFormat = JournalTimeFormat.ShortFormat
        If myTempJournal_DateStampFormat = "None" Then Journal_TimeStampFormat = JournalTimeFormat.None
        If myTempJournal_DateStampFormat = "LongFormat" Then Journal_TimeStampFormat = JournalTimeFormat.LongFormat
        Journal_DateTimeStampName = Registry.GetSetting("Journal", "UseName", True)
        Journal_LogEnabled = Registry.GetSetting("Journal", "StateChange", True)

        ' Month and day are read before SetFYStart so the rebuilt start date reflects the saved
        ' values.
        FY_Start_Month = Registry.GetSetting("FY", "Month", 1)
        FY_Start_Day = Registry.GetSetting("FY", "DayOfMonth", 1)
        FY_Start_Of_Year = FY_Year.SetFYStart(FY_Start_Month, FY_Start_Day)
        ' Alerts section

        Alerts_Enabled = Registry.GetSetting("Alerts", "Show", True)

        ' Record Handling

        Auto_Save_Changes = Registry.GetSetting("Configuration", "AutoSave", True)

        'Filtering for deals card
        Filter_Which_Date = Registry.GetSetting("Filter", "Date", "None")
        Filter_Begin = Registry.GetSetting("Filter", "Begin", -365)
        Filter_End = Registry.GetSetting("Filter", "End", 365)

        ' calendar
        Calendar_DaysBefore = Registry.GetSetting("Calendar", "DaysBefore", 90)
        Calendar_DaysAfter = Registry.GetSetting("Calendar", "DaysAfter", 90)
        Calendar_Uses_Desktop = Registry.GetSetting("Calendar", "Uses_Desktop", True)
        Word_DisplayIsInches = Registry.GetSetting("Word", "Inches", True)
    End Sub

    '''<summary>
    ''' Given a registry string of Order^Visible^Width  return the part requested.
    '''</summary>
    Private Function StringToIndex(theRegistryString As String, thedefaultOrder As Integer) As Integer
        ' Splits on "^"; for "3^True^120" part 0 is 3. Text that is not a number, including an
        ' empty string, makes CInt throw and the default is returned.
        Dim FieldSplit() As String
        FieldSplit = Split(theRegistryString, "^")
        StringToIndex = thedefaultOrder
        Try
            StringToIndex = CInt(FieldSplit(0)) ' Order
        Catch ex As Exception
            StringToIndex = thedefaultOrder
        End Try
    End Function
    '''<summary>
    ''' Given a ColumnHeader string of Field^Visibility^Width  return the part requested.
    ''' Use this version when getting settings from datadictionary, as it handles storing column width differently
    ''' It puts all 3 pieces of info into the field name.
    '''</summary>
    Private Function DisplayStringToWidth(theDisplayString As String, thedefaultWidth As Integer) As Integer
        ' Reads part 2; "Name^True" has only two parts, so the index throws and the default width
        ' is returned.
        Dim FieldSplit() As String
        FieldSplit = Split(theDisplayString, "^")
        DisplayStringToWidth = thedefaultWidth
        Try
            DisplayStringToWidth = CInt(FieldSplit(2)) ' Width
        Catch ex As Exception
            DisplayStringToWidth = thedefaultWidth
        End Try
    End Function
    '''<summary>
    ''' Given a ColumnHeader string of Field^Visibility^Width  return the part requested.
    '''</summary>
    Private Function StringToVisible(theRegistryString As String, thedefaultVisibility As Boolean) As Boolean
        ' Boolean.Parse accepts only "True" or "False" in any letter case, so "1" or a missing
        ' part falls back to the default.
        Dim FieldSplit() As String
        FieldSplit = Split(theRegistryString, "^")
        StringToVisible = thedefaultVisibility
        Try
            StringToVisible = Boolean.Parse(FieldSplit(1)) ' Visible
        Catch ex As Exception
            StringToVisible = thedefaultVisibility
        End Try
    End Function


    '''<summary>
    ''' The SMTP and @Cloud passwords are stored under the user's own data protection, as base64.
    ''' An empty password stays empty.
    '''</summary>
    Private Shared Function ProtectPassword(ByVal Password As String) As String
        ' CurrentUser scope means only the same Windows account can unprotect the result.
        If String.IsNullOrEmpty(Password) Then Return Password
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(Encoding.UTF8.GetBytes(Password), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function
    '''<summary>
    ''' A stored value that does not unprotect (a password saved in clear by an older version) is
    ''' used as it is.
    '''</summary>
    Private Shared Function UnprotectPassword(ByVal Stored As String) As String
        ' If the text is not base64 or was not protected for this account, the exception is caught
        ' and the text is returned unchanged, so a value from another account comes back as its
        ' base64 string.
        Try
            Return Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Stored), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return Stored
        End Try
    End Function

    ''' <summary>
    ''' Field initializers run before this call, and GetSettings then overwrites most of them.
    ''' </summary>
    Public Sub New()
        GetSettings()
    End Sub

End Class

''' <summary>
''' Object for sorting properties.
''' </summary>
Public Class PropertyClassSorter
    Inherits BaseSorter

    ''' <summary>
    ''' Names listed here come first in this order; names the object does not have, such as
    ''' Department, are passed over.
    ''' </summary>
    Public Sub New()
        SortOrder = New String() {"Name", "Company", "Department", "Email", "Telephone", "EditingChangesOwnership"}
    End Sub
End Class
''' <summary>
''' Type converter that reorders the properties a property grid receives; subclasses only fill
''' SortOrder.
''' </summary>
Public MustInherit Class BaseSorter
    Inherits System.ComponentModel.ExpandableObjectConverter

    ''' <summary>
    ''' Left Nothing unless a subclass sets it in its constructor.
    ''' </summary>
    Protected SortOrder As String()

    Public Overrides Function GetPropertiesSupported(context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Gets the object's properties filtered by the requested attributes, then applies SortOrder.
    ''' </summary>
    Public Overrides Function GetProperties(context As System.ComponentModel.ITypeDescriptorContext, value As Object, attributes() As Attribute) As System.ComponentModel.PropertyDescriptorCollection
        Dim propertiesCollection As System.ComponentModel.PropertyDescriptorCollection
        propertiesCollection = System.ComponentModel.TypeDescriptor.GetProperties(value, attributes)
        ' PropertyDescriptorCollection.Sort places the named properties first in SortOrder
        ' sequence and sorts the rest by the default alphabetical order.
        Return propertiesCollection.Sort(SortOrder)
    End Function
End Class


''' <summary>
''' Plain holder of column sorting, selection, window, clipboard and text colour flags with no logic
''' of its own.
''' </summary>
Public Class Status
    Public Enum ColumnSorting
        Ascending = 0
        Descending = 1
        None = 2
    End Enum


    Public CloneMe As Boolean = False

    Private myOppSelected As Integer = 0
    Private myWindowOpen As Boolean = False
    Private myClipboard As Boolean = False
    Private mySorting As ColumnSorting = ColumnSorting.Ascending
    ' to save sorted status
    Public SortColumn As Integer = 0
    ''' <summary>
    ''' Nothing gives the structure default Color.Empty until a colour is assigned.
    ''' </summary>
    Private myTextColor As Color = Nothing

    ' support for a file location attribute 13 oct 2015
    Public fileLocation As String = ""
    Public Property TextColor As Color
        Get
            Return myTextColor
        End Get
        Set(value As Color)
            myTextColor = value
        End Set
    End Property


    Public Property ColumnSort As ColumnSorting
        Get
            Return mySorting
        End Get
        Set(value As ColumnSorting)
            mySorting = value
        End Set
    End Property
    Public Property ClipboardOpportunity As Boolean
        Get
            Return myClipboard
        End Get
        Set(value As Boolean)
            myClipboard = value
        End Set
    End Property
    Public Property WindowOpen As Boolean
        Get
            Return myWindowOpen
        End Get
        Set(value As Boolean)
            myWindowOpen = value
        End Set
    End Property
    Public Property OppSelected As Integer
        Get
            Return myOppSelected
        End Get
        Set(value As Integer)
            myOppSelected = value
        End Set
    End Property

End Class
''' <summary>
''' Keeps the user's text details in a numbered array so callers can reach them by index or by named
''' property.
''' </summary>
Public Class User
    Private Const myFieldCount As Integer = 11
    ''' <summary>
    ''' Declared with upper bound 11, so slots 0 to 11 exist; the named properties use 1 to 8, and 9
    ''' to 11 are reachable only through Value.
    ''' </summary>
    Private myFields(myFieldCount) As String
    '' 28 sep 15 SMTP properties
    Public Default Property Value(index As Integer) As String
        Get
            ' The getter does not clamp, so an index outside 0 to 11 throws.
            Return myFields(index)
        End Get
        Set(value As String)
            ' The setter clamps instead of failing: index 0 writes slot 1 (Name), and 15 writes
            ' slot 11.
            If index < 1 Then index = 1
            If index > myFieldCount Then index = myFieldCount
            myFields(index) = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return myFields(1)
        End Get
        Set(value As String)
            myFields(1) = value
        End Set
    End Property
    Public Property Company() As String
        Get
            Return myFields(2)
        End Get
        Set(value As String)
            myFields(2) = value
        End Set
    End Property
    Public Property Territory() As String
        Get
            Return (myFields(3))
        End Get
        Set(value As String)
            myFields(3) = value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return myFields(4)
        End Get
        Set(value As String)
            myFields(4) = value
        End Set
    End Property
    Public Property Telephone() As String
        Get
            Return myFields(5)
        End Get
        Set(value As String)
            myFields(5) = value
        End Set
    End Property
    Public Property SMTP_Server_Password() As String
        Get
            Return myFields(6)
        End Get
        Set(value As String)
            myFields(6) = value
        End Set
    End Property
    Public Property SMTP_Mail_Server() As String
        Get
            Return myFields(7)
        End Get
        Set(value As String)
            myFields(7) = value
        End Set
    End Property

    Public Property SMTP_Server_AccountName() As String
        Get
            Return myFields(8)
        End Get
        Set(value As String)
            myFields(8) = value
        End Set
    End Property

    ''' <summary>
    ''' Sets only slots 1 to 5 and leaves the SMTP fields as they were.
    ''' </summary>
    Public Sub SalesOwner(name As String, company As String, SalesOrganization As String, email As String, telephone As String)
        myFields(1) = name
        myFields(2) = company
        myFields(3) = SalesOrganization
        myFields(4) = email
        myFields(5) = telephone
    End Sub
    Public SMTP_ServerRequiresAuthentication As Boolean
    Public SMTP_EncryptedSSL As Boolean
    Public SMTP_Port As Integer
    Private mSMTPClientSettings As New cls_SMTPClientSetting
    ''' <summary>
    ''' Name starts as the login name and every other text slot as empty, so none of slots 1 to 8 is
    ''' Nothing after construction.
    ''' </summary>
    Public Sub New()
        myFields(1) = System.Environment.UserName
        myFields(2) = ""
        myFields(3) = ""
        myFields(4) = ""
        myFields(5) = ""
        ' 28 sep 15
        myFields(6) = ""
        myFields(7) = ""
        myFields(8) = ""
        ' The authentication, SSL and port defaults come from the SMTP client settings object
        ' after its Set_Default call.
        mSMTPClientSettings.Set_Default("")
        Me.SMTP_ServerRequiresAuthentication = mSMTPClientSettings.Authentication
        Me.SMTP_EncryptedSSL = mSMTPClientSettings.SSL
        Me.SMTP_Port = mSMTPClientSettings.PORT_SMTP_AUTH
    End Sub
End Class

End Namespace
