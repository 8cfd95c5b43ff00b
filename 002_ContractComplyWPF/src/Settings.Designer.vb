Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files (x86)\SoltaZo App Exchange Test/SoltaZo_WPF.exe")> _
    Public ReadOnly Property RCA_Path_Test() As String
        Get
            Return CType(Me("RCA_Path_Test"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files (x86)\SoltaZo App Exchange/SoltaZo_WPF.exe")> _
    Public ReadOnly Property RCA_Path_Prod() As String
        Get
            Return CType(Me("RCA_Path_Prod"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("RCTemp")> _
    Public ReadOnly Property TempDirectory() As String
        Get
            Return CType(Me("TempDirectory"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Logs")> _
    Public ReadOnly Property RCA_Log() As String
        Get
            Return CType(Me("RCA_Log"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("SoltaZoSetupTest.exe")> _
    Public ReadOnly Property RCD_Test() As String
        Get
            Return CType(Me("RCD_Test"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("SoltaZoSetup.exe")> _
    Public ReadOnly Property RCD_Prod() As String
        Get
            Return CType(Me("RCD_Prod"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("https://dgw.service.example/autosignup_rc/AutoSignup.aspx")> _
    Public ReadOnly Property Signup_Prod() As String
        Get
            Return CType(Me("Signup_Prod"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("https://dgw.service.example/MIROREL/CC_V1.svc")> _
    Public ReadOnly Property Signup_Test() As String
        Get
            Return CType(Me("Signup_Test"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("BasicHttpsBinding_CC_V1")> _
    Public ReadOnly Property WSBinding() As String
        Get
            Return CType(Me("WSBinding"), String)
        End Get
    End Property

    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("https://dgw.service.example/MIROREL/CC_V1.svc")> _
    Public ReadOnly Property WSEndpoint() As String
        Get
            Return CType(Me("WSEndpoint"), String)
        End Get
    End Property


    <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("MyBehavior")> _
    Public ReadOnly Property WSBehavior() As String
        Get
            Return CType(Me("WSBehavior"), String)
        End Get
    End Property
End Class

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ContractComplyWPF.MySettings
            Get
                Return Global.ContractComplyWPF.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
