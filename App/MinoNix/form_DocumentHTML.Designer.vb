Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_DocumentHTML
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
        Me.lbl_Field = New System.Windows.Forms.Label
        Me.cbo_Fields = New System.Windows.Forms.ComboBox
        Me.btn_InsertField = New System.Windows.Forms.Button
        Me.editor = New WPDynamic.WPDLLInt
        Me.Panel_Buttons = New System.Windows.Forms.Panel
        Me.btn_Open = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Document = New System.Windows.Forms.Button
        Me.btn_Merge = New System.Windows.Forms.Button
        Me.btn_Print = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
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
        Me.Panel_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Header.Name = "Panel_Header"
        Me.Panel_Header.Size = New System.Drawing.Size(640, 34)
        Me.Panel_Header.TabIndex = 1
        '
        'lbl_Field
        '
        Me.lbl_Field.Location = New System.Drawing.Point(6, 8)
        Me.lbl_Field.Name = "lbl_Field"
        Me.lbl_Field.Size = New System.Drawing.Size(60, 20)
        Me.lbl_Field.Text = "Field:"
        '
        'cbo_Fields
        '
        Me.cbo_Fields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Fields.Location = New System.Drawing.Point(70, 6)
        Me.cbo_Fields.Name = "cbo_Fields"
        Me.cbo_Fields.Size = New System.Drawing.Size(240, 21)
        Me.cbo_Fields.TabIndex = 1
        '
        'btn_InsertField
        '
        Me.btn_InsertField.Location = New System.Drawing.Point(316, 5)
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
        Me.Panel_Buttons.Controls.Add(Me.btn_Close)
        Me.Panel_Buttons.Controls.Add(Me.btn_Print)
        Me.Panel_Buttons.Controls.Add(Me.btn_Merge)
        Me.Panel_Buttons.Controls.Add(Me.btn_Document)
        Me.Panel_Buttons.Controls.Add(Me.btn_Save)
        Me.Panel_Buttons.Controls.Add(Me.btn_Open)
        Me.Panel_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Buttons.Name = "Panel_Buttons"
        Me.Panel_Buttons.Size = New System.Drawing.Size(640, 36)
        Me.Panel_Buttons.TabIndex = 3
        '
        'btn_Open
        '
        Me.btn_Open.Location = New System.Drawing.Point(6, 6)
        Me.btn_Open.Name = "btn_Open"
        Me.btn_Open.Size = New System.Drawing.Size(80, 24)
        Me.btn_Open.TabIndex = 0
        Me.btn_Open.Text = "Open..."
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(92, 6)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(80, 24)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "Save as..."
        '
        'btn_Document
        '
        Me.btn_Document.Location = New System.Drawing.Point(200, 6)
        Me.btn_Document.Name = "btn_Document"
        Me.btn_Document.Size = New System.Drawing.Size(80, 24)
        Me.btn_Document.TabIndex = 2
        Me.btn_Document.Text = "Document"
        '
        'btn_Merge
        '
        Me.btn_Merge.Location = New System.Drawing.Point(286, 6)
        Me.btn_Merge.Name = "btn_Merge"
        Me.btn_Merge.Size = New System.Drawing.Size(80, 24)
        Me.btn_Merge.TabIndex = 3
        Me.btn_Merge.Text = "Letters"
        '
        'btn_Print
        '
        Me.btn_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Print.Location = New System.Drawing.Point(470, 6)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(80, 24)
        Me.btn_Print.TabIndex = 4
        Me.btn_Print.Text = "Print"
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(556, 6)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(80, 24)
        Me.btn_Close.TabIndex = 5
        Me.btn_Close.Text = "Close"
        '
        'form_DocumentHTML
        '
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.editor)
        Me.Controls.Add(Me.Panel_Buttons)
        Me.Controls.Add(Me.Panel_Header)
        Me.Controls.Add(Me.ListView_Recipients)
        Me.Name = "form_DocumentHTML"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Document"
        Me.Panel_Header.ResumeLayout(False)
        Me.Panel_Header.PerformLayout()
        Me.Panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView_Recipients As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Email As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel_Header As System.Windows.Forms.Panel
    Friend WithEvents lbl_Field As System.Windows.Forms.Label
    Friend WithEvents cbo_Fields As System.Windows.Forms.ComboBox
    Friend WithEvents btn_InsertField As System.Windows.Forms.Button
    Friend WithEvents editor As WPDynamic.WPDLLInt
    Friend WithEvents Panel_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_Open As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Document As System.Windows.Forms.Button
    Friend WithEvents btn_Merge As System.Windows.Forms.Button
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button

End Class
End Namespace
