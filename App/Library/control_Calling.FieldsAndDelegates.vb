' Event signatures, an email-check result enum and the handlers of a Windows Forms calling control
' live here. Picking an auto-dial radio button saves which number to dial in user settings and
' shows the custom button on that number's text box only. The fax, mobile, home and email boxes
' support dragging text out: the capture-change handler records the selection into two shared
' fields, and MouseDown restores that selection, drags it and then clears both fields. The
' add-results button applies the current call result and may raise RequestAdvance to move on.
Imports Library.Components
Imports Library.Public.CRM
Imports Library.Framework.DatabaseLayer
Imports System.Web.Services.Protocols
Imports System.Windows.Forms
Imports Microsoft.Win32

Namespace Library
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl


#Region "Fields"

    ''' <summary>
    ''' Signatures for the control's events; RequestAdvance is raised below with a count of 1.
    ''' </summary>
    Public Delegate Sub AppointmentCreatedEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub CreateTaskEventHandler(ByVal ItemKeys As System.Collections.ArrayList, ByVal TaskType As String)
    Public Delegate Sub Item_ChangedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_CreatedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_DeletedEventHandler(ByVal ItemKeys As System.Collections.ArrayList)
    Public Delegate Sub LogAddEventHandler(ByVal TheLogRecord As cls_LogRecord)
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Delegate Sub RequestAdvanceEventHandler(ByVal Count As Integer)
    Public Delegate Sub TaskCreatedEventHandler(ByVal TaskID As String)
    Public Delegate Sub TemplateLoadedEventHandler(ByVal TheTemplate As cls_Template)
    Private Delegate Sub _StrikeIronEmailHits_Delegate(ByVal IsValid As String, ByVal Message As String, ByVal Hits As Integer)
    Private Delegate Sub _StrikeIronEmailVerification_Delegate(ByVal IsValid As String, ByVal SmtpResponse As String, ByVal EmailAddress As String)

    ''' <summary>
    ''' Numeric values are fixed at 0, 1 and 2, so callers may store or compare them as integers.
    ''' </summary>
    Public Enum EmailVerifyResult As Integer
        Valid = 0
        NotValid = 1
        Undeterminded = 2
    End Enum

#End Region

#Region "Contact properties"

    Private Sub rdo_AutoDialCheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles rdo_AutoDial_Phone.CheckedChanged, rdo_AutoDial_Mobile.CheckedChanged, rdo_AutoDial_Fax.CheckedChanged, rdo_AutoDial_Home.CheckedChanged
        ' The newly checked item's Tag is persisted; the Select below matches it exactly against
        ' four literals, so any other Tag leaves all four buttons hidden.
        My.Settings.Call_WhichPhone = CType(CType(e.NewChecked, DevComponents.DotNetBar.BaseItem).Tag, String)
        ' Every button is hidden first so that at most one stays visible after the Select.
        TextBox_Phone.ButtonCustom.Visible = False
        TextBox_Mobile.ButtonCustom.Visible = False
        TextBox_Fax.ButtonCustom.Visible = False
        TextBox_HomePhone.ButtonCustom.Visible = False

        Select Case My.Settings.Call_WhichPhone
            Case "Business"
                TextBox_Phone.ButtonCustom.Visible = True
            Case "Mobile"
                TextBox_Mobile.ButtonCustom.Visible = True
            Case "Fax"
                TextBox_Fax.ButtonCustom.Visible = True
            Case "Home"
                TextBox_HomePhone.ButtonCustom.Visible = True
        End Select

        ' The panel title is rebuilt after every auto-dial choice.
        SetContactPanelTitle()

    End Sub

    Private Sub cbo_Salutation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetContactPanelTitle()
    End Sub

    Private Sub TextBox_Company_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Fax.MouseCaptureChanged, TextBox_Mobile.MouseCaptureChanged, TextBox_HomePhone.MouseCaptureChanged, TextBox_Email.MouseCaptureChanged
        Dim Textbox As DevComponents.DotNetBar.Controls.TextBoxX = CType(sender, DevComponents.DotNetBar.Controls.TextBoxX)
        ' The selection is saved here so that MouseDown can restore it.
        m_SelText_Start = Textbox.SelectionStart
        m_selText_Length = Textbox.SelectionLength
        Debug.WriteLine("Selected text is " & Textbox.SelectedText)
    End Sub


    Private Sub TextBox_Company_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_Fax.MouseDown, TextBox_Mobile.MouseDown, TextBox_HomePhone.MouseDown, TextBox_Email.MouseDown

        Dim DoDragDropEffects As DragDropEffects
        Dim Textbox As DevComponents.DotNetBar.Controls.TextBoxX
        Dim DragDropObject As DataObject

        If e.Button = Windows.Forms.MouseButtons.None Then Exit Sub

        Textbox = CType(sender, DevComponents.DotNetBar.Controls.TextBoxX)
        If Textbox.TextLength = 0 Then Exit Sub
        ' With no recorded selection, the stored values are zeroed and no drag starts, so a plain
        ' click only places the caret.
        If m_selText_Length > 0 Then
            Textbox.SelectionStart = CInt(m_SelText_Start)
            Textbox.SelectionLength = CInt(m_selText_Length)
        Else
            m_SelText_Start = 0
            m_selText_Length = 0
            Exit Sub
        End If
        DragDropObject = New DataObject
        ' The whole text is sent if the restored selection came out empty.
        If Textbox.SelectionLength = 0 Then
            DragDropObject.SetData(DataFormats.Text, Textbox.Text)
        Else
            DragDropObject.SetData(DataFormats.Text, Textbox.SelectedText)
        End If
        DoDragDropEffects = DragDropEffects.Copy Or DragDropEffects.Move

        ' DoDragDrop blocks until the drop ends and returns the effect the target accepted.
        DoDragDropEffects = Textbox.DoDragDrop(DragDropObject, DoDragDropEffects)

        ' On a Move the dragged text is removed from the source; for example, with "555-1234" and
        ' "1234" selected, the box keeps "555-".
        If DoDragDropEffects = DragDropEffects.Move Then
            If Textbox.SelectionLength = 0 Then
                Textbox.Text = ""
            Else
                Textbox.SelectedText = ""
            End If
        End If
        ' Both fields are cleared so the next drag needs a freshly recorded selection.
        m_SelText_Start = 0
        m_selText_Length = 0

    End Sub

#End Region

#Region " Navigator"

    Private Sub rbtn_Add_Results_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Add_Results.Click

        Me.Cursor = Cursors.WaitCursor
        Dim TheCallResult As cls_Call_Result

        If HasCurrentCallResult() = True Then
            TheCallResult = New cls_Call_Result
            ' The new instance is discarded at once and replaced by the returned current result.
            TheCallResult = GetCurrentCallResult()

            ' Results are applied before any advance, so the navigator only moves after this
            ' call's result is handled.
            Execute_Results(TheCallResult)
            If TheCallResult.AdvanceAfterCall Then
                ' No advance is requested when the result's save action is Delete, even if
                ' AdvanceAfterCall is set.
                If Not TheCallResult.UpdateDeleteNothing = cls_Call_Result.SaveAction.Delete Then
                    RaiseEvent RequestAdvance(1)
                End If
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
End Namespace
