' Designer-generated part of a Windows Forms user control that declares its ribbon button fields,
' a few private state fields, three public events and the dispose logic. Dispose frees the
' designer's component container before handing off to the base control.
Imports System.ServiceModel
Imports System.Xml.XPath
Imports System.Xml.XPath.XPathExpression
Imports System.IO.Compression
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class control_TemplateManager
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbtn_Cloud_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Template_New1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Computer_OpenInstalled As DevComponents.DotNetBar.ButtonItem

    Private m_SelectedMultifield As MinoNix.multiField
    Private m_PropertyEditorPoint As Point
    Private ErrorMessage As String
    Private m_CurrentTemplatePath As String
    Public IsDirty As Boolean
#Region "Public event"
    Public Event Selected As SelectedEventHandler
    Public Event TemplateChanged As TemplateChangedEventHandler
    Public Event TemplateUploaded As TemplateUploadedEventHandler
#End Region

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit dispose, not from the finalizer,
            ' and only when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base control still disposes even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
