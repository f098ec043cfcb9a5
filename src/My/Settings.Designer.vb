Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The application settings: the connection string of the start-up database, which the
    ''' FENVINIX_Caps table adapter opens.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\FENVINIX\Datafiles\IxriVel.mdb")> _
        Public ReadOnly Property IxriVelConnectionString() As String
            Get
                Return CType(Me("IxriVelConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
