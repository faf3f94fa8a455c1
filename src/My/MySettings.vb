Imports System.Configuration

Namespace My

    ''' <summary>
    ''' The program's settings: the connection string of the Config database.
    ''' </summary>
    Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        ''' <summary>
        ''' A single synchronized instance shared by every reader, including each table adapter's
        ''' connection.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As MySettings = CType(Synchronized(New MySettings), MySettings)

        <ApplicationScopedSetting, SpecialSetting(SpecialSetting.ConnectionString),
         DefaultSettingValue("Data Source=(LocalDB)\MSSQLLocalDB;Initial Catalog=Config;Integrated Security=True")>
        Public ReadOnly Property ConfigConnectionString As String
            Get
                ' Reads the value from the application's configuration; if the configuration has
                ' none, the DefaultSettingValue string above is returned.
                Return CStr(Me("ConfigConnectionString"))
            End Get
        End Property

    End Class

End Namespace
