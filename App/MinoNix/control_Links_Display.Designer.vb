Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Links_Display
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListView_Links = New System.Windows.Forms.ListView()
        Me.ColumnHeader_Description = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Type = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader_Location = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip_Links = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnu_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Rename = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip_Links.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView_Links
        '
        Me.ListView_Links.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader_Description, Me.ColumnHeader_Type, Me.ColumnHeader_Location})
        Me.ListView_Links.ContextMenuStrip = Me.ContextMenuStrip_Links
        Me.ListView_Links.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Links.FullRowSelect = True
        Me.ListView_Links.HideSelection = False
        Me.ListView_Links.LabelEdit = True
        Me.ListView_Links.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Links.MultiSelect = False
        Me.ListView_Links.Name = "ListView_Links"
        Me.ListView_Links.Size = New System.Drawing.Size(400, 200)
        Me.ListView_Links.TabIndex = 0
        Me.ListView_Links.UseCompatibleStateImageBehavior = False
        Me.ListView_Links.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader_Description
        '
        Me.ColumnHeader_Description.Text = "Description"
        Me.ColumnHeader_Description.Width = 160
        '
        'ColumnHeader_Type
        '
        Me.ColumnHeader_Type.Text = "Type"
        Me.ColumnHeader_Type.Width = 70
        '
        'ColumnHeader_Location
        '
        Me.ColumnHeader_Location.Text = "Location"
        Me.ColumnHeader_Location.Width = 160
        '
        'ContextMenuStrip_Links
        '
        Me.ContextMenuStrip_Links.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Open, Me.mnu_Rename, Me.mnu_Delete})
        Me.ContextMenuStrip_Links.Name = "ContextMenuStrip_Links"
        Me.ContextMenuStrip_Links.Size = New System.Drawing.Size(120, 70)
        '
        'mnu_Open
        '
        Me.mnu_Open.Name = "mnu_Open"
        Me.mnu_Open.Text = "Open"
        '
        'mnu_Rename
        '
        Me.mnu_Rename.Name = "mnu_Rename"
        Me.mnu_Rename.Text = "Rename"
        '
        'mnu_Delete
        '
        Me.mnu_Delete.Name = "mnu_Delete"
        Me.mnu_Delete.Text = "Delete"
        '
        'control_Links_Display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListView_Links)
        Me.Name = "control_Links_Display"
        Me.Size = New System.Drawing.Size(400, 200)
        Me.ContextMenuStrip_Links.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView_Links As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader_Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Location As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip_Links As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Rename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Delete As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
