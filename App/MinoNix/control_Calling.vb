' Designer-generated half of a user control that holds two nested field controls, a context menu
' and private state for call times, an address, autodial coordinates, the last URL and a text
' selection, and releases its component container when disposed.
Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer's components are released only on explicit disposal, not from a
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block ensures base disposal runs even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other partial half bind to these controls.
    ''' </summary>
    Friend WithEvents Control_Field_NextStep As MinoNix.control_Field
    Friend WithEvents Control_Field_Owner1 As MinoNix.control_Field
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Both times stay at DateTime.MinValue until assigned.
    ''' </summary>
    Private Callstart As DateTime
    Private CallEnd As DateTime
    Private m_AlertBallon As DevComponents.DotNetBar.Balloon
    Public Log As dataset_Campaign
    Private ByPass As Boolean
    Public EmailCacheThisPage As New ArrayList
    Private m_SizeScripts As Boolean
    Private m_OriginalRating As Integer
    Private m_Address As cls_Address
    Private m_AutoDialX As Integer
    Private m_AutodialY As Integer
    Private mLastURL As String
    Private m_SelText_Start As Double
    Private m_selText_Length As Double
    Private tree_EmailDropdown As DevComponents.AdvTree.AdvTree
End Class
End Namespace
