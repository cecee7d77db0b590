Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Import_Contacts_NameFormat
  Inherits DevComponents.DotNetBar.Office2007Form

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
    Me.LabelX1 = New DevComponents.DotNetBar.LabelX
    Me.rdo_First_Surname = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.rdo_Surname_First = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonX
    Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonX
    Me.LabelX2 = New DevComponents.DotNetBar.LabelX
    Me.SuspendLayout()
    '
    'LabelX1
    '
    '
    '
    '
    Me.LabelX1.BackgroundStyle.Class = ""
    Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX1.Location = New System.Drawing.Point(5, 1)
    Me.LabelX1.Name = "LabelX1"
    Me.LabelX1.Size = New System.Drawing.Size(366, 30)
    Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.LabelX1.TabIndex = 0
    Me.LabelX1.Text = " Are the imported names <b>First Surname</b> or <b>Surname, First</b>?"
    Me.LabelX1.WordWrap = True
    '
    'rdo_First_Surname
    '
    '
    '
    '
    Me.rdo_First_Surname.BackgroundStyle.Class = ""
    Me.rdo_First_Surname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.rdo_First_Surname.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.rdo_First_Surname.Location = New System.Drawing.Point(30, 29)
    Me.rdo_First_Surname.Name = "rdo_First_Surname"
    Me.rdo_First_Surname.Size = New System.Drawing.Size(281, 27)
    Me.rdo_First_Surname.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rdo_First_Surname.TabIndex = 1
    Me.rdo_First_Surname.Text = "First Surname - e.g. Bob Jones"
    '
    'rdo_Surname_First
    '
    '
    '
    '
    Me.rdo_Surname_First.BackgroundStyle.Class = ""
    Me.rdo_Surname_First.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.rdo_Surname_First.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.rdo_Surname_First.Checked = True
    Me.rdo_Surname_First.CheckState = System.Windows.Forms.CheckState.Checked
    Me.rdo_Surname_First.CheckValue = "Y"
    Me.rdo_Surname_First.Location = New System.Drawing.Point(30, 60)
    Me.rdo_Surname_First.Name = "rdo_Surname_First"
    Me.rdo_Surname_First.Size = New System.Drawing.Size(281, 27)
    Me.rdo_Surname_First.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rdo_Surname_First.TabIndex = 2
    Me.rdo_Surname_First.Text = "Surname, First - e.g. Jones, Bob"
    '
    'rbtn_Cancel
    '
    Me.rbtn_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Cancel.Location = New System.Drawing.Point(139, 129)
    Me.rbtn_Cancel.Name = "rbtn_Cancel"
    Me.rbtn_Cancel.Size = New System.Drawing.Size(87, 27)
    Me.rbtn_Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Cancel.TabIndex = 3
    Me.rbtn_Cancel.Text = "Cancel"
    '
    'rbtn_Continue
    '
    Me.rbtn_Continue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Continue.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Continue.Location = New System.Drawing.Point(255, 129)
    Me.rbtn_Continue.Name = "rbtn_Continue"
    Me.rbtn_Continue.Size = New System.Drawing.Size(87, 27)
    Me.rbtn_Continue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Continue.TabIndex = 4
    Me.rbtn_Continue.Text = "Continue"
    '
    'LabelX2
    '
    '
    '
    '
    Me.LabelX2.BackgroundStyle.Class = ""
    Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelX2.Location = New System.Drawing.Point(30, 89)
    Me.LabelX2.Name = "LabelX2"
    Me.LabelX2.Size = New System.Drawing.Size(302, 27)
    Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.LabelX2.TabIndex = 5
    Me.LabelX2.Text = "Mr., Mrs, Dr., III, Jr., etc. are handled automatically"
    '
    'form_Import_Contacts_NameFormat
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(369, 162)
    Me.Controls.Add(Me.LabelX2)
    Me.Controls.Add(Me.rbtn_Continue)
    Me.Controls.Add(Me.rbtn_Cancel)
    Me.Controls.Add(Me.rdo_Surname_First)
    Me.Controls.Add(Me.rdo_First_Surname)
    Me.Controls.Add(Me.LabelX1)
    Me.DoubleBuffered = True
    Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "form_Import_Contacts_NameFormat"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.Text = "Name Format"
    Me.ResumeLayout(False)

  End Sub
  Private WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
  Private WithEvents rdo_First_Surname As DevComponents.DotNetBar.Controls.CheckBoxX
  Private WithEvents rdo_Surname_First As DevComponents.DotNetBar.Controls.CheckBoxX
  Private WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonX
  Private WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonX
  Private WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
End Class
End Namespace
