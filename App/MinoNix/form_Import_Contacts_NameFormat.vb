' Asks whether imported contact names put the first name or the surname first, exposes that choice
' as First_Surname, and reports Continue or Cancel through DialogResult.
Namespace MinoNix
Public Class form_Import_Contacts_NameFormat
  Property First_Surname() As Boolean
    Get
      Return Me.rdo_First_Surname.Checked
    End Get
    Set(ByVal value As Boolean)
      Me.rdo_First_Surname.Checked = value
      ' Unchecking one radio button does not check the other, so a False value explicitly selects
      ' surname-first.
      Me.rdo_Surname_First.Checked = Not Me.rdo_First_Surname.Checked
    End Set
  End Property

  Private Sub rbtn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Continue.Click
    ' The caller of ShowDialog reads this DialogResult after Close to know whether to continue.
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub rbtn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

End Class
End Namespace
