Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class control_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Log))
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.Type = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Author = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DateCreated = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Duration = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Rating = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Progress = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Result = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Notes = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Company = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Phone = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Email = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Address = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.RibbonBarMergeContainer1 = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBar_Layout = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_Layout_Autosize = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar_Log = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_Home_Log_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_LogFile_Export = New DevComponents.DotNetBar.ButtonItem()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Bar_LogDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem()
        Me.rbtn_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.chk_Enabled = New DevComponents.DotNetBar.CheckBoxItem()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.cbtn_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SelectAll = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar_Information = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer_CallDuration = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem_Count = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem_AverageDuration = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem_TimeOnCalls = New DevComponents.DotNetBar.LabelItem()
        Me.RibbonBarMergeContainer1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Type, Me.Author, Me.DateCreated, Me.Duration, Me.Rating, Me.Progress, Me.Result, Me.Notes, Me.colName, Me.Company, Me.Phone, Me.Email, Me.Address})
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListViewEx1, Me.ButtonItem2)
        Me.ListViewEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewEx1.FullRowSelect = True
        Me.ListViewEx1.Location = New System.Drawing.Point(0, 0)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(856, 319)
        Me.ListViewEx1.TabIndex = 1
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'Type
        '
        Me.Type.Text = "Type"
        '
        'Author
        '
        Me.Author.Text = "Author"
        '
        'DateCreated
        '
        Me.DateCreated.Text = "Date"
        Me.DateCreated.Width = 120
        '
        'Duration
        '
        Me.Duration.Text = "Duration"
        '
        'Rating
        '
        Me.Rating.Text = "Rating"
        '
        'Progress
        '
        Me.Progress.Text = "Progress"
        '
        'Result
        '
        Me.Result.Text = "Result"
        '
        'Notes
        '
        Me.Notes.Text = "Notes"
        Me.Notes.Width = 120
        '
        'colName
        '
        Me.colName.Text = "Name"
        '
        'Company
        '
        Me.Company.Text = "Company"
        Me.Company.Width = 120
        '
        'Phone
        '
        Me.Phone.Text = "Phone"
        '
        'Email
        '
        Me.Email.Text = "Email"
        Me.Email.Width = 120
        '
        'Address
        '
        Me.Address.Text = "Address"
        Me.Address.Width = 120
        '
        'RibbonBarMergeContainer1
        '
        Me.RibbonBarMergeContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Layout)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Log)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Information)
        Me.RibbonBarMergeContainer1.Location = New System.Drawing.Point(331, 109)
        Me.RibbonBarMergeContainer1.Name = "RibbonBarMergeContainer1"
        Me.RibbonBarMergeContainer1.Size = New System.Drawing.Size(397, 100)
        Me.RibbonBarMergeContainer1.TabIndex = 2
        Me.RibbonBarMergeContainer1.Visible = False
        '
        'RibbonBar_Layout
        '
        Me.RibbonBar_Layout.AutoOverflowEnabled = True
        Me.RibbonBar_Layout.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Layout.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Layout_Autosize})
        Me.RibbonBar_Layout.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Layout.Location = New System.Drawing.Point(286, 0)
        Me.RibbonBar_Layout.Name = "RibbonBar_Layout"
        Me.RibbonBar_Layout.Size = New System.Drawing.Size(56, 100)
        Me.RibbonBar_Layout.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Layout.TabIndex = 6
        Me.RibbonBar_Layout.Text = "Layout"
        Me.RibbonBar_Layout.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Layout_Autosize
        '
        Me.rbtn_Layout_Autosize.Image = CType(resources.GetObject("rbtn_Layout_Autosize.Image"), System.Drawing.Image)
        Me.rbtn_Layout_Autosize.ImagePaddingHorizontal = 8
        Me.rbtn_Layout_Autosize.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Layout_Autosize.Name = "rbtn_Layout_Autosize"
        Me.rbtn_Layout_Autosize.SubItemsExpandWidth = 14
        Me.rbtn_Layout_Autosize.Text = "Autosize"
        '
        'RibbonBar_Log
        '
        Me.RibbonBar_Log.AutoOverflowEnabled = True
        Me.RibbonBar_Log.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Log.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Home_Log_Delete, Me.rbtn_LogFile_Export})
        Me.RibbonBar_Log.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Log.Location = New System.Drawing.Point(200, 0)
        Me.RibbonBar_Log.Name = "RibbonBar_Log"
        Me.RibbonBar_Log.Size = New System.Drawing.Size(86, 100)
        Me.RibbonBar_Log.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Log.TabIndex = 5
        Me.RibbonBar_Log.Text = "Results"
        Me.RibbonBar_Log.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_Home_Log_Delete
        '
        Me.rbtn_Home_Log_Delete.BeginGroup = True
        Me.rbtn_Home_Log_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Home_Log_Delete.Image = CType(resources.GetObject("rbtn_Home_Log_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Home_Log_Delete.ImagePaddingHorizontal = 8
        Me.rbtn_Home_Log_Delete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Home_Log_Delete.Name = "rbtn_Home_Log_Delete"
        Me.rbtn_Home_Log_Delete.Text = "Delete"
        '
        'rbtn_LogFile_Export
        '
        Me.rbtn_LogFile_Export.Image = CType(resources.GetObject("rbtn_LogFile_Export.Image"), System.Drawing.Image)
        Me.rbtn_LogFile_Export.ImagePaddingHorizontal = 8
        Me.rbtn_LogFile_Export.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_LogFile_Export.Name = "rbtn_LogFile_Export"
        Me.rbtn_LogFile_Export.Text = "Export"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ProgressBarItem1, Me.rbtn_Refresh, Me.chk_Enabled})
        Me.Bar1.Location = New System.Drawing.Point(0, 319)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(856, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 3
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BeginGroup = True
        Me.ItemContainer1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Bar_LogDelete})
        '
        'rbtn_Bar_LogDelete
        '
        Me.rbtn_Bar_LogDelete.Image = My.Resources.Resources._16LogDelete
        Me.rbtn_Bar_LogDelete.ImagePaddingHorizontal = 8
        Me.rbtn_Bar_LogDelete.Name = "rbtn_Bar_LogDelete"
        Me.rbtn_Bar_LogDelete.Text = "ButtonItem4"
        '
        'ProgressBarItem1
        '
        Me.ProgressBarItem1.ChunkGradientAngle = 0.0!
        Me.ProgressBarItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ProgressBarItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        Me.ProgressBarItem1.RecentlyUsed = False
        '
        'rbtn_Refresh
        '
        Me.rbtn_Refresh.Image = My.Resources.Resources._16Refresh_Gray
        Me.rbtn_Refresh.ImagePaddingHorizontal = 8
        Me.rbtn_Refresh.Name = "rbtn_Refresh"
        Me.rbtn_Refresh.Text = "ButtonItem1"
        '
        'chk_Enabled
        '
        Me.chk_Enabled.Name = "chk_Enabled"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(79, 109)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(157, 25)
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ContextMenuBar1.TabIndex = 4
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.ImagePaddingHorizontal = 8
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbtn_Delete, Me.rbtn_SelectAll})
        Me.ButtonItem2.Text = "ButtonItem2"
        '
        'cbtn_Delete
        '
        Me.cbtn_Delete.Image = My.Resources.Resources._16LogDelete
        Me.cbtn_Delete.ImagePaddingHorizontal = 8
        Me.cbtn_Delete.Name = "cbtn_Delete"
        Me.cbtn_Delete.Text = "Delete"
        '
        'rbtn_SelectAll
        '
        Me.rbtn_SelectAll.BeginGroup = True
        Me.rbtn_SelectAll.ImagePaddingHorizontal = 8
        Me.rbtn_SelectAll.Name = "rbtn_SelectAll"
        Me.rbtn_SelectAll.Text = "Select All"
        '
        'RibbonBar_Information
        '
        Me.RibbonBar_Information.AutoOverflowEnabled = True
        Me.RibbonBar_Information.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Information.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer_CallDuration})
        Me.RibbonBar_Information.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Information.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Information.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.RibbonBar_Information.Name = "RibbonBar_Information"
        Me.RibbonBar_Information.Size = New System.Drawing.Size(200, 100)
        Me.RibbonBar_Information.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Information.TabIndex = 7
        Me.RibbonBar_Information.Text = "Information"
        Me.RibbonBar_Information.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer_CallDuration
        '
        Me.ItemContainer_CallDuration.ItemSpacing = 3
        Me.ItemContainer_CallDuration.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer_CallDuration.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer_CallDuration.Name = "ItemContainer_CallDuration"
        Me.ItemContainer_CallDuration.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_Count, Me.LabelItem_AverageDuration, Me.LabelItem_TimeOnCalls})
        '
        'LabelItem_Count
        '
        Me.LabelItem_Count.Name = "LabelItem_Count"
        Me.LabelItem_Count.Text = "0 items"
        '
        'LabelItem_AverageDuration
        '
        Me.LabelItem_AverageDuration.Name = "LabelItem_AverageDuration"
        Me.LabelItem_AverageDuration.Text = "0 seconds"
        '
        'LabelItem_TimeOnCalls
        '
        Me.LabelItem_TimeOnCalls.Name = "LabelItem_TimeOnCalls"
        '
        'control_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.RibbonBarMergeContainer1)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Controls.Add(Me.Bar1)
        Me.Name = "control_Log"
        Me.Size = New System.Drawing.Size(856, 344)
        Me.RibbonBarMergeContainer1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents Author As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents Duration As System.Windows.Forms.ColumnHeader
    Friend WithEvents Rating As System.Windows.Forms.ColumnHeader
    Friend WithEvents Progress As System.Windows.Forms.ColumnHeader
    Friend WithEvents Result As System.Windows.Forms.ColumnHeader
    Friend WithEvents Notes As System.Windows.Forms.ColumnHeader
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Company As System.Windows.Forms.ColumnHeader
    Friend WithEvents Phone As System.Windows.Forms.ColumnHeader
    Friend WithEvents Email As System.Windows.Forms.ColumnHeader
    Friend WithEvents Address As System.Windows.Forms.ColumnHeader
    Friend WithEvents RibbonBar_Log As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Home_Log_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ProgressBarItem1 As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents rbtn_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chk_Enabled As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rbtn_Bar_LogDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Delete As DevComponents.DotNetBar.ButtonItem
    Public WithEvents RibbonBarMergeContainer1 As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents rbtn_LogFile_Export As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Layout As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Layout_Autosize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_SelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Information As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer_CallDuration As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_Count As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem_AverageDuration As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem_TimeOnCalls As DevComponents.DotNetBar.LabelItem

End Class
End Namespace
