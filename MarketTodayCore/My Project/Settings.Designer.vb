'------------------------------------------------------------------------------
' Generated from Settings.settings: the base addresses of the exchange's web site (ExchangeUrl) and
' of the quotes server (QuotesUrl) that RealTimeScan downloads from.
'------------------------------------------------------------------------------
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8931/")> _
        Public Property ExchangeUrl() As String
            Get
                Return CType(Me("ExchangeUrl"), String)
            End Get
            Set(ByVal value As String)
                Me("ExchangeUrl") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8931/")> _
        Public Property QuotesUrl() As String
            Get
                Return CType(Me("QuotesUrl"), String)
            End Get
            Set(ByVal value As String)
                Me("QuotesUrl") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.MarketTodayCore.My.MySettings
            Get
                Return Global.MarketTodayCore.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
