Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Public Shared ReadOnly Property [Default]() As MySettings = CType(Synchronized(New MySettings()), MySettings)

        ''' <summary>The company database that holds the Chicken table; a program's .config may name another.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=.;Initial Catalog=dordevel_dan_2015;User ID=sa;Password=sa;Encrypt=False")>
        Public ReadOnly Property dordevel_dan_2015ConnectionString() As String
            Get
                Return CType(Me("dordevel_dan_2015ConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
