Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Import2text
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Import2text))
        Me.SuperGridControl1 = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.chk_IgnoreFirstRow = New DevComponents.DotNetBar.CheckBoxItem()
        Me.cProgress = New DevComponents.DotNetBar.CircularProgressItem()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SuperGridControl1
        '
        Me.SuperGridControl1.DefaultVisualStyles.TitleStyles.Default.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperGridControl1.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.SuperGridControl1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.SuperGridControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperGridControl1.Name = "SuperGridControl1"
        '
        '
        '
        Me.SuperGridControl1.PrimaryGrid.AllowSelection = False
        Me.SuperGridControl1.PrimaryGrid.Caption.RowHeight = 50
        Me.SuperGridControl1.PrimaryGrid.Caption.Text = ""
        Me.SuperGridControl1.PrimaryGrid.ColumnHeader.RowHeaderText = ""
        Me.SuperGridControl1.PrimaryGrid.ColumnHeaderClickBehavior = DevComponents.DotNetBar.SuperGrid.ColumnHeaderClickBehavior.None
        Me.SuperGridControl1.PrimaryGrid.Header.AllowSelection = False
        Me.SuperGridControl1.PrimaryGrid.Header.RowHeight = 30
        Me.SuperGridControl1.PrimaryGrid.Header.Text = "This what your data looks like."
        Me.SuperGridControl1.PrimaryGrid.Header.Visible = False
        Me.SuperGridControl1.PrimaryGrid.ReadOnly = True
        Me.SuperGridControl1.PrimaryGrid.ShowRowHeaders = False
        Me.SuperGridControl1.PrimaryGrid.Title.BackgroundImage = CType(resources.GetObject("resource.BackgroundImage"), System.Drawing.Image)
        Me.SuperGridControl1.PrimaryGrid.Title.BackgroundImageLayout = DevComponents.DotNetBar.SuperGrid.GridBackgroundImageLayout.Center
        Me.SuperGridControl1.PrimaryGrid.Title.RowHeight = 75
        Me.SuperGridControl1.PrimaryGrid.Title.Text = "Click on column headers to assign field names"
        Me.SuperGridControl1.PrimaryGrid.Title.Visible = False
        Me.SuperGridControl1.PrimaryGrid.TopLeftHeaderSelectBehavior = DevComponents.DotNetBar.SuperGrid.TopLeftHeaderSelectBehavior.NoSelection
        Me.SuperGridControl1.PrimaryGrid.UseAlternateRowStyle = True
        Me.SuperGridControl1.Size = New System.Drawing.Size(588, 461)
        Me.SuperGridControl1.TabIndex = 0
        Me.SuperGridControl1.Text = "SuperGridControl1"
        Me.SuperGridControl1.TouchEnabled = False
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BackColor = System.Drawing.Color.White
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_IgnoreFirstRow, Me.cProgress})
        Me.Bar1.Location = New System.Drawing.Point(0, 461)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.SingleLineColor = System.Drawing.Color.White
        Me.Bar1.Size = New System.Drawing.Size(588, 28)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.Bar1.TabIndex = 3
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'chk_IgnoreFirstRow
        '
        Me.chk_IgnoreFirstRow.Checked = True
        Me.chk_IgnoreFirstRow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_IgnoreFirstRow.Name = "chk_IgnoreFirstRow"
        Me.chk_IgnoreFirstRow.Text = "Ignore first row..."
        '
        'cProgress
        '
        Me.cProgress.Enabled = False
        Me.cProgress.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.cProgress.Name = "cProgress"
        Me.cProgress.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Spoke
        Me.cProgress.ProgressColor = System.Drawing.Color.DeepSkyBlue
        Me.cProgress.Stretch = True
        Me.cProgress.Text = "Importing"
        Me.cProgress.TextColor = System.Drawing.Color.Gray
        Me.cProgress.TextPadding.Left = 10
        Me.cProgress.TextPadding.Right = 10
        '
        'control_Import2text
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.SuperGridControl1)
        Me.Controls.Add(Me.Bar1)
        Me.MinimumSize = New System.Drawing.Size(590, 2)
        Me.Name = "control_Import2text"
        Me.Size = New System.Drawing.Size(588, 489)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents SuperGridControl1 As SuperGridControl
    Private WithEvents Bar1 As Bar
    Private WithEvents cProgress As CircularProgressItem
    Private WithEvents chk_IgnoreFirstRow As DevComponents.DotNetBar.CheckBoxItem
End Class
End Namespace
