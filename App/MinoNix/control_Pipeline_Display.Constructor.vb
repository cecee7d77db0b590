Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.SqlClient

Namespace MinoNix
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl
    Implements interface_Item_Control

#Region "Variables"
    ''' <summary>
    ''' This is evaluated once, when the instance is created.
    ''' </summary>
    Dim isRunningXPOrLater As Boolean = OSFeature.Feature.IsPresent(OSFeature.Themes)
    ''' <summary>
    ''' The list is untyped and public, so callers must cast its elements and can change it
    ''' directly.
    ''' </summary>
    Public Selected_Keys As New ArrayList
    Dim myType As PipelineType = PipelineType.All

#End Region

#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_CategoryIndex = 0
        ' Both fields are set after InitializeComponent, so anything assigned while the designer
        ' code ran is overwritten here.
        m_SortOrder = ColumnSorting.None
    End Sub
#End Region
    Friend RecordIndex As Integer = 0

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. When disposing is False, the call
        ' comes from the finalizer and other managed objects may already be finalized. components
        ' stays Nothing when the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is called on both paths so the control's own resources are released even
        ' when there are no components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer

    Public WithEvents Merge_Container_Items As DevComponents.DotNetBar.RibbonBarMergeContainer

    ''' <summary>
    ''' This starts as an empty string rather than Nothing.
    ''' </summary>
    Private m_DateRangeDescription As String = ""
End Class
End Namespace
