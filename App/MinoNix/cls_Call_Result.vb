' Holds one configured call outcome: which contact values it sets (rating, progress, status, one
' template field), whether it adds journal and log entries, whether the contact is saved, deleted
' or left alone, and whether calling advances to the next contact. RowLoad fills the object from a
' Results row, and RowOfResult writes it into a new row of the campaign's Results table. Unused
' rating and progress are stored as -1 and an unused status as "None", so a row written by
' RowOfResult loads back with the same flags. Summary describes the outcome beforehand and
' SummarizeWhatWasDone describes it afterwards.
Imports MinoNix.common
Namespace MinoNix
Public Class cls_Call_Result
#Region "Declarations"
    ''' <summary>
    ''' Each new instance gets a fresh GUID; RowLoad replaces it with the stored ID.
    ''' </summary>
    Public ID As String = Guid.NewGuid.ToString
    Public NameOfResult As String = ""
    Public Description As String = ""
    Public Rating As Integer = 0
    Public RatingIsUsed As Boolean = False
    Public Progress As Integer = 0
    Public ProgressIsUsed As Boolean = False
    Public StatusIsUsed As Boolean = False
    ''' <summary>
    ''' Saved in the Action column by enum name, not number, and RowLoad matches on that name.
    ''' </summary>
    Public UpdateDeleteNothing As SaveAction = SaveAction.Update
    Public CreateLogEntry As Boolean = True
    Public AdvanceAfterCall As Boolean = True
    ''' <summary>
    ''' Zero means no field, because RowLoad sets FieldIsUsed from Field being nonzero rather than
    ''' storing the flag.
    ''' </summary>
    Public Field As Integer = 0
    Public FieldIsUsed As Boolean = False
    Public FieldValue As String = ""
#End Region
#Region "Enumerations"
    Enum SaveAction
        Update = 0
        Delete
        DoNothing
    End Enum
#End Region
#Region "Structures"
    Public Function Summary() As String
        ' Each item goes on its own line. DoNothing has no Case, so it adds no save or delete
        ' line.
        Dim sb As New System.Text.StringBuilder(g.CRLF(0, NameOfResult))
        If RatingIsUsed Then
            sb.AppendLine("Rating will be set to " & Rating.ToString)
        End If
        If ProgressIsUsed Then
            sb.AppendLine("Progress will be set to " & Progress.ToString & "%")
        End If
        If String.IsNullOrEmpty(Description) = False Then
            ' Left keeps at most 20 characters, and "..." is added even when the description is
            ' shorter than that.
            sb.AppendLine("A journal entry will be created: " & Left(Description, 20) & "...")
        End If
        If CreateLogEntry Then
            sb.AppendLine("A log entry will be created.")
        End If
        If FieldIsUsed Then
            sb.AppendLine(g.Contact_Template.Label(Field) & " will be set to " & FieldValue)
        End If
        Select Case UpdateDeleteNothing
            Case SaveAction.Delete
                sb.AppendLine("The contact will be deleted.")
            Case SaveAction.Update
                sb.AppendLine("The contact will be saved.")
        End Select
        If AdvanceAfterCall Then
            sb.AppendLine("Advance to the next contact.")
        End If
        Return sb.ToString
    End Function
    Public Function SummarizeWhatWasDone() As String
        ' Builds one running sentence with Append; only the saved case ends with a line break.
        Dim sb As New System.Text.StringBuilder(NameOfResult & ".")
        If RatingIsUsed Then
            sb.Append(" Rating was set to " & Rating.ToString & ".")
        End If
        If ProgressIsUsed Then
            sb.Append(" Progress was set to " & Progress.ToString & "%.")
        End If
        If String.IsNullOrEmpty(Description) = False Then
            sb.Append(" A journal entry was created: " & Microsoft.VisualBasic.Left(Description, 20) & "...")
        End If
        If CreateLogEntry Then
            sb.Append(" A log entry was created. ")
        End If
        If FieldIsUsed Then
            sb.Append(" " & g.Contact_Template.Label(Field) & " was set to " & FieldValue)
        End If
        Select Case UpdateDeleteNothing
            Case SaveAction.Delete
                sb.Append(" The contact was deleted.")
            Case SaveAction.Update
                sb.AppendLine(" The contact was saved.")
        End Select
        Return sb.ToString
    End Function

