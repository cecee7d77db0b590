Imports System.ComponentModel

Namespace Library
Partial Class control_JournalPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_InsertNote As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelItem_Count As DevComponents.DotNetBar.LabelItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_JournalPanel))
        Me.TextBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.LabelItem_Count = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_InsertNote = New DevComponents.DotNetBar.ButtonItem
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox
        '
        Me.TextBox.AcceptsReturn = True
        Me.TextBox.AcceptsTab = True
        Me.TextBox.AllowDrop = True
        '
        '
        '
        Me.TextBox.Border.Class = "TextBoxBorder"
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(0, 0)
        Me.TextBox.Multiline = True
        Me.TextBox.Name = "TextBox"
        Me.TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox.Size = New System.Drawing.Size(552, 351)
        Me.TextBox.TabIndex = 0
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_Count, Me.rbtn_InsertNote})
        Me.Bar1.Location = New System.Drawing.Point(0, 351)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(552, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 1
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'LabelItem_Count
        '
        Me.LabelItem_Count.Name = "LabelItem_Count"
        Me.LabelItem_Count.PaddingLeft = 10
        Me.LabelItem_Count.Stretch = True
        Me.LabelItem_Count.Text = "None"
        '
        'rbtn_InsertNote
        '
        Me.rbtn_InsertNote.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_InsertNote.Image = CType(resources.GetObject("rbtn_InsertNote.Image"), System.Drawing.Image)
        Me.rbtn_InsertNote.ImagePaddingHorizontal = 8
        Me.rbtn_InsertNote.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_InsertNote.Name = "rbtn_InsertNote"
        Me.rbtn_InsertNote.Text = "Timestamp"
        '
        'control_JournalPanel
        '
        Me.Controls.Add(Me.TextBox)
        Me.Controls.Add(Me.Bar1)
        Me.Name = "control_JournalPanel"
        Me.Size = New System.Drawing.Size(552, 376)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
