' Declares the controls and the working state of a multi-page wizard form built on the DotNetBar
' Office2007Form. The constructor builds the controls, and Dispose releases them through the
' designer's component container. The other fields hold the import's shared state across pages:
' integer mapping arrays, a record cursor, a DataSet and an open StreamReader with its
' end-of-stream flag. The form exposes two events that its subscribers handle, and it uses a set
' of constants that stand in for separators and empty data.
Imports System.IO

Imports DevComponents.DotNetBar
Imports System.Windows.Forms


Namespace Library
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class form_Import
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent creates and places every control, so it must run before any code touches
    ''' the WithEvents fields below, which are Nothing until then. Field initializers such as
    ''' rawData and m_Pipe have already run by this point, because VB runs them before the body of
    ''' the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when the designer created no component that needed it, and
        ' this check avoids a NullReferenceException in that case. Managed components are disposed
        ' only on an explicit Dispose, not when called from finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own handle and resources are released
        ' even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents, so handlers elsewhere in this partial class can
    ''' attach with Handles clauses, and reassigning a field moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents Wizard1 As DevComponents.DotNetBar.Wizard
    Friend WithEvents WizardPageIntro As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WizardPageFiles As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rbtn_ImportFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_File_ImportName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel_ImportTo As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rdo_File_Destination_New As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdo_File_Destination_Current As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel_ImportFrom As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txt_File_DestinationName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_file_Destination As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx_Files As DevComponents.DotNetBar.PanelEx
    Friend WithEvents WizardPage_Fields As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelExFieldMap As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel_Field_Select As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ListView_Data As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rbtn_Field_ResetAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Field_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Records_Back As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Records_Next As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl_Record_Info As System.Windows.Forms.Label
    Friend WithEvents WizardPage_Done As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelEx_Processing As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents rbtn_Field_Update1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WizardPage_Names As DevComponents.DotNetBar.WizardPage
    Friend WithEvents WizardPage_Addresses As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl_Record_NameIndex As System.Windows.Forms.Label
    Friend WithEvents rbtn_Records_Back_Name As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Records_Next_Name As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListView_Name As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Name_Update1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Name_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Name_ResetAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl_Record_AddressIndex As System.Windows.Forms.Label
    Friend WithEvents rbtn_Records_Back_Address As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Records_Next_Address As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListView_Addresses As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Address_Update1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Address_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Address_ResetAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ListBox_Names As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_Address As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_Data As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox_Importing As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Done As System.Windows.Forms.PictureBox
    Friend WithEvents GroupPanel12 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PictureBox_Ready As System.Windows.Forms.PictureBox
    Friend WithEvents WizardPage_Links As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel13 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl_Record_LinkIndex As System.Windows.Forms.Label
    Friend WithEvents rbtn_Records_Back_Link As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Records_Next_Link As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListView_Links As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupPanel14 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbtn_Link_Add As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Link_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel15 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ListBox_Link As System.Windows.Forms.ListBox
    Friend WithEvents rbtn_Link_ResetAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Both fields are Public so the code that creates the form can set them before showing it;
    ''' ImportingContacts starts False unless set.
    ''' </summary>
    Public Labels As cls_Template
    Public ImportingContacts As Boolean = False

    ''' <summary>
    ''' VB array bounds are upper indexes, so these hold 32, 7 and 6 integers respectively, all
    ''' starting at 0.
    ''' </summary>
    Private m_DataFields(31) As Integer
    Private m_AddressFields(6) As Integer
    Private m_NameFields(5) As Integer
    ''' <summary>
    ''' It is only declared, so it stays Nothing until some code assigns an ArrayList, unlike
    ''' m_InputField, which is created with the form.
    ''' </summary>
    Private m_Links As ArrayList

    Private m_InputField As New ArrayList

    ''' <summary>
    ''' The index starts at 0 when the form is created.
    ''' </summary>
    Private m_RecordIndex As Integer
    Private m_address As New clsAddress
    Private m_Pipe As New cls_Pipeline


    ''' <summary>
    ''' Subscribers receive these only when the form raises them with RaiseEvent; the delegate types
    ''' fix the handler signatures.
    ''' </summary>
    Public Event Pipeline_New As Pipeline_NewEventHandler
    Public Event Pipeline_Merge As Pipeline_MergeEventHandler

    ''' <summary>
    ''' It is Friend, so other code in the same assembly can read the loaded tables. It starts as an
    ''' empty DataSet with no tables.
    ''' </summary>
    Friend rawData As New DataSet

    ''' <summary>
    ''' Inside this class the name Space refers to this constant, so the Space function from
    ''' Microsoft.VisualBasic has to be called with its qualified name here.
    ''' </summary>
    Const Space As String = "{Space}"
    ''' <summary>
    ''' These index constants are negative, so they always fall outside the range of any zero-based
    ''' index and cannot clash with a real position.
    ''' </summary>
    Const SpaceIndex As Integer = -1
    Const CommaIndex As Integer = -2
    Const NewLine As String = "{NewLine}"
    Const NewLineIndex As Integer = -3
    Const None As String = ""
    Const PreviewQty As Integer = 100

    ''' <summary>
    ''' Dim at class level makes these Private fields, and each starts at 0.
    ''' </summary>
    Dim dropX, dropY As Integer
    Dim firstLine As String
    ''' <summary>
    ''' It is declared without bounds, so it stays Nothing until it is assigned or ReDim'd.
    ''' </summary>
    Dim Example() As Object

    Dim myFileName As String
    ''' <summary>
    ''' The reader is kept as a field, so a stream opened in one method stays available to the
    ''' others until it is closed; sr_EOF starts False with the form.
    ''' </summary>
    Dim sr As StreamReader
    Dim sr_EOF As Boolean = False

    ''' <summary>
    ''' It has no As clause, so its type comes from the literal: Integer.
    ''' </summary>
    Const DQ = 34
    Const NoData As String = "[No data]"

End Class
End Namespace
