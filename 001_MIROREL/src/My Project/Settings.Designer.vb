Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property


        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNoConnectionString() As String
            Get
                Return CType(Me("BrivaNoConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNoConnectionString2() As String
            Get
                Return CType(Me("BrivaNoConnectionString2"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property DataSourceConnectionString() As String
            Get
                Return CType(Me("DataSourceConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString1() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString11() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString11"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString2() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString2"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString3() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString3"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString4() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString4"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString5() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString5"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString6() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString6"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString7() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString7"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("/ZoeNbLvdlAIYnz2RIHTtnr7AKuJHZ+DZxspNObojbb6qDAtnj3g1KcPPD1jQmhMDa/ofT5RckHHL5i+hiRvabMeQz9BQBh8GT5kE1+N562gIAQgV2TIzi/5MvxBMDb5")>
        Public ReadOnly Property BrivaNo_TestConnectionString8() As String
            Get
                Return CType(Me("BrivaNo_TestConnectionString8"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property smtpHost() As String
            Get
                Return CType(Me("smtpHost"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("2525")>
        Public ReadOnly Property smtpPort() As Integer
            Get
                Return CType(Me("smtpPort"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property smtpUseAuth() As Boolean
            Get
                Return CType(Me("smtpUseAuth"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property smtpUseSSL() As Boolean
            Get
                Return CType(Me("smtpUseSSL"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property smtpUserName() As String
            Get
                Return CType(Me("smtpUserName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property smtpPassword() As String
            Get
                Return CType(Me("smtpPassword"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("support@localhost")>
        Public ReadOnly Property SupportEmail() As String
            Get
                Return CType(Me("SupportEmail"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("/tmp")>
        Public ReadOnly Property ExcelPath() As String
            Get
                Return CType(Me("ExcelPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/zendesk")>
        Public ReadOnly Property ZendeskPath() As String
            Get
                Return CType(Me("ZendeskPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("support@localhost")>
        Public ReadOnly Property ZendeskUser() As String
            Get
                Return CType(Me("ZendeskUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property ZendeskPassword() As String
            Get
                Return CType(Me("ZendeskPassword"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.MIROREL.My.MySettings
            Get
                Return Global.MIROREL.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
