''' <summary>
''' Backs up a SQL Server database through late-bound SQL-DMO COM objects. SQLDB_Backup first calls
''' SQLDB_Connect, which stores the connected server object in oSQLServer. It then configures a
''' Backup object, runs it against that connection and disconnects afterwards. Failures are
''' swallowed and reported only as a False result.
''' </summary>
Public Class clsDatabaseManagement
#Region " Global Declaration "
    ''' <summary>
    ''' Set by each SQLDB_Connect call and used by SQLDB_Backup afterwards, so a backup depends on a
    ''' successful connect on the same instance first.
    ''' </summary>
    Private oSQLServer As SQLDMO.SQLServer
#End Region

#Region " Database Operations "
    Public Function SQLDB_Backup(ByVal strServerName As String, ByVal strDBName As String, ByVal strDBLogin As String, ByVal strDBPassword As String, ByVal strBackDev As String, ByVal strBackSet As String, ByVal strBackDesc As String) As Boolean
        'summary   : take backup of Database
        'returns   : boolean

        Dim bConnected As Boolean = False
        Try
            ' Created before connecting; if the connect fails, the function skips the backup and
            ' returns its default False.
            Dim oSQLBack As SQLDMO.Backup = CreateObject("SQLDMO.Backup")
            If SQLDB_Connect(strServerName, strDBLogin, strDBPassword) = True Then
                bConnected = True
                ' The device name is wrapped in square brackets before it is handed to SQL-DMO.
                oSQLBack.Devices = "[" & strBackDev & "]"
                oSQLBack.Database = strDBName
                oSQLBack.BackupSetName = strBackSet
                oSQLBack.BackupSetDescription = strBackDesc
                oSQLBack.SQLBackup(oSQLServer)
                ' Disconnects here on success; a failure during the backup disconnects in the
                ' catch.
                oSQLServer.DisConnect()
                bConnected = False
                SQLDB_Backup = True
            End If

        Catch
            SQLDB_Backup = False
            ' bConnected shows whether a connection is still open, so the catch disconnects only
            ' after a successful connect, and an error during that disconnect is ignored.
            If bConnected Then
                Try
                    oSQLServer.DisConnect()
                Catch
                End Try
            End If

        End Try

    End Function

    Private Function SQLDB_Connect(ByVal strServerName As String, ByVal strDBLogin As String, ByVal strDBPassword As String) As Boolean
        'summary   : connect SQLDMO Object
        'returns   : Boolean
        SQLDB_Connect = False

        Try
            ' Each call replaces any earlier server object; a connection error is caught and gives
            ' False without detail.
            oSQLServer = CreateObject("SQLDMO.SQLServer")
            oSQLServer.Connect(strServerName, strDBLogin, strDBPassword)
            SQLDB_Connect = True

        Catch
            SQLDB_Connect = False

        End Try
    End Function
#End Region

#Region " Mail Server "
    Public Shared Function ServerBackUp(ByVal serverName As String, ByVal Uid As String, ByVal Pwd As String, ByVal dbName As String, ByVal backupPath As String) As Boolean
    End Function

    Public Shared Sub BackupData()
    End Sub
#End Region
End Class
