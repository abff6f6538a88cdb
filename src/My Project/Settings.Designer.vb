Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=SelreBex2;User ID=sa;Password=gartelix;Encrypt=False")>
        Public ReadOnly Property SelreBex2ConnectionString() As String
            Get
                Return CType(Me("SelreBex2ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=SelreBex5;User ID=sa;Password=gartelix;Encrypt=False")>
        Public ReadOnly Property SelreBex5ConnectionString() As String
            Get
                Return CType(Me("SelreBex5ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=SelreBex6;User ID=sa;Password=gartelix;Encrypt=False")>
        Public ReadOnly Property SelreBex6ConnectionString() As String
            Get
                Return CType(Me("SelreBex6ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=SelreBex7;User ID=sa;Password=gartelix;Encrypt=False")>
        Public ReadOnly Property SelreBex7ConnectionString() As String
            Get
                Return CType(Me("SelreBex7ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=SelreBex8;User ID=sa;Password=gartelix;Encrypt=False")>
        Public ReadOnly Property SelreBex8ConnectionString() As String
            Get
                Return CType(Me("SelreBex8ConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=SelreBex9;User ID=sa;Password=gartelix;Encrypt=False")>
        Public ReadOnly Property SelreBex9ConnectionString() As String
            Get
                Return CType(Me("SelreBex9ConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.GarteLix.My.MySettings
            Get
                Return Global.GarteLix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
