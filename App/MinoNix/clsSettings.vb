' Keeps application settings as rows of a dataSetRegistry, each keyed by "Category^Key" and
' holding a string value. The typed GetSetting and SaveSetting overloads convert values to and
' from that string. The whole set is saved and loaded as XML, either to a fixed file in the user's
' Templates special folder or to per-user, per-domain isolated storage. Each load replaces ds with
' a fresh dataset before reading, so changes not yet saved are lost even when the load fails.
' Failures come back as a False result with the text in ErrorMessage, not as exceptions.
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Xml

Namespace MinoNix
Public Class clsSettings
    Public ds As New dataSetRegistry
    Public DefaultFileName As String = "MinoNix.Config"
    Private isLoaded As Boolean = False
    ''' <summary>
    ''' "Window","Width" becomes "Window^Width"; the pairs "a^b","c" and "a","b^c" both become
    ''' "a^b^c" and so share one row.
    ''' </summary>
    Private Function _Combined_Key(ByVal Category As String, ByVal Key As String) As String
        Return Category & "^" & Key
    End Function
    ''' <summary>
    ''' Holds the message of the last caught failure; it is never cleared on success.
    ''' </summary>
    Public ErrorMessage As String = ""
    Public Sub New()
        ds = New dataSetRegistry
    End Sub
    Public Function File_Exists(ByVal FileName As String) As Boolean
        Return IO.File.Exists(FileName)
    End Function

    ''' <summary>
    ''' With DTD processing prohibited and no resolver, a document carrying a DTD makes ReadXml
    ''' throw, and the load then returns False.
    ''' </summary>
    Private Shared Function _SafeXmlSettings() As XmlReaderSettings
        Dim xs As New XmlReaderSettings
        xs.DtdProcessing = DtdProcessing.Prohibit
        xs.XmlResolver = Nothing
        Return xs
    End Function

    ''' <summary>
    ''' The path is always built from the Templates special folder and DefaultFileName. A missing
    ''' file returns False and leaves an empty dataset.
    ''' </summary>
    Public Function Load_SettingsFromFile(Optional ByVal FileName As String = "") As Boolean
        Dim FullFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Templates) & "/" & Me.DefaultFileName
        Return _Load_SettingsFromFile(FullFileName)
    End Function

    ''' <summary>
    ''' Removes the same fixed path used for loading and saving; any error is ignored.
    ''' </summary>
    Public Sub DeleteSettingsFile()
        Try
            Dim FullFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Templates) & "/" & Me.DefaultFileName

            If IO.File.Exists(FullFileName) Then
                IO.File.Delete(FullFileName)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Retval starts True, so when no stored file exists this returns True with an empty dataset,
    ''' unlike the file loader, which returns False.
    ''' </summary>
    Private Function _Load_SettingsFromIsolatedStorage(Optional ByVal FileName As String = "") As Boolean
        If FileName = "" Then FileName = Me.DefaultFileName
        Dim Retval As Boolean = True
        Dim currAssembly As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain()

        ds = New dataSetRegistry
        Try
            ' GetFileNames takes the name as a search pattern; a non-empty result means the file
            ' is present.
            If currAssembly.GetFileNames(FileName).GetLength(0) <> 0 Then
                Dim settingsStream As IsolatedStorageFileStream = New IsolatedStorageFileStream(FileName, FileMode.Open, currAssembly)
                Dim settingsReader As StreamReader
                Try
                    settingsReader = New StreamReader(settingsStream)
                    ds.ReadXml(XmlReader.Create(settingsReader, _SafeXmlSettings()))
                    Retval = True
                    settingsReader.Close()
                Catch ex As Exception
                    Retval = False
                    ErrorMessage = ex.Message
                Finally
                    ' Runs whether or not the read succeeded, so the isolated-storage stream is
                    ' always released.
                    settingsStream.Close()
                    settingsReader = Nothing
                End Try

            End If
        Catch ex As Exception
            Retval = False
            ErrorMessage = ex.Message
        End Try

        Return Retval
    End Function

    ''' <summary>
    ''' Returns True only when the file exists and its XML was read without error.
    ''' </summary>
    Private Function _Load_SettingsFromFile(ByVal FileName As String) As Boolean
        Dim Retval As Boolean = False

        ds = New dataSetRegistry
        Try
            If IO.File.Exists(FileName) Then
                Try
                    Using xmlIn As XmlReader = XmlReader.Create(FileName, _SafeXmlSettings())
                        ds.ReadXml(xmlIn)
                    End Using
                    Retval = True
                Catch ex As Exception
                    Retval = False
                    ErrorMessage = ex.Message
                End Try

            End If
        Catch ex As Exception
            Retval = False
            ErrorMessage = ex.Message
        End Try
        Return Retval
    End Function

    Public Function SaveSettingsToFile(Optional ByVal FileName As String = "") As Boolean
        Dim FullFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Templates) & "/" & Me.DefaultFileName
        Return _SaveSettingsToFile(FullFileName)
    End Function
    ''' <summary>
    ''' The old file must be deleted first, because CreateNew fails when the file already exists. If
    ''' the deletion fails, the method returns False before anything is written.
    ''' </summary>
    Public Function _SaveSettingsToIsolatedStorage(Optional ByVal FileName As String = "") As Boolean
        ' Modified from https://support.microsoft.com/en-us/kb/307030

        If FileName = "" Then FileName = Me.DefaultFileName
        Dim Retval As Boolean = False

        Dim currAssembly As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain()

        ' Delete the old settings file.
        Try
            Dim fileNames() As String = currAssembly.GetFileNames(FileName)

            If fileNames.GetLength(0) <> 0 Then
                currAssembly.DeleteFile(FileName)
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
            Return False
        End Try


        ' Store the user's settings in the settings file.
        Try
            Dim settingsStream As IsolatedStorageFileStream = New IsolatedStorageFileStream(FileName, FileMode.CreateNew, currAssembly)
            ' Disposing the writer also closes settingsStream.
            Using settingsWriter As StreamWriter = New StreamWriter(settingsStream)
                ds.WriteXml(settingsWriter)
            End Using
            Try
                ' Errors from marking the file hidden are ignored and do not affect the result.
                IO.File.SetAttributes(FileName, IO.FileAttributes.Hidden)
            Catch
            End Try
            Retval = True
        Catch ex As Exception
            ErrorMessage = ex.Message
            Retval = False
        End Try

        Return Retval
    End Function

    ''' <summary>
    ''' The old file is deleted before writing, so a copy that was marked Hidden can be replaced. If
    ''' that deletion fails, the method returns False without setting ErrorMessage.
    ''' </summary>
    Public Function _SaveSettingsToFile(ByVal FileName As String) As Boolean
        Dim Retval As Boolean = False
        If IO.File.Exists(FileName) Then
            Try
                IO.File.Delete(FileName)
            Catch ex As Exception
                Return False
            End Try

        End If

        Try
            ' The Templates folder need not exist yet (a fresh user profile on Mono has none).
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FileName))
            ds.WriteXml(FileName)
            IO.File.SetAttributes(FileName, IO.FileAttributes.Hidden)
            Retval = True
        Catch ex As Exception
            ErrorMessage = ex.Message
            Retval = False
        End Try

        Return Retval
    End Function


    ''' <summary>
    ''' A missing key and a stored empty value both return DefaultValue.
    ''' </summary>
    Public Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim Retval As String = DefaultValue
        Dim temp As String = _GetSetting_String(Category, Key)
        If Not temp = "" Then Retval = temp
        Return Retval
    End Function

    Public Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Boolean) As Boolean
        Dim Retval As Boolean = DefaultValue
        Dim temp As String = _GetSetting_String(Category, Key)
        If Not temp = "" Then
            Try
                ' Boolean.Parse accepts "True" and "False" in any letter case, which is the form
                ' SaveSetting stores; any other text returns DefaultValue.
                Retval = Boolean.Parse(temp)
            Catch ex As Exception
                Retval = DefaultValue
            End Try
        End If
        Return Retval
    End Function

    Public Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Integer) As Integer
        Dim Retval As Integer = DefaultValue
        Dim temp As String = _GetSetting_String(Category, Key)
        If Not temp = "" Then
            Try
                ' CInt rounds fractional text to even: "2.5" gives 2 and "3.5" gives 4.
                ' Non-numeric or overflowing text returns DefaultValue.
                Retval = CInt(temp)
            Catch ex As Exception
                Retval = DefaultValue
            End Try
        End If
        Return Retval
    End Function

    Public Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Decimal) As Decimal
        Dim Retval As Decimal = DefaultValue
        Dim temp As String = _GetSetting_String(Category, Key)
        If Not temp = "" Then
            Try
                ' CDec parses with the current culture, matching Decimal.ToString in SaveSetting
                ' when the culture is unchanged.
                Retval = CDec(temp)
            Catch ex As Exception
                Retval = DefaultValue
            End Try
        End If
        Return Retval
    End Function
    Public Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Double) As Double
        Dim Retval As Double = DefaultValue
        Dim temp As String = _GetSetting_String(Category, Key)
        If Not temp = "" Then
            Try
                ' CDbl likewise parses with the current culture.
                Retval = CDbl(temp)
            Catch ex As Exception
                Retval = DefaultValue
            End Try
        End If
        Return Retval
    End Function

    ''' <summary>
    ''' Scans rows in order and returns the first whose key matches, skipping rows with a null key.
    ''' A null value, no match or a null dataset all give "".
    ''' </summary>
    Private Function _GetSetting_String(ByVal Category As String, ByVal Key As String) As String
        Dim Retval As String = ""
        If IsNothing(ds) = False Then
            Dim FindKey As String = _Combined_Key(Category, Key)
            For Each Setting As dataSetRegistry.SettingsRow In ds.Settings.Rows
                If Not Setting.IsKeyNull Then
                    If Setting.Key = FindKey Then
                        If Not Setting.IsValueNull Then
                            Return Setting.Value
                        Else
                            Return ""
                        End If
                    End If
                End If
            Next
        End If

        Return Retval
    End Function


    ''' <summary>
    ''' Only the first matching row is changed. A False result tells the caller to append a new row.
    ''' </summary>
    Private Function _UpdateExisting(ByVal Category As String, ByVal Key As String, ByVal Value As String) As Boolean
        Dim FindKey As String = _Combined_Key(Category, Key)
        For Each Setting As dataSetRegistry.SettingsRow In ds.Settings.Rows
            If Not Setting.IsKeyNull AndAlso Setting.Key = FindKey Then
                Setting.Value = Value
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Each call updates the row with the same key, or appends a new row. Any failure is swallowed without setting ErrorMessage.
    ''' </summary>
    Public Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As String)
        Try
            If _UpdateExisting(Category, Key, Value) Then Return
            Dim t As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow
            t.Key = _Combined_Key(Category, Key)
            t.Value = Value
            ds.Settings.AddSettingsRow(t)
        Catch

        End Try

    End Sub
    Public Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Boolean)
        Try
            ' Stores Value.ToString, which yields "True" or "False", the form the Boolean
            ' GetSetting parses back.
            If _UpdateExisting(Category, Key, Value.ToString) Then Return
            Dim t As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow
            t.Key = _Combined_Key(Category, Key)
            t.Value = Value.ToString
            ds.Settings.AddSettingsRow(t)
        Catch

        End Try

    End Sub
    Public Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Integer)
        Try
            ' The numeric overloads store Value.ToString in the current culture and otherwise
            ' follow the String overload.
            If _UpdateExisting(Category, Key, Value.ToString) Then Return
            Dim t As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow
            t.Key = _Combined_Key(Category, Key)
            t.Value = Value.ToString
            ds.Settings.AddSettingsRow(t)
        Catch

        End Try

    End Sub
    Public Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Decimal)
        Try
            If _UpdateExisting(Category, Key, Value.ToString) Then Return
            Dim t As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow
            t.Key = _Combined_Key(Category, Key)
            t.Value = Value.ToString
            ds.Settings.AddSettingsRow(t)
        Catch

        End Try

    End Sub
    Public Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Double)
        Try
            If _UpdateExisting(Category, Key, Value.ToString) Then Return
            Dim t As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow
            t.Key = _Combined_Key(Category, Key)
            t.Value = Value.ToString
            ds.Settings.AddSettingsRow(t)
        Catch

        End Try

    End Sub

End Class
End Namespace
