Imports System.Configuration

Namespace ValtatiaAssetBusinessFramework

    ''' <summary>
    ''' Reads and writes the appSettings of the program's own .config file.
    ''' </summary>
    Public Class clsAppconfigSettings

        Public Shared Function ReadSetting(ByVal strKey As String) As String
            Return ConfigurationManager.AppSettings(strKey)
        End Function

        Public Shared Sub WriteSetting(ByVal strKey As String, ByVal strValue As String)
            Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            If config.AppSettings.Settings(strKey) Is Nothing Then
                config.AppSettings.Settings.Add(strKey, strValue)
            Else
                config.AppSettings.Settings(strKey).Value = strValue
            End If
            config.Save(ConfigurationSaveMode.Modified)
            ConfigurationManager.RefreshSection("appSettings")
        End Sub

    End Class

End Namespace
