' Stand-in for the desktop access library to the handheld's SQL CE database (Primeworks.DesktopSqlCe):
' SqlCeConnection, SqlCeCommand and SqlCeDataAdapter as mdlPrimeworksInterface uses them. The device's
' database is the MariaDB database AssetDevice (schema in stubs/device.sql), reached through MySqlConnector
' with the connection string the program gives. Each statement passes SqlTranslate.ToMariaDB, which also quotes
' the device table name Condition, a reserved word in MariaDB.
Imports MySqlConnector

Namespace Primeworks.DesktopSqlCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Connection As MySqlConnection

        Public Sub New(ByVal connectionString As String)
            Connection = New MySqlConnection(connectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub

    End Class

    Public Class SqlCeCommand

        Private ReadOnly mCommand As MySqlCommand

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            mCommand = New MySqlCommand(SqlTranslate.ToMariaDB(commandText), connection.Connection)
        End Sub

        Public ReadOnly Property Parameters() As MySqlParameterCollection
            Get
                Return mCommand.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return mCommand.ExecuteNonQuery()
        End Function

    End Class

    Public Class SqlCeDataAdapter

        Private ReadOnly mAdapter As MySqlDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal connection As SqlCeConnection)
            mAdapter = New MySqlDataAdapter(SqlTranslate.ToMariaDB(selectCommandText), connection.Connection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return mAdapter.Fill(dataSet)
        End Function

    End Class

End Namespace
