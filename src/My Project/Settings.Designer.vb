Namespace My

    ''' <summary>
    ''' The program's settings (Settings.settings); ZDivide.exe.config can set their values.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>Address of the update list: the newest version, then one file name a line.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.tordebex.example/zdivide/update.txt")>
        Public ReadOnly Property UpdateAdresse() As String
            Get
                Return CType(Me("UpdateAdresse"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.ZDivide.My.MySettings
            Get
                Return Global.ZDivide.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
