Imports System.IO.Ports
Imports System.Threading

Public Class clsScannerSerialPort
#Region "commPort"
    ''' <summary>
    ''' The port's DataReceived event feeds text into strData. ConnectSerialPort opens the port, and
    ''' every MonitorSerialPort call closes it at its end.
    ''' </summary>
    Private WithEvents commPort As New SerialPortStandIn
#End Region

#Region "Variblesdeclaration"

    Private strSerialPortName As String
    Private strSerialBaudRate As String
    Private strSerialDatabit As String
    Private strSerialStopBit As String
    Private strSerialHandshake As String
    Private strParity As String
    Private blnRead As Boolean
    ''' <summary>
    ''' Buffer shared by two threads: the port's event handler appends to it and MonitorSerialPort
    ''' polls it. Both sides use Volatile so each sees the other's latest write.
    ''' </summary>
    Private strData As String
    ''' <summary>
    ''' Holds the result of the last MonitorSerialPort call. If a later call opens the port but ends
    ''' without data, the previous value is returned again.
    ''' </summary>
    Public strSerialData As String
    ''' <summary>Set by Close, so a read that opens the port after it ends at once.</summary>
    Private blnClosed As Boolean
#End Region

#Region "DataRecieved Event"

    Public Event DataReceived(ByVal strData As String)

#End Region


    Public Sub New()
        'Read Global Values
        strSerialPortName = clsAppconfigSettings.ReadSetting("ScannerPortName")
        strSerialBaudRate = clsAppconfigSettings.ReadSetting("ScannerBaudRate")
        strSerialDatabit = clsAppconfigSettings.ReadSetting("ScannerDatabit")
        strSerialStopBit = clsAppconfigSettings.ReadSetting("ScannerStopBit")
        strSerialHandshake = clsAppconfigSettings.ReadSetting("ScannerHandshake")
        strParity = clsAppconfigSettings.ReadSetting("ScannerParity")

        commPort.ReadTimeout = 500
        commPort.WriteTimeout = 500
    End Sub

    ''' <summary>
    ''' Applies the settings only while the port is closed. Baud rate and data bits are converted
    ''' implicitly from strings. Stop-bit, handshake or parity text that matches no case leaves that
    ''' property unchanged. Returns True only after Open succeeds; any exception, including a failed
    ''' conversion, gives False. When the port is already open, no Return runs, so the result is
    ''' False.
    ''' </summary>
    Private Function ConnectSerialPort() As Boolean
        Try
            ' If Serial port is not open then open the port and set its required config
            If commPort.IsOpen = False Then
                commPort.PortName = strSerialPortName
                commPort.BaudRate = strSerialBaudRate
                commPort.DataBits = strSerialDatabit
                Select Case strSerialStopBit
                    Case "1"
                        commPort.StopBits = StopBits.One
                    Case "2"
                        commPort.StopBits = StopBits.Two
                End Select

                Select Case strSerialHandshake
                    Case "None"
                        commPort.Handshake = Handshake.None
                    Case "XOnXOff"
                        commPort.Handshake = Handshake.XOnXOff
                    Case "Hardware"
                        ' "Hardware" selects RTS/CTS flow control.
                        commPort.Handshake = Handshake.RequestToSend
                End Select

                Select Case strParity
                    Case "None"
                        commPort.Parity = Parity.None
                    Case "Odd"
                        commPort.Parity = Parity.Odd
                    Case "Even"
                        commPort.Parity = Parity.Even
                    Case "Mark"
                        commPort.Parity = Parity.Mark
                    Case "Space"
                        commPort.Parity = Parity.Space
                End Select

                'Open the Serial Port
                commPort.Open()
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub commPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles commPort.DataReceived
        If commPort.BytesToRead > 0 Then
            Dim strBytesRec As String
            strBytesRec = commPort.ReadExisting()
            ' Appends each chunk, so a scan that arrives across several events builds up in one
            ' string until MonitorSerialPort reads it.
            Volatile.Write(strData, Volatile.Read(strData) & strBytesRec)
        End If
    End Sub

    Public Sub Close()
        ' The flag is set before the port closes, so the wait loop in MonitorSerialPort, which
        ' checks both the flag and IsOpen, stops on its next pass.
        Volatile.Write(blnClosed, True)
        commPort.Close()
    End Sub

    ''' <summary>
    ''' Blocks the calling thread until the first data arrives or the port closes. It then returns
    ''' the text and closes the port, so each call reopens it.
    ''' </summary>
    Public Function MonitorSerialPort() As String
        Dim timeOut As Integer = 500
        Try
            If ConnectSerialPort() Then

                ' Cleared after opening so that only data received during this call counts.
                Volatile.Write(strData, "")
                Do
                    If Not String.IsNullOrEmpty(Volatile.Read(strData)) Then
                        ' The 100 ms pause lets the rest of a scan arrive. For example, a code
                        ' delivered in two chunks is returned whole if the second chunk comes
                        ' within 100 ms of the first.
                        Thread.Sleep(100)
                        strSerialData = Volatile.Read(strData)
                        Exit Do
                    End If
                Loop While commPort.IsOpen AndAlso Not Volatile.Read(blnClosed)
            Else
                ' A failed connection returns an empty string.
                strSerialData = ""
            End If
        Catch ex As Exception
            MessageBox.Show("MonitorSerialPort- " & ex.Message)
        End Try
        'Close the port
        commPort.Close()

        Return strSerialData
    End Function
End Class
