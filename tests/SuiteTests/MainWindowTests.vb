Imports System.IO
Imports MinoNix
Imports Xunit

''' <summary>The desktop program's main window, its activity log and its dashboard.</summary>
Public Class MainWindowTests

    Private Shared Function TempFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "MainWindowTests_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    <Fact>
    Public Sub LogEntryAddedAppearsInTheCsvExportAndDeletedEntryLeavesTheLogFile()
        Dim Folder As String = TempFolder()
        Dim LogFile As String = Path.Combine(Folder, "Activity.csv")
        Dim Log As New control_Log
        Assert.True(Log.Open(LogFile))
        Dim Entry As New cls_LogRecord("Edit Contact", "C1", "Contact", "Smith, John", Now, "", "Phone: 555")
        Log.Add(Entry, True)
        Log.Add("Program Error", "Could not open", "details")

        Dim Export As String = Path.Combine(Folder, "export.csv")
        Assert.True(Log.Export(Export))
        Dim Text As String = File.ReadAllText(Export)
        Assert.Contains("Edit Contact," & Entry.ID.ToString & ",C1,""Smith, John""", Text)
        Assert.Contains("Program Error", Text)

        Log.Delete(New ArrayList From {Entry.ID.ToString})
        Dim Reopened As New control_Log
        Assert.True(Reopened.Open(LogFile))
        Assert.True(Reopened.Export(Export))
        Text = File.ReadAllText(Export)
        Assert.DoesNotContain("Edit Contact", Text)
        Assert.Contains("Could not open", Text)
    End Sub

End Class
