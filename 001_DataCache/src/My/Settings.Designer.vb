Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' DataCache's own settings: the MySQL connection string that ModuleShared.setConnectionString
    ''' writes and the table adapters read.
    ''' </summary>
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
        Public Property mysqlConnectionString() As String
            Get
                Return CType(Me("mysqlConnectionString"), String)
            End Get
            Set(ByVal value As String)
                Me("mysqlConnectionString") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.DataCache.My.MySettings
            Get
                Return Global.DataCache.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
