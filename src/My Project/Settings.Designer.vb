Namespace My

    'The user's settings of My Project/Settings.settings, kept in the user's config folder.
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
         Global.System.Configuration.DefaultSettingValueAttribute("Your Name")> _
        Public Property PlayersName() As String
            Get
                Return CType(Me("PlayersName"), String)
            End Get
            Set(ByVal value As String)
                Me("PlayersName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Partner Name")> _
        Public Property PartnerName() As String
            Get
                Return CType(Me("PartnerName"), String)
            End Get
            Set(ByVal value As String)
                Me("PartnerName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("West Name")> _
        Public Property WestName() As String
            Get
                Return CType(Me("WestName"), String)
            End Get
            Set(ByVal value As String)
                Me("WestName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("East Name")> _
        Public Property EastName() As String
            Get
                Return CType(Me("EastName"), String)
            End Get
            Set(ByVal value As String)
                Me("EastName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property TargetScore() As Byte
            Get
                Return CType(Me("TargetScore"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("TargetScore") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SoundOn() As Boolean
            Get
                Return CType(Me("SoundOn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SoundOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AnimOn() As Boolean
            Get
                Return CType(Me("AnimOn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnimOn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NumGamesWonPTeam() As Integer
            Get
                Return CType(Me("NumGamesWonPTeam"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumGamesWonPTeam") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NumGamesWonWTeam() As Integer
            Get
                Return CType(Me("NumGamesWonWTeam"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumGamesWonWTeam") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.BidEuchreII.My.MySettings
            Get
                Return Global.BidEuchreII.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
