'------------------------------------------------------------------------------
' The program's own settings (My Project\Settings.settings); App.config carries them.
'------------------------------------------------------------------------------

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DerniereEcole() As String
            Get
                Return CType(Me("DerniereEcole"), String)
            End Get
            Set
                Me("DerniereEcole") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Cycle() As String
            Get
                Return CType(Me("Cycle"), String)
            End Get
            Set
                Me("Cycle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property AnneScolaire() As String
            Get
                Return CType(Me("AnneScolaire"), String)
            End Get
            Set
                Me("AnneScolaire") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.google.com/")>
        Public ReadOnly Property UrlInternet() As String
            Get
                Return CType(Me("UrlInternet"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://sync-server.example/barreau/")>
        Public ReadOnly Property BaseURL() As String
            Get
                Return CType(Me("BaseURL"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_API_KEY")>
        Public ReadOnly Property ApiKey() As String
            Get
                Return CType(Me("ApiKey"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://sync-server.example/barreau/nettoyeur_images.php?token=YOUR_CLEANUP_TOKEN")>
        Public ReadOnly Property UrlNettoyage() As String
            Get
                Return CType(Me("UrlNettoyage"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("smtp.mail.example")>
        Public ReadOnly Property SmtpHost() As String
            Get
                Return CType(Me("SmtpHost"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("587")>
        Public ReadOnly Property SmtpPort() As Integer
            Get
                Return CType(Me("SmtpPort"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("contact@mail.example")>
        Public ReadOnly Property SmtpUser() As String
            Get
                Return CType(Me("SmtpUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_SMTP_PASSWORD")>
        Public ReadOnly Property SmtpPass() As String
            Get
                Return CType(Me("SmtpPass"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public ReadOnly Property SmtpSsl() As Boolean
            Get
                Return CType(Me("SmtpSsl"), Boolean)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("contact@mail.example")>
        Public ReadOnly Property EmailFrom() As String
            Get
                Return CType(Me("EmailFrom"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://cards.example/scolaris/")>
        Public ReadOnly Property UrlCartes() As String
            Get
                Return CType(Me("UrlCartes"), String)
            End Get
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.RENNEREX.My.MySettings
            Get
                Return Global.RENNEREX.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
