' Adds log rows to a typed table and exports either selected rows or all rows to a CSV file.
' LogAddRow turns a cls_LogRecord into a row of the LogTable field and commits it. It can also
' raise WriteDatasetNow so that listeners can react. Both export overloads check their inputs
' first and return False with ErrorMessage set if a check fails. They then recreate the file,
' write the header from ToCSV_Header, and write one line per row through LogRow2CSV. The exports
' read the table passed to them, not the LogTable field.
#Region " Imports "

Imports System
Imports System.Collections
Imports Library
Imports System.Drawing

#End Region

Namespace Library

''' <summary>
''' Log record export functions
''' </summary>
Public Class cls_LogManager

#Region " Attributes "

  ''' <summary>
  ''' Holds the reason for the latest False return; it is set only on failure, so a later success
  ''' leaves an old message in place.
  ''' </summary>
  Public ErrorMessage As String
  ''' <summary>
  ''' Must be assigned before LogAddRow runs, since that method dereferences it.
  ''' </summary>
  Public LogTable As dataset_Campaign.LogDataTable
  ''' <summary>
  ''' Raised only by LogAddRow, and only when UpdateFileNow is True.
  ''' </summary>
  Public Event WriteDatasetNow()

#End Region

#Region " Methods "

  Public Function LogAddRow(ByVal TheLogRecord As cls_LogRecord, Optional ByVal UpdateFileNow As Boolean = True) As Boolean
    LogTable.AddLogRow(TheLogRecord.LogDataRow(LogTable))
    ' AcceptChanges marks the new row Unchanged, so it no longer appears as Added.
    Call LogTable.AcceptChanges()
    ' ------------ notify layers ---------
    If UpdateFileNow Then
      RaiseEvent WriteDatasetNow()
    End If
    ' Returns True on every path; errors surface as exceptions, not through ErrorMessage.
    Return True
  End Function

#Region "Export functions"

  Public Function LogRecordExportList(ByVal LogPathName As String, ByVal IDList As ArrayList, ByVal LogTable As dataset_Campaign.LogDataTable) As Boolean

    If LogTable Is Nothing Then
      '// was not able to define a valid log database
      ErrorMessage = "System error"
      Return False
    End If
    If LogPathName Is Nothing Then
      ErrorMessage = "No log file name was provided"
      Return False
    End If
    If LogPathName.Length = 0 Then
      ErrorMessage = "No log file name was provided"
      Return False
    End If
    If IDList Is Nothing Then
      ErrorMessage = "Nothing selected"
      Return False
    End If
    If IDList.Count = 0 Then
      ErrorMessage = "Nothing selected"
      Return False
    End If

    ' ----------- open CSV file for writing --------
    Dim LogExportFileHandle As Integer
    ' FreeFile gives the next unused file number for FileOpen, PrintLine and FileClose.
    LogExportFileHandle = FreeFile()
    Try
      ' If the delete or the open fails, the catch turns it into a False return with the exception
      ' text.
      If IO.File.Exists(LogPathName) Then
        '// CSV file exists: delete it
        IO.File.Delete(LogPathName)
      End If
      FileOpen(LogExportFileHandle, LogPathName, OpenMode.Output, OpenAccess.Write)
    Catch ex As Exception
      ErrorMessage = ex.Message
      Return False
    End Try

    ' ---------------------- write header --------------------
    Dim theLogRecord As New Library.cls_LogRecord
    PrintLine(LogExportFileHandle, theLogRecord.ToCSV_Header)

    '  ------------ write out each LogRecord csv --------
    Dim ID As String
    Dim theLogRow As dataset_Campaign.LogRow
    ' Lines follow list order, and duplicates repeat: IDs {"a","b","a"} give three data lines
    ' after the header.
    For Each ID In IDList
      theLogRow = LogTable.FindByID(ID)
      PrintLine(LogExportFileHandle, LogRow2CSV(theLogRow))
    Next

    FileClose(LogExportFileHandle)
    Return True

  End Function

  ''' <summary>
  ''' Overload for exporting everything in the Log database
  ''' </summary>
  Public Function LogRecordExportList(ByVal LogPathName As String, ByVal LogTable As dataset_Campaign.LogDataTable) As Boolean

    If LogTable Is Nothing Then
      '// was not able to define a valid log database
      ErrorMessage = "System error"
      Return False
    End If
    If LogPathName Is Nothing Then
      ErrorMessage = "No log file name was provided"
      Return False
    End If
    If LogPathName.Length = 0 Then
      ErrorMessage = "No log file name was provided"
      Return False
    End If

    ' ----------- open CSV file for writing --------
    Dim LogExportFileHandle As Integer
    LogExportFileHandle = FreeFile()
    Try
      If IO.File.Exists(LogPathName) Then
        '// CSV file exists: delete it
        IO.File.Delete(LogPathName)
      End If
      FileOpen(LogExportFileHandle, LogPathName, OpenMode.Output, OpenAccess.Write)
    Catch ex As Exception
      ErrorMessage = ex.Message
      Return False
    End Try

    ' ---------------------- write header --------------------
    Dim theLogRecord As New Library.cls_LogRecord
    PrintLine(LogExportFileHandle, theLogRecord.ToCSV_Header)

    '  ------------ write out each LogRecord csv --------
    Dim theLogRow As dataset_Campaign.LogRow
    ' Rows are written in the table's own order.
    For Each theLogRow In LogTable.Rows
      PrintLine(LogExportFileHandle, LogRow2CSV(theLogRow))
    Next

    FileClose(LogExportFileHandle)
    Return True
  End Function

  ''' <summary>
  ''' The fresh record starts from the _Reset defaults, so null columns export as those defaults;
  ''' for example, a null Type is written as "System".
  ''' </summary>
  Private Function LogRow2CSV(ByVal TheRow As dataset_Campaign.LogRow) As String
    Dim TheLogRecord As New cls_LogRecord
    TheLogRecord.LoadRow(TheRow)
    Return TheLogRecord.ToCSV()

  End Function
#End Region

#End Region

#Region " Constructor/destructor "

  Public Sub New()
    Me.ErrorMessage = ""
  End Sub

#End Region

End Class

End Namespace
