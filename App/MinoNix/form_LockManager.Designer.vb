Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_LockManager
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_LockManager))
        Dim ListViewGroup16 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Contacts", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup17 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Deals", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup18 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Other", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_SelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_UnselectAll = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_UnlockSelected = New DevComponents.DotNetBar.ButtonItem
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.img_StateList = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.rbtn_UnlockSelected})
        Me.Bar1.Location = New System.Drawing.Point(0, 239)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(462, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BeginGroup = True
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SelectAll, Me.rbtn_UnselectAll})
        '
        'rbtn_SelectAll
        '
        Me.rbtn_SelectAll.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_SelectAll.Name = "rbtn_SelectAll"
        Me.rbtn_SelectAll.Text = "Select All"
        '
        'rbtn_UnselectAll
        '
        Me.rbtn_UnselectAll.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_UnselectAll.Name = "rbtn_UnselectAll"
        Me.rbtn_UnselectAll.Text = "Unselect All"
        '
        'rbtn_UnlockSelected
        '
        Me.rbtn_UnlockSelected.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_UnlockSelected.Image = CType(resources.GetObject("rbtn_UnlockSelected.Image"), System.Drawing.Image)
        Me.rbtn_UnlockSelected.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_UnlockSelected.Name = "rbtn_UnlockSelected"
        Me.rbtn_UnlockSelected.Text = "Unlock"
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.CheckBoxes = True
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListViewEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewEx1.FullRowSelect = True
        ListViewGroup16.Header = "Contacts"
        ListViewGroup16.Name = "Contacts"
        ListViewGroup17.Header = "Deals"
        ListViewGroup17.Name = "Deals"
        ListViewGroup18.Header = "Other"
        ListViewGroup18.Name = "Other"
        Me.ListViewEx1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup16, ListViewGroup17, ListViewGroup18})
        Me.ListViewEx1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewEx1.Location = New System.Drawing.Point(0, 0)
        Me.ListViewEx1.MultiSelect = False
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(462, 239)
        Me.ListViewEx1.SmallImageList = Me.img_StateList
        Me.ListViewEx1.TabIndex = 1
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Item"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Locked"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Type"
        '
        'img_StateList
        '
        Me.img_StateList.ImageStream = CType(resources.GetObject("img_StateList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_StateList.TransparentColor = System.Drawing.Color.Transparent
        Me.img_StateList.Images.SetKeyName(0, "Stop (2).png")
        '
        'form_LockManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 264)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.Bar1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_LockManager"
        Me.Text = "Unlock..."
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_UnselectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_UnlockSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents img_StateList As System.Windows.Forms.ImageList
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_SelectAll As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
