Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Task_Display
    Inherits System.Windows.Forms.UserControl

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_New = New System.Windows.Forms.Button()
        Me.btn_Done = New System.Windows.Forms.Button()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.btn_Continue = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttons = New System.Windows.Forms.Panel()
        Me.ListView_Items = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'btn_New
        '
        Me.btn_New.Location = New System.Drawing.Point(4, 4)
        Me.btn_New.Size = New System.Drawing.Size(75, 24)
        Me.btn_New.Text = "New..."
        Me.btn_New.Name = "btn_New"
        '
        'btn_Done
        '
        Me.btn_Done.Location = New System.Drawing.Point(83, 4)
        Me.btn_Done.Size = New System.Drawing.Size(75, 24)
        Me.btn_Done.Text = "Done"
        Me.btn_Done.Name = "btn_Done"
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(162, 4)
        Me.btn_Delete.Size = New System.Drawing.Size(75, 24)
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.Name = "btn_Delete"
        '
        'btn_Continue
        '
        Me.btn_Continue.Location = New System.Drawing.Point(440, 4)
        Me.btn_Continue.Size = New System.Drawing.Size(75, 24)
        Me.btn_Continue.Text = "Continue"
        Me.btn_Continue.Name = "btn_Continue"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(519, 4)
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.Name = "btn_Cancel"
        '
        'Panel_Buttons
        '
        Me.Panel_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Buttons.Size = New System.Drawing.Size(600, 32)
        Me.Panel_Buttons.Name = "Panel_Buttons"
        '
        'ListView_Items
        '
        Me.ListView_Items.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Items.View = System.Windows.Forms.View.Details
        Me.ListView_Items.FullRowSelect = True
        Me.ListView_Items.HideSelection = False
        Me.ListView_Items.Columns.Add("Subject", 200)
        Me.ListView_Items.Columns.Add("Type", 90)
        Me.ListView_Items.Columns.Add("Start", 110)
        Me.ListView_Items.Columns.Add("Due", 110)
        Me.ListView_Items.Columns.Add("For", 160)
        Me.ListView_Items.Name = "ListView_Items"
        '
        'control_Task_Display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 260)
        Me.Controls.Add(Me.ListView_Items)
        Me.Controls.Add(Me.Panel_Buttons)
        Me.Panel_Buttons.Controls.Add(Me.btn_Cancel)
        Me.Panel_Buttons.Controls.Add(Me.btn_Continue)
        Me.Panel_Buttons.Controls.Add(Me.btn_Delete)
        Me.Panel_Buttons.Controls.Add(Me.btn_Done)
        Me.Panel_Buttons.Controls.Add(Me.btn_New)
        Me.Name = "control_Task_Display"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_New As System.Windows.Forms.Button
    Friend WithEvents btn_Done As System.Windows.Forms.Button
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents btn_Continue As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttons As System.Windows.Forms.Panel
    Friend WithEvents ListView_Items As System.Windows.Forms.ListView
End Class
End Namespace
