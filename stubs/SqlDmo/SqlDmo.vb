' Stand-in for SQL Server's management objects (SQLDMO.SQLServer and SQLDMO.Backup, made through
' CreateObject by clsDatabaseManagement). The database is MariaDB: Connect logs in with the given login at the
' server and port of app.config's ConnectionString (a server name given by the caller replaces the host), and
' throws when the login is refused; SQLBackup writes a dump of the named database with mysqldump into the
' device file (the Devices string, "[path]").
Imports System.Runtime.InteropServices
Imports MySqlConnector

Namespace SQLDMO

    <ProgId("SQLDMO.SQLServer")>
    Public Class SQLServer

        Friend Settings As MySqlConnectionStringBuilder

        Public Sub Connect(ByVal ServerName As String, ByVal Login As String, ByVal Password As String)
            Dim csb As New MySqlConnectionStringBuilder(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"))
            If Not String.IsNullOrEmpty(ServerName) Then csb.Server = ServerName
            csb.UserID = Login
            csb.Password = Password
            csb.Database = ""
            Using conn As New MySqlConnection(csb.ConnectionString)
                conn.Open()
            End Using
            Settings = csb
        End Sub

        Public Sub DisConnect()
            Settings = Nothing
        End Sub

    End Class

    <ProgId("SQLDMO.Backup")>
    Public Class Backup

        Public Property Devices As String
        Public Property Database As String
        Public Property BackupSetName As String
        Public Property BackupSetDescription As String

        Public Sub SQLBackup(ByVal SQLServer As SQLServer)
            If SQLServer.Settings Is Nothing Then Throw New InvalidOperationException("Not connected")
            Dim psi As New Diagnostics.ProcessStartInfo("mysqldump")
            psi.Arguments = String.Join(" ", {"--host=" & SQLServer.Settings.Server, "--port=" & SQLServer.Settings.Port, "--user=" & SQLServer.Settings.UserID, "--result-file=" & Devices.Trim("["c, "]"c), Database}.Select(Function(a) """" & a.Replace("""", "\""") & """"))
            psi.EnvironmentVariables("MYSQL_PWD") = SQLServer.Settings.Password
            psi.UseShellExecute = False
            psi.RedirectStandardError = True
            Using p As Diagnostics.Process = Diagnostics.Process.Start(psi)
                Dim strError As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New Exception("mysqldump: " & strError)
            End Using
        End Sub

    End Class

End Namespace
