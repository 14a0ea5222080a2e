Imports Primeworks.DesktopSqlCe
Imports OpenNETCF.Desktop.Communication
Imports MySqlConnector

''' <summary>
''' The program's link to the handheld: its database connection (strSqlCeConnString, from the
''' SqlCeConnectionString setting), the device link (x_rapi) and the connection state that the
''' ActiveSync events keep in synchronised for frmDataTransfer's timer.
''' </summary>
Module mdlPrimeworksInterface

    Public strSqlCeConnString As String = System.Configuration.ConfigurationManager.AppSettings("SqlCeConnectionString")
    Public x_rapi As New RAPI(strSqlCeConnString)
    ''' <summary>
    ''' frmDataTransfer assigns x_rapi.ActiveSync here, which hooks the handlers below.
    ''' </summary>
    Public WithEvents x_Activesync As ActiveSync
    Public synchronised As connStatus
    ''' <summary>
    ''' Set from the DownloadLoop and Delay settings before a sync: how many times a device
    ''' connection is tried, and the milliseconds between tries.
    ''' </summary>
    Public gintLoop As Integer
    Public gintDelay As Integer

    Private Sub x_Activesync_Active() Handles x_Activesync.Active
        synchronised = connStatus.Connected
    End Sub

    Private Sub x_Activesync_Disconnect() Handles x_Activesync.Disconnect
        synchronised = connStatus.JustDisconnected
    End Sub

    Public Function openSqlCeConnection(ByVal strConnString As String) As SqlCeConnection
        Dim conn As New SqlCeConnection(strConnString)
        Dim intTry As Integer = 1
        Do
            Try
                conn.Open()
                Return conn
            Catch ex As Exception
                If intTry >= gintLoop Then
                    conn.Dispose()
                    Throw
                End If
                intTry += 1
                System.Threading.Thread.Sleep(gintDelay)
            End Try
        Loop
    End Function

    Public Sub closeSqlCeConnection(ByVal conn As SqlCeConnection)
        conn.Close()
    End Sub

    Public Function returnDataset(ByVal conn As SqlCeConnection, ByVal strSQL As String) As DataSet
        Dim ds As New DataSet
        Dim da As New SqlCeDataAdapter(strSQL, conn)
        da.Fill(ds)
        Return ds
    End Function

    Public Sub clearTable(ByVal conn As SqlCeConnection, ByVal strTable As String)
        Dim cmd As New SqlCeCommand("DELETE FROM " & strTable, conn)
        cmd.ExecuteNonQuery()
    End Sub

    Public Function SQLCEExecuteNonQuery(ByVal strConnString As String, ByVal strSQL As String) As Integer
        Using conn As SqlCeConnection = openSqlCeConnection(strConnString)
            Dim cmd As New SqlCeCommand(strSQL, conn)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Copies the rows of strCommandText, run on the desktop database, into the device table
    ''' strTable; each result column goes to the device column of the same name.
    ''' </summary>
    Public Sub FillDeviceDatabase(ByVal strSQLConnString As String, ByVal strDeviceConnString As String, ByVal strTable As String, ByVal strCommandText As String)
        Dim dt As New DataTable
        Using sqlConn As New MySqlConnection(strSQLConnString)
            Dim da As New MySqlDataAdapter(SqlTranslate.ToMariaDB(strCommandText), sqlConn)
            da.Fill(dt)
        End Using

        Dim strColumns As String = String.Join(", ", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Dim strValues As String = String.Join(", ", dt.Columns.Cast(Of DataColumn).Select(Function(c) "@p" & c.Ordinal))
        Dim strInsert As String = "INSERT INTO " & strTable & " (" & strColumns & ") VALUES (" & strValues & ")"

        Using conn As SqlCeConnection = openSqlCeConnection(strDeviceConnString)
            For Each dr As DataRow In dt.Rows
                Dim cmd As New SqlCeCommand(strInsert, conn)
                For Each dc As DataColumn In dt.Columns
                    cmd.Parameters.AddWithValue("@p" & dc.Ordinal, dr(dc))
                Next
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

End Module
