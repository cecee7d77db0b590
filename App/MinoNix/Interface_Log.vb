' Declares the contract for a record log: add, edit, delete, open and save records, expose error
' text, redraw items, and raise events naming the IDs affected.
Namespace MinoNix
Public Interface Interface_Log
    Sub Add(TheLogEntry As cls_LogRecord)
    Sub Edit(ID As String)
    Sub Delete(IDList As ArrayList)
    Function Open(Optional Filename As String = "") As Boolean
    Function Save() As Boolean
    ReadOnly Property ErrorMessage As String
    Sub Display_Item(TheLogRecord As cls_LogRecord)
    Sub Display_Delete(IDList As ArrayList)
    Sub Display_Change(ID As String)
    Sub Display_Items()
    Event ItemAdded(ID As String)
    Event ItemChanged(ID As String)
    Event ItemDeleted(IDList As ArrayList)
End Interface
End Namespace