#End Region

#Region "Subs"
    ''' <summary>
    ''' Marks rating and progress as used with value 0, and clears the field, so applying this
    ''' result zeroes them without logging or advancing.
    ''' </summary>
    Public Sub ImAResetResult()
        NameOfResult = "Reset"
        Description = "" 'Needs to be empty string, not nothing, or will bomb
        Rating = 0
        RatingIsUsed = True
        Progress = 0
        ProgressIsUsed = True
        StatusIsUsed = True
        UpdateDeleteNothing = SaveAction.Update
        CreateLogEntry = False
        AdvanceAfterCall = False
        Field = 0
        FieldIsUsed = False
        FieldValue = ""
    End Sub
#End Region
#Region "Functions"
    Public Overrides Function ToString() As String
        Return NameOfResult
    End Function
    Public Sub RowLoad(TheRow As dataset_Campaign.ResultsRow)
        With TheRow
            ID = .ID
            If .IsActionNull = False Then
                Select Case .Action
                    ' Action text that matches no enum name leaves UpdateDeleteNothing unchanged,
                    ' which is Update on a new instance.
                    Case SaveAction.DoNothing.ToString
                        UpdateDeleteNothing = SaveAction.DoNothing
                    Case SaveAction.Delete.ToString
                        UpdateDeleteNothing = SaveAction.Delete
                    Case SaveAction.Update.ToString
                        UpdateDeleteNothing = SaveAction.Update
                End Select
            End If
            ' Field is read only when FieldValue is present, so a row with a null FieldValue keeps
            ' the current Field and FieldIsUsed.
            If .IsFieldValueNull = False Then
                Field = .Field
                If Field = 0 Then
                    FieldIsUsed = False
                Else
                    FieldIsUsed = True
                End If
            End If
            If .IsFieldValueNull = False Then FieldValue = .FieldValue
            If .IsAdvanceNull = False Then AdvanceAfterCall = .Advance
            If .IsDescriptionNull = False Then Description = .Description
            If .IsLogNull = False Then CreateLogEntry = .Log
            If .IsNameNull = False Then NameOfResult = .Name
            ' RowOfResult leaves Status null when the status is used.
            StatusIsUsed = (.IsStatusNull OrElse .Status <> StatusNotUsedString)
            If .IsProgressNull = False Then
                ' Negative stored values mean unused. For example, -1 written by _SetValue gives
                ' ProgressIsUsed False and Progress 0, while 40 gives True and 40.
                If .Progress >= 0 Then
                    ProgressIsUsed = True
                    Progress = .Progress
                Else
                    ProgressIsUsed = False
                    Progress = 0
                End If
            End If
            If .IsRatingNull = False Then
                If .Rating >= 0 Then
                    RatingIsUsed = True
                    Rating = .Rating
                Else
                    RatingIsUsed = False
                    Rating = 0
                End If
            End If
        End With
    End Sub
    Private Const StatusNotUsedString = "None"
    Public Function RowOfResult(TheCampaign As cls_Campaign) As dataset_Campaign.ResultsRow
        ' NewResultsRow only creates a row with the table's schema; nothing here adds it to the
        ' Results table.
        Dim ThisRow As dataset_Campaign.ResultsRow = TheCampaign.Dataset.Results.NewResultsRow

        With ThisRow
            .ID = ID
            .Name = NameOfResult
            .Description = Description
            .Rating = _SetValue(RatingIsUsed, Rating)
            .Progress = _SetValue(ProgressIsUsed, Progress)
            .Field = Field
            .FieldValue = FieldValue
            ' When status is used, Status stays null, which RowLoad reads as used.
            If StatusIsUsed = False Then .Status = StatusNotUsedString
            .Log = CreateLogEntry
            .Advance = AdvanceAfterCall
            .Action = UpdateDeleteNothing.ToString
        End With

        Return ThisRow
    End Function
    ''' <summary>
    ''' Folds the used flag into the stored number. (False, 40) gives -1 and (True, 40) gives 40, so
    ''' the value of an unused rating or progress is not kept.
    ''' </summary>
    Private Function _SetValue(IsUsed As Boolean, Value As Integer) As Integer
        Dim v As Integer = Value
        If IsUsed = False Then
            v = -1
        End If
        Return v
    End Function
#End Region
End Class
End Namespace
