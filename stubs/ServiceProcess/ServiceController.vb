' Stand-in for System.ServiceProcess.ServiceController, the Windows service list, for clsEmail's SMTP service check.
' Mono on Linux doesn't implement the service list (GetServices throws NotImplementedException). This one stands in
' for this machine's list: the one service it knows is the local mail service, "smtpsvc", which is Running when a
' mail server answers on 127.0.0.1 port 25 (connected each time Status is asked) and Stopped otherwise. It can't be
' started here: Start throws, as for a service that can't be started.
Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        Running = 4
    End Enum

    Public Class ServiceController

        Private ReadOnly _name As String

        Private Sub New(ByVal name As String)
            _name = name
        End Sub

        Public Shared Function GetServices() As ServiceController()
            Return {New ServiceController("smtpsvc")}
        End Function

        Public ReadOnly Property ServiceName As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Using client As New Net.Sockets.TcpClient
                    Try
                        client.Connect("127.0.0.1", 25)
                        Return ServiceControllerStatus.Running
                    Catch ex As Net.Sockets.SocketException
                        Return ServiceControllerStatus.Stopped
                    End Try
                End Using
            End Get
        End Property

        Public Sub Start()
            Throw New InvalidOperationException("Cannot start service " & _name & " on computer '.'.")
        End Sub

    End Class

End Namespace
