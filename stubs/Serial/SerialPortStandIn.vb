' Stand-in for System.IO.Ports.SerialPort on Mono, for clsReadRFiD, clsScannerSerialPort, clsSerialPort and
' frmRFIDReaderView.
' Mono's own SerialPort cannot serve them here: its Open fails on a pseudo-terminal ("Inappropriate ioctl for
' device": it sets the DTR line, which a pty lacks) and it never raises DataReceived. This one opens the port
' path as a file, sets it raw with stty (reads wait at most 0.1 s, so Close ends the reader), reads on a
' background thread and raises DataReceived for each piece received. Baud rate and the other line settings
' only hold their values (a pty has none).
Imports System.IO.Ports

Public Class SerialPortStandIn
    Implements IDisposable

    Public Event DataReceived As SerialDataReceivedEventHandler

    Public Property PortName As String
    Public Property BaudRate As Integer = 9600
    Public Property DataBits As Integer = 8
    Public Property StopBits As StopBits = StopBits.One
    Public Property Handshake As Handshake = Handshake.None
    Public Property Parity As Parity = Parity.None
    Public Property ReadTimeout As Integer
    Public Property WriteTimeout As Integer

    Private mStream As IO.FileStream
    Private mReader As Threading.Thread
    Private ReadOnly mReceived As New Text.StringBuilder

    Public Sub New()
    End Sub

    ''' <summary>The designer's form (frmRFIDReaderView) passes its components; the port is not one of them.</summary>
    Public Sub New(ByVal container As ComponentModel.IContainer)
    End Sub

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return mStream IsNot Nothing
        End Get
    End Property

    Public Sub Open()
        Dim stream As New IO.FileStream(PortName, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        Dim psi As New Diagnostics.ProcessStartInfo("stty", "-F """ & PortName & """ raw -echo min 0 time 1")
        psi.UseShellExecute = False
        Using p As Diagnostics.Process = Diagnostics.Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then
                stream.Dispose()
                Throw New IO.IOException("Cannot set up " & PortName)
            End If
        End Using
        mStream = stream
        mReader = New Threading.Thread(AddressOf ReadLoop)
        mReader.IsBackground = True
        mReader.Start(stream)
    End Sub

    Private Sub ReadLoop(ByVal state As Object)
        Dim stream As IO.FileStream = CType(state, IO.FileStream)
        Dim buffer(255) As Byte
        Try
            Do While stream Is mStream
                Dim n As Integer = stream.Read(buffer, 0, buffer.Length)
                If n > 0 Then
                    SyncLock mReceived
                        mReceived.Append(Text.Encoding.ASCII.GetString(buffer, 0, n))
                    End SyncLock
                    RaiseEvent DataReceived(Me, Nothing)
                End If
            Loop
        Catch ex As Exception
            ' The port was closed during a read.
        End Try
    End Sub

    Public Sub Write(ByVal strText As String)
        Dim bytes() As Byte = Text.Encoding.ASCII.GetBytes(strText)
        mStream.Write(bytes, 0, bytes.Length)
        mStream.Flush()
    End Sub

    Public ReadOnly Property BytesToRead As Integer
        Get
            SyncLock mReceived
                Return mReceived.Length
            End SyncLock
        End Get
    End Property

    Public Function ReadChar() As Integer
        SyncLock mReceived
            Dim c As Char = mReceived(0)
            mReceived.Remove(0, 1)
            Return AscW(c)
        End SyncLock
    End Function

    Public Function ReadExisting() As String
        SyncLock mReceived
            Dim s As String = mReceived.ToString()
            mReceived.Clear()
            Return s
        End SyncLock
    End Function

    Public Sub DiscardInBuffer()
        SyncLock mReceived
            mReceived.Clear()
        End SyncLock
    End Sub

    Public Sub Close()
        Dim stream As IO.FileStream = mStream
        mStream = Nothing
        If stream Is Nothing Then Return
        ' The reader leaves within a read's 0.1 s, so it takes nothing meant for the next Open.
        mReader.Join()
        stream.Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
    End Sub

End Class
