' Stand-in for the desktop-to-handheld link library (OpenNETCF.Desktop.Communication): RAPI and its
' ActiveSync, as frmDataTransfer and mdlPrimeworksInterface use them. The device is the MariaDB database
' named by the connection string given to RAPI; Connected is True while that database answers. ActiveSync
' checks it every second and raises Active when it starts to answer and Disconnect when it stops.
' Disconnect leaves nothing to close: the next check of Connected asks the database again.
Imports MySqlConnector

Namespace OpenNETCF.Desktop.Communication

    Public Class RAPI

        Private ReadOnly mConnectionString As String
        Private mActiveSync As ActiveSync

        Public Sub New(ByVal deviceConnectionString As String)
            Dim csb As New MySqlConnectionStringBuilder(deviceConnectionString)
            csb.ConnectionTimeout = 2
            csb.Pooling = False
            mConnectionString = csb.ConnectionString
        End Sub

        Public ReadOnly Property Connected() As Boolean
            Get
                Try
                    Using conn As New MySqlConnection(mConnectionString)
                        conn.Open()
                        Return True
                    End Using
                Catch
                    Return False
                End Try
            End Get
        End Property

        Public ReadOnly Property ActiveSync() As ActiveSync
            Get
                If mActiveSync Is Nothing Then mActiveSync = New ActiveSync(Me)
                Return mActiveSync
            End Get
        End Property

        Public Sub Disconnect()
        End Sub

    End Class

    Public Class ActiveSync

        Public Event Active()
        Public Event Disconnect()

        Private ReadOnly mRapi As RAPI
        Private ReadOnly mTimer As System.Threading.Timer
        Private mWasConnected As Boolean

        Friend Sub New(ByVal rapi As RAPI)
            mRapi = rapi
            mTimer = New System.Threading.Timer(AddressOf Check, Nothing, 1000, System.Threading.Timeout.Infinite)
        End Sub

        Private Sub Check(ByVal state As Object)
            Dim blnConnected As Boolean = mRapi.Connected
            If blnConnected <> mWasConnected Then
                mWasConnected = blnConnected
                If blnConnected Then
                    RaiseEvent Active()
                Else
                    RaiseEvent Disconnect()
                End If
            End If
            mTimer.Change(1000, System.Threading.Timeout.Infinite)
        End Sub

    End Class

End Namespace
