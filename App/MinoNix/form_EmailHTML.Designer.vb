Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_EmailHTML
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListView_Recipients = New System.Windows.Forms.ListView
        Me.ColumnHeader_Name = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader_Email = New System.Windows.Forms.ColumnHeader
        Me.Panel_Header = New System.Windows.Forms.Panel
        Me.lbl_Subject = New System.Windows.Forms.Label
        Me.txt_Subject = New System.Windows.Forms.TextBox
        Me.lbl_Field = New System.Windows.Forms.Label
        Me.cbo_Fields = New System.Windows.Forms.ComboBox
        Me.btn_InsertField = New System.Windows.Forms.Button
        Me.editor = New WPDynamic.WPDLLInt
        Me.Panel_Buttons = New System.Windows.Forms.Panel
        Me.btn_Send = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.Panel_Header.SuspendLayout()
        Me.Panel_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView_Recipients
        '
        Me.ListView_Recipients.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Name, Me.ColumnHeader_Email})
        Me.ListView_Recipients.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListView_Recipients.FullRowSelect = True
        Me.ListView_Recipients.Name = "ListView_Recipients"
        Me.ListView_Recipients.Size = New System.Drawing.Size(640, 110)
        Me.ListView_Recipients.TabIndex = 0
        Me.ListView_Recipients.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_Name
        '
        Me.ColumnHeader_Name.Text = "To"
        Me.ColumnHeader_Name.Width = 240
        '
        'ColumnHeader_Email
        '
        Me.ColumnHeader_Email.Text = "Email"
        Me.ColumnHeader_Email.Width = 360
        '
        'Panel_Header
        '
        Me.Panel_Header.Controls.Add(Me.btn_InsertField)
        Me.Panel_Header.Controls.Add(Me.cbo_Fields)
        Me.Panel_Header.Controls.Add(Me.lbl_Field)
        Me.Panel_Header.Controls.Add(Me.txt_Subject)
        Me.Panel_Header.Controls.Add(Me.lbl_Subject)
        Me.Panel_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Header.Name = "Panel_Header"
        Me.Panel_Header.Size = New System.Drawing.Size(640, 60)
        Me.Panel_Header.TabIndex = 1
        '
        'lbl_Subject
        '
        Me.lbl_Subject.Location = New System.Drawing.Point(6, 8)
        Me.lbl_Subject.Name = "lbl_Subject"
        Me.lbl_Subject.Size = New System.Drawing.Size(60, 20)
        Me.lbl_Subject.Text = "Subject:"
        '
        'txt_Subject
        '
        Me.txt_Subject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Subject.Location = New System.Drawing.Point(70, 6)
        Me.txt_Subject.Name = "txt_Subject"
        Me.txt_Subject.Size = New System.Drawing.Size(562, 20)
        Me.txt_Subject.TabIndex = 0
        '
        'lbl_Field
        '
        Me.lbl_Field.Location = New System.Drawing.Point(6, 34)
        Me.lbl_Field.Name = "lbl_Field"
        Me.lbl_Field.Size = New System.Drawing.Size(60, 20)
        Me.lbl_Field.Text = "Field:"
        '
        'cbo_Fields
        '
        Me.cbo_Fields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Fields.Location = New System.Drawing.Point(70, 32)
        Me.cbo_Fields.Name = "cbo_Fields"
        Me.cbo_Fields.Size = New System.Drawing.Size(240, 21)
        Me.cbo_Fields.TabIndex = 1
        '
        'btn_InsertField
        '
        Me.btn_InsertField.Location = New System.Drawing.Point(316, 31)
        Me.btn_InsertField.Name = "btn_InsertField"
        Me.btn_InsertField.Size = New System.Drawing.Size(90, 23)
        Me.btn_InsertField.TabIndex = 2
        Me.btn_InsertField.Text = "Insert field"
        '
        'editor
        '
        Me.editor.BorderWidth = 0
        Me.editor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.editor.Name = "editor"
        Me.editor.ShowHints = False
        Me.editor.TabIndex = 2
        Me.editor.Text2 = ""
        Me.editor.TextFormat = ""
        '
        'Panel_Buttons
        '
        Me.Panel_Buttons.Controls.Add(Me.btn_Cancel)
        Me.Panel_Buttons.Controls.Add(Me.btn_Send)
        Me.Panel_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Buttons.Name = "Panel_Buttons"
        Me.Panel_Buttons.Size = New System.Drawing.Size(640, 36)
        Me.Panel_Buttons.TabIndex = 3
        '
        'btn_Send
        '
        Me.btn_Send.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Send.Location = New System.Drawing.Point(470, 6)
        Me.btn_Send.Name = "btn_Send"
        Me.btn_Send.Size = New System.Drawing.Size(80, 24)
        Me.btn_Send.TabIndex = 0
        Me.btn_Send.Text = "Send"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(556, 6)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 24)
        Me.btn_Cancel.TabIndex = 1
        Me.btn_Cancel.Text = "Cancel"
        '
        'form_EmailHTML
        '
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.editor)
        Me.Controls.Add(Me.Panel_Buttons)
        Me.Controls.Add(Me.Panel_Header)
        Me.Controls.Add(Me.ListView_Recipients)
        Me.Name = "form_EmailHTML"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Send email..."
        Me.Panel_Header.ResumeLayout(False)
        Me.Panel_Header.PerformLayout()
        Me.Panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView_Recipients As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Email As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel_Header As System.Windows.Forms.Panel
    Friend WithEvents lbl_Subject As System.Windows.Forms.Label
    Friend WithEvents txt_Subject As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Field As System.Windows.Forms.Label
    Friend WithEvents cbo_Fields As System.Windows.Forms.ComboBox
    Friend WithEvents btn_InsertField As System.Windows.Forms.Button
    Friend WithEvents editor As WPDynamic.WPDLLInt
    Friend WithEvents Panel_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_Send As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button

End Class
End Namespace
