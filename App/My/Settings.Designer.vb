Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Appointments_List_Enabled() As Boolean
            Get
                Return CType(Me("Appointments_List_Enabled"),Boolean)
            End Get
            Set
                Me("Appointments_List_Enabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("All")>  _
        Public Property Appointments_List_ViewState() As String
            Get
                Return CType(Me("Appointments_List_ViewState"),String)
            End Get
            Set
                Me("Appointments_List_ViewState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Task_GroupColumn() As Integer
            Get
                Return CType(Me("Task_GroupColumn"),Integer)
            End Get
            Set
                Me("Task_GroupColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Log_Enabled() As Boolean
            Get
                Return CType(Me("Log_Enabled"),Boolean)
            End Get
            Set
                Me("Log_Enabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Calibri, 8.25pt")>  _
        Public Property Calling_Control_Script_Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("Calling_Control_Script_Font"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Calling_Control_Script_Font") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CampaignPath() As String
            Get
                Return CType(Me("CampaignPath"),String)
            End Get
            Set
                Me("CampaignPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property VersionInstalled() As String
            Get
                Return CType(Me("VersionInstalled"),String)
            End Get
            Set
                Me("VersionInstalled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CloudList_Enabled() As String
            Get
                Return CType(Me("CloudList_Enabled"),String)
            End Get
            Set
                Me("CloudList_Enabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Business")>  _
        Public Property Call_WhichPhone() As String
            Get
                Return CType(Me("Call_WhichPhone"),String)
            End Get
            Set
                Me("Call_WhichPhone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Manual")>  _
        Public Property CallPortName() As String
            Get
                Return CType(Me("CallPortName"),String)
            End Get
            Set
                Me("CallPortName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Call_AutoTime() As Boolean
            Get
                Return CType(Me("Call_AutoTime"),Boolean)
            End Get
            Set
                Me("Call_AutoTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Call_AreaCode() As String
            Get
                Return CType(Me("Call_AreaCode"),String)
            End Get
            Set
                Me("Call_AreaCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Call_LDPrefix() As String
            Get
                Return CType(Me("Call_LDPrefix"),String)
            End Get
            Set
                Me("Call_LDPrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Call_OutsideLine() As String
            Get
                Return CType(Me("Call_OutsideLine"),String)
            End Get
            Set
                Me("Call_OutsideLine") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Call_Script1_Forecolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Call_Script1_Forecolor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Call_Script1_Forecolor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Call_Script1_Backcolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Call_Script1_Backcolor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Call_Script1_Backcolor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Call_Script2_Forecolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Call_Script2_Forecolor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Call_Script2_Forecolor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Call_Script2_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Call_Script2_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Call_Script2_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property Call_Script3_Forecolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Call_Script3_Forecolor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Call_Script3_Forecolor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Call_Script3_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Call_Script3_BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Call_Script3_BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StrikeIronUserID() As String
            Get
                Return CType(Me("StrikeIronUserID"),String)
            End Get
            Set
                Me("StrikeIronUserID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property StrikeIronPassword() As String
            Get
                Return CType(Me("StrikeIronPassword"),String)
            End Get
            Set
                Me("StrikeIronPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Pipeline_Display_Info_Expanded() As Boolean
            Get
                Return CType(Me("Pipeline_Display_Info_Expanded"),Boolean)
            End Get
            Set
                Me("Pipeline_Display_Info_Expanded") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Vista")>  _
        Public Property OfficeBaseStyle() As String
            Get
                Return CType(Me("OfficeBaseStyle"),String)
            End Get
            Set
                Me("OfficeBaseStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OfficeCustomColor() As Integer
            Get
                Return CType(Me("OfficeCustomColor"),Integer)
            End Get
            Set
                Me("OfficeCustomColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.strikeiron.com/StrikeIron/emailverify_3_0/EmailVerification")>  _
        Public ReadOnly Property Library_StrikeIron_Email_Verification_EmailVerification() As String
            Get
                Return CType(Me("Library_StrikeIron_Email_Verification_EmailVerification"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.strikeiron.com/StrikeIron/donotcall2_5/DoNotCallRegistry")>  _
        Public ReadOnly Property Library_StrikeIronDoNotCall_DoNotCallRegistry() As String
            Get
                Return CType(Me("Library_StrikeIronDoNotCall_DoNotCallRegistry"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/wheelhouse_services.asmx")>  _
        Public ReadOnly Property Library_Wheelhouse_Web_Services_wheelhouse_services() As String
            Get
                Return CType(Me("Library_Wheelhouse_Web_Services_wheelhouse_services"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
