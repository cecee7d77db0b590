Imports System.IO
Imports System.IO.IsolatedStorage

Namespace Library

    Public Class clsSettings

        Public ds As New dataSetRegistry()

        Public DefaultFileName As String = "DesktopSalesOffice_" & System.Environment.UserName & ".Config"
        Private isLoaded As Boolean = False
        Public ErrorMessage As String = ""


        Private Function _Combined_Key(ByVal Category As String, ByVal Key As String) As String


            Return Category & "^" & Key

        End Function

        Public Sub New()

            ds = New dataSetRegistry()
        End Sub

        Public Function File_Exists(ByVal FileName As String) As Boolean

            Return System.IO.File.Exists(FileName)

        End Function
        Public Function Load_SettingsFromFile(Optional ByVal FileName As String = "") As Boolean

            Dim Result As Boolean

            Result = _Load_SettingsFromIsolatedStorage(FileName)

            Return Result

        End Function
        Private Function _Load_SettingsFromIsolatedStorage(Optional ByVal FileName As String = "") As Boolean

            If FileName = "" Then
                FileName = DefaultFileName
            End If


            Dim Result As Boolean = True

            Dim isoStore As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForAssembly
            ds = New dataSetRegistry()

            Try

                If Not isoStore.GetFileNames(FileName).GetLength(0) = 0 Then

                    Dim isoStream As IsolatedStorageFileStream = New IsolatedStorageFileStream(FileName, FileMode.Open, isoStore)

                    Dim reader As StreamReader = Nothing

                    Try

                        reader = New StreamReader(isoStream)
                        ds.ReadXml(reader)
                        Result = True
                        reader.Close()
                    Catch ex As Exception
                        Result = False
                        ErrorMessage = ex.Message
                    Finally
                        isoStream.Close()
                        reader = Nothing
                    End Try

                End If
            Catch ex As Exception
                Result = False
                ErrorMessage = ex.Message
                Return Result

            End Try


            Return Result
        End Function

        Private Function _Load_SettingsFromFile(ByVal FileName As String) As Boolean
            Dim Result As Boolean = False


            ds = New dataSetRegistry()

            Try
                If File.Exists(FileName) Then

                    Try
                        ds.ReadXml(FileName)
                        Result = True
                    Catch ex As Exception
                        Result = False
                        ErrorMessage = ex.Message
                    End Try

                End If
            Catch ex As Exception
                Result = False
                ErrorMessage = ex.Message
                Return Result
            End Try

            Return Result
        End Function
        Public Function SaveSettingsToFile(Optional ByVal FileName As String = "") As Boolean

            Dim Result As Boolean


            Result = _SaveSettingsToIsolatedStorage(FileName)


            Return Result

        End Function
        Public Function _SaveSettingsToIsolatedStorage(Optional ByVal FileName As String = "") As Boolean


            If FileName = "" Then
                FileName = DefaultFileName
            End If

            Dim Result As Boolean = False


            Dim isoStore As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForAssembly

            Try
                If Not isoStore.GetFileNames(FileName).GetLength(0) = 0 Then
                    isoStore.DeleteFile(FileName)
                End If
            Catch ex As Exception
                ErrorMessage = ex.Message
                Return False
            End Try

            Try

                Dim isoStream As IsolatedStorageFileStream = New IsolatedStorageFileStream(FileName, FileMode.CreateNew, isoStore)

                Dim writer As StreamWriter = New StreamWriter(isoStream)

                ds.WriteXml(writer)
                Try
                    System.IO.File.SetAttributes(FileName, IO.FileAttributes.Hidden)
                Catch
                End Try
                Result = True
                writer.Close()

            Catch ex As Exception
                ErrorMessage = ex.Message
                Result = False
            End Try

            Return Result


        End Function

        Public Function _SaveSettingsToFile(ByVal FileName As String) As Boolean


            Dim Result As Boolean = False


            If File.Exists(FileName) Then

                Try
                    File.Delete(FileName)
                Catch ex As Exception

                    Return False
                End Try
            End If

            Try
                ds.WriteXml(FileName)
                System.IO.File.SetAttributes(FileName, IO.FileAttributes.Hidden)
                Result = True
            Catch ex As Exception
                ErrorMessage = ex.Message
                Result = False
            End Try

            Return Result
        End Function

        Public Overloads Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As String) As String
            Dim Result As String = DefaultValue
            Dim SavedResult As String = _GetSetting_String(Category, Key)
            If SavedResult <> "" Then
                Result = SavedResult
            End If
            Return Result
        End Function
        Public Overloads Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Boolean) As Boolean
            Dim Result As Boolean = DefaultValue
            Dim SavedResult As String = _GetSetting_String(Category, Key)
            If SavedResult <> "" Then
                Try
                    Result = Boolean.Parse(SavedResult)
                Catch ex As Exception
                    Result = DefaultValue
                End Try
            End If
            Return Result
        End Function
        Public Overloads Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Integer) As Integer
            Dim Result As Integer = DefaultValue
            Dim SavedResult As String = _GetSetting_String(Category, Key)

            If SavedResult <> "" Then
                Try
                    Result = CType(SavedResult, Integer)

                Catch ex As Exception
                    Result = DefaultValue
                End Try
            End If
            Return Result
        End Function
        Public Overloads Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Decimal) As Decimal
            Dim Result As Decimal = DefaultValue
            Dim SavedResult As String = _GetSetting_String(Category, Key)

            If SavedResult <> "" Then
                Try
                    Result = CType(SavedResult, Decimal)

                Catch ex As Exception
                    Result = DefaultValue
                End Try
            End If
            Return Result
        End Function
        Public Overloads Function GetSetting(ByVal Category As String, ByVal Key As String, ByVal DefaultValue As Double) As Double
            Dim Result As Double = DefaultValue
            Dim SavedResult As String = _GetSetting_String(Category, Key)

            If SavedResult <> "" Then
                Try
                    Result = CType(SavedResult, Double)

                Catch ex As Exception
                    Result = DefaultValue
                End Try
            End If
            Return Result
        End Function

        Private Function _GetSetting_String(ByVal Category As String, ByVal Key As String) As String
            Dim Result As String = ""
            Dim curKey As String
            Dim curRow As dataSetRegistry.SettingsRow
            If Not IsNothing(ds) Then

                curKey = _Combined_Key(Category, Key)
                For Each curRow In ds.Settings.Rows
                    If Not curRow.IsKeyNull() Then
                        If curRow.Key = curKey Then
                            If Not curRow.IsValueNull Then
                                Return curRow.Value
                            End If
                            Return ""
                        End If
                    End If
                Next

            End If

            Return Result

        End Function
        Private Function _UpdateExisting(ByVal Category As String, ByVal Key As String, ByVal Value As String) As Boolean
            Dim curKey As String = _Combined_Key(Category, Key)
            For Each curRow As dataSetRegistry.SettingsRow In ds.Settings.Rows
                If Not curRow.IsKeyNull() AndAlso curRow.Key = curKey Then
                    curRow.Value = Value
                    Return True
                End If
            Next
            Return False
        End Function
        Public Overloads Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As String)

            Try
                If _UpdateExisting(Category, Key, Value) Then Return

                Dim NewRow As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow

                NewRow.Key = _Combined_Key(Category, Key)
                NewRow.Value = Value

                ds.Settings.AddSettingsRow(NewRow)

            Catch
            End Try

        End Sub
        Public Overloads Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Boolean)

            Try
                If _UpdateExisting(Category, Key, Value.ToString) Then Return
                Dim NewRow As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow

                NewRow.Key = _Combined_Key(Category, Key)
                Dim vtext As String = Value.ToString
                NewRow.Value = vtext

                ds.Settings.AddSettingsRow(NewRow)

            Catch
            End Try
        End Sub

        Public Overloads Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Integer)
            Try
                If _UpdateExisting(Category, Key, Value.ToString) Then Return
                Dim NewRow As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow

                NewRow.Key = _Combined_Key(Category, Key)
                NewRow.Value = Value.ToString()

                ds.Settings.AddSettingsRow(NewRow)

            Catch
            End Try
        End Sub

        Public Overloads Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Decimal)
            Try
                If _UpdateExisting(Category, Key, Value.ToString) Then Return
                Dim NewRow As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow

                NewRow.Key = _Combined_Key(Category, Key)
                NewRow.Value = Value.ToString

                ds.Settings.AddSettingsRow(NewRow)

            Catch
            End Try
        End Sub
        Public Overloads Sub SaveSetting(ByVal Category As String, ByVal Key As String, ByVal Value As Double)
            Try
                If _UpdateExisting(Category, Key, Value.ToString) Then Return
                Dim NewRow As dataSetRegistry.SettingsRow = ds.Settings.NewSettingsRow

                NewRow.Key = _Combined_Key(Category, Key)
                NewRow.Value = Value.ToString

                ds.Settings.AddSettingsRow(NewRow)

            Catch
            End Try
        End Sub



    End Class

End Namespace
