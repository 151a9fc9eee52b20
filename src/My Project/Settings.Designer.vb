Namespace My

    ''' <summary>
    ''' The program's settings, read from App.config: the connection strings of the clinic's database
    ''' and of the postal-code (CEP) database.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Server=127.0.0.1;Port=3306;Database=solvanix;Uid=solvanix;Pwd=solvanix;CharSet=utf8;SslMode=None")>
        Public ReadOnly Property Conexao() As String
            Get
                Return CType(Me("Conexao"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Server=127.0.0.1;Port=3306;Database=solvanix;Uid=solvanix;Pwd=solvanix;CharSet=utf8;SslMode=None")>
        Public ReadOnly Property CEPConexao() As String
            Get
                Return CType(Me("CEPConexao"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SolvaNix.My.MySettings
            Get
                Return Global.SolvaNix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
