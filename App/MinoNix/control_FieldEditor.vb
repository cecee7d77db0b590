Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Public Class control_FieldEditor

    Private m_TemplateFieldIndex As Integer
    Private m_DelimitedList As String
    Private m_Weight As Integer
    Private m_IsDeal As Boolean

    Public Event Changed(NewFieldProperty As cls_FieldProperty)
    Public Event Cancel()

    Property IsDeal As Boolean
        Get
            Return m_IsDeal
        End Get
        Set(value As Boolean)
            m_IsDeal = value
        End Set
    End Property

    ''' <summary>
    ''' This is the inverse of IsDeal and shares the same field.
    ''' </summary>
    Property IsContact
        Get
            Return Not (m_IsDeal)
        End Get
        Set(value)
            m_IsDeal = Not value
        End Set
    End Property

    Property FieldProperty As cls_FieldProperty
        Get
            ' A new object is built from the current controls on every read. The index and list
            ' come from the stored fields, not from the controls.
            Dim obj As New cls_FieldProperty
            Try
                With obj
                    .Index = m_TemplateFieldIndex
                    .Label = txt_Name.Text
                    .DelimitedList = m_DelimitedList
                    .VisibleAsColumn = CheckBoxX1.Checked
                    .Description = txt_Description.Text
                    .EditName = txt_Name.Enabled
                    .EditType = cbo_Type.Enabled
                    .EditList = txt_List.Enabled
                    .EditDefault = txt_DefaultValue.Enabled
                    .StringType = cbo_Type.SelectedItem
                    .DefaultValue = txt_DefaultValue.Text
                    .VisibleAsColumn = CheckBoxX1.Checked
                    .Weight = Slider1.Value
                    .IsDeal = rdo_Deal.Checked
                End With
            Catch ex As Exception

            End Try
            Return obj
        End Get
        Set(value As cls_FieldProperty)
            ' The index is padded to three digits, so 7 shows as "Label 007".
            If value.Index > 0 Then
                LabelXLabel.Text = "Label " & Format(value.Index, "000")
            Else
                LabelXLabel.Text = "Label"
            End If
            m_TemplateFieldIndex = value.Index
            txt_Name.Text = value.Label
            txt_Name.Enabled = value.EditName


            ' The list is filled before the type is selected, because the selection needs items to
            ' match. Filling it re-enables the combo, so EditType has to be applied after this
            ' call.
            _set_cboTypeList()
            _set_cboType(value.Type)
            cbo_Type.Enabled = value.EditType
            ' Any index of 100 or below, including zero, locks the type regardless of EditType,
            ' and EditType is also cleared on the object that was passed in.
            If value.Index <= 100 Then
                cbo_Type.Enabled = False
                value.EditType = False
            End If
            ' Split on an empty string still gives one element, so an empty list is caught here
            ' rather than shown as "(1 items)". For example, "Red^Green^Blue" shows "(3 items)".
            If value.DelimitedList.Length > 0 Then
                m_DelimitedList = value.DelimitedList
                Dim a = Split(value.DelimitedList, "^")
                txt_List.Text = "(" & a.Count().ToString & " items)"
            Else
                m_DelimitedList = ""
                txt_List.Text = "(No items)"
            End If

            txt_List.Enabled = value.EditList
            txt_DefaultValue.Text = value.DefaultValue
            txt_DefaultValue.Enabled = value.EditDefault
            CheckBoxX1.Checked = value.VisibleAsColumn
            Slider1.Value = value.Weight
            rdo_Deal.Checked = value.IsDeal
            rdo_Contact.Checked = value.IsContact
            txt_Description.Text = value.Description
            Try
                ' Indexes 1 to 199 are dedicated and 200 and above are free. An index of zero or
                ' below leaves the warning box as it was.
                If Me.m_TemplateFieldIndex > 0 Then
                    If Me.m_TemplateFieldIndex < 200 Then
                        WarningBox1.Text = "Field " & Me.m_TemplateFieldIndex.ToString & " is dedicated. Editing may be limited."
                        WarningBox1.Image = My.Resources.edit_limited_24
                    Else
                        WarningBox1.Text = "Field " & Me.m_TemplateFieldIndex.ToString & " may be used for any purpose."
                        WarningBox1.Image = My.Resources.edit_24
                    End If
                    WarningBox1.Show()
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property

    Friend Sub ShowInstallButton()
        rbtn_Change.Image = My.Resources.install_32
        Dim s As New SuperTooltipInfo
        s.HeaderText = "Install"
        s.BodyText = "Install in the current template"
        s.BodyImage = My.Resources.install_32
        SuperTooltip1.SetSuperTooltip(rbtn_Change, s)
    End Sub

    Friend Sub Alert(Message As String, AlertImage As Image)
        WarningBox1.Image = AlertImage
        WarningBox1.Text = Message
        WarningBox1.Show()
    End Sub

    Private Sub _set_cboTypeList()
        cbo_Type.Items.Clear()
        cbo_Type.Text = ""
        cbo_Type.Enabled = False
        Dim s As New cls_FieldProperty
        Dim FieldTypeList As New ArrayList

        FieldTypeList = s.TypeOfFieldAsStrings
        Dim str As String
        For Each str In FieldTypeList
            cbo_Type.Items.Add(str)
        Next

        If cbo_Type.Items.Count > 0 Then cbo_Type.Enabled = True
    End Sub

    Private Sub _set_cboType(FieldType As cls_FieldProperty.TypeOfField)
        cbo_Type.Text = ""
        cbo_Type.SelectedIndex = -1
        If cbo_Type.Items.Count = 0 Then Exit Sub
        For i = 0 To cbo_Type.Items.Count - 1
            ' A type is selected only when an item's text equals the enum name. With no match,
            ' SelectedIndex stays at -1.
            If cbo_Type.Items(i) = FieldType.ToString Then
                cbo_Type.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Private Sub txt_List_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_List.ButtonCustomClick
        Dim frm As New form_ListEditor
        frm.DelimitedList = m_DelimitedList
        ' Cancelling keeps the stored list unchanged.
        If frm.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        m_DelimitedList = frm.DelimitedList
        If m_DelimitedList.Length > 0 Then
            Dim a = Split(m_DelimitedList, "^")
            txt_List.Text = "(" & a.Count().ToString & " items)"
        Else
            txt_List.Text = "(No items)"
        End If
    End Sub

    Private Sub rbtn_Change_Click(sender As Object, e As EventArgs) Handles rbtn_Change.Click

        RaiseEvent Changed(FieldProperty)
    End Sub

    Private Sub Slider1_ValueChanged(sender As Object, e As EventArgs) Handles Slider1.ValueChanged
        Slider1.Text = Slider1.Value
    End Sub

    Private Sub rbtn_Cancel_Click(sender As Object, e As EventArgs)
        RaiseEvent Cancel()
    End Sub

    Private Sub control_FieldEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_Name.Focus()
    End Sub
End Class
End Namespace
