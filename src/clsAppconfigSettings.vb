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
            ' Mono's RefreshSection keeps the configuration read at start; dropping it makes the next read see the file.
            Dim sys As Object = GetType(ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.GetValue(Nothing)
            If sys IsNot Nothing Then sys.GetType.GetField("cfg", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.SetValue(sys, Nothing)
        End Sub

    End Class

End Namespace
