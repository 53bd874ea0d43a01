Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Verdana, 9pt")> _
        Public Property font() As Global.System.Drawing.Font
            Get
                Return CType(Me("font"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("font") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property renk() As Global.System.Drawing.Color
            Get
                Return CType(Me("renk"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("renk") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("intro.jpg")> _
        Public Property ares() As String
            Get
                Return CType(Me("ares"), String)
            End Get
            Set(ByVal value As String)
                Me("ares") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property liste() As Boolean
            Get
                Return CType(Me("liste"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("liste") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property yliste() As Boolean
            Get
                Return CType(Me("yliste"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("yliste") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ykayit() As String
            Get
                Return CType(Me("ykayit"), String)
            End Get
            Set(ByVal value As String)
                Me("ykayit") = value
            End Set
        End Property

        ' The playlist that Form6 loads when it opens (Dialog3, Select Default Playlist).
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property varsayilanListe() As String
            Get
                Return CType(Me("varsayilanListe"), String)
            End Get
            Set(ByVal value As String)
                Me("varsayilanListe") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.nortemex.My.MySettings
            Get
                Return Global.nortemex.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
