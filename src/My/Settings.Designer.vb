'------------------------------------------------------------------------------
' My.Settings: the program's application settings (in the style of the settings designer's generated code).
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The local exam database, DB\Demo_DB.sdf in the program's folder.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=|DataDirectory|\DB\Demo_DB.sdf")> _
        Public ReadOnly Property SequrityDBConnectionString() As String
            Get
                Return CType(Me("SequrityDBConnectionString"), String)
            End Get
        End Property

        ''' <summary>The centre server's database; "@@@@" stands for the centre IP.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=\\@@@@\AGCAdata\torvatecDB.mdb")> _
        Public ReadOnly Property Torvatec_Server_con() As String
            Get
                Return CType(Me("Torvatec_Server_con"), String)
            End Get
        End Property

        ''' <summary>The Arabic and English exam folders; "[Temp]" stands for the user's temp folder.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("[Temp]الشهادة الدولية")> _
        Public ReadOnly Property ArabicFolderPath() As String
            Get
                Return CType(Me("ArabicFolderPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("[Temp]evvenix")> _
        Public ReadOnly Property EnglishFolderPath() As String
            Get
                Return CType(Me("EnglishFolderPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public ReadOnly Property AgreementVersion() As String
            Get
                Return CType(Me("AgreementVersion"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.AlbeTia.My.MySettings
            Get
                Return Global.AlbeTia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
