Imports System.IO.Ports
Imports System.Threading

Public Class clsSerialPort
    ''' <summary>
    ''' Opened once in the constructor and left open. Its handler appends each received character to
    ''' strData under objDataLock.
    ''' </summary>
    Private WithEvents commPort As New SerialPortStandIn

    Private strSerialPortName As String
    Private strSerialBaudRate As String
    Private strSerialDatabit As String
    Private strSerialStopBit As String
    Private strSerialHandshake As String
    Private strParity As String
    Private blnRead As Boolean
    Private strData As String
    ''' <summary>
    ''' Guards strData, which the port's event thread writes and the polling thread clears and
    ''' reads.
    ''' </summary>
    Private objDataLock As New Object
#Region "DataRecieved Event"

    Public Event DataRecieved(ByRef strData As String)

#End Region

    ''' <summary>
    ''' Polling thread running MonitorSerialPort. The constructor starts it only if the port opened,
    ''' and StartPoll replaces it after it has ended.
    ''' </summary>
    Private tPollPort As New Thread(AddressOf MonitorSerialPort)

    Public Sub New()
        strSerialPortName = clsAppconfigSettings.ReadSetting("SerialPortName")
        strSerialBaudRate = clsAppconfigSettings.ReadSetting("SerialBaudRate")
        strSerialDatabit = clsAppconfigSettings.ReadSetting("SerialDatabit")
        strSerialStopBit = clsAppconfigSettings.ReadSetting("strSerialStopBit")
        strSerialHandshake = clsAppconfigSettings.ReadSetting("SerialHandshake")
        strParity = clsAppconfigSettings.ReadSetting("Parity")

        commPort.ReadTimeout = 500
        commPort.WriteTimeout = 500
        If ConnectSerialPort() Then
            tPollPort.Start()
        End If
    End Sub


    ''' <summary>
    ''' Starts a new poller only when the port is open and none is running, so repeated calls don't
    ''' create a second thread.
    ''' </summary>
    Public Sub StartPoll()

        If commPort.IsOpen AndAlso Not tPollPort.IsAlive Then
            tPollPort = New Thread(AddressOf MonitorSerialPort)
            tPollPort.Start()
        End If

    End Sub


    ''' <summary>
    ''' Ends polling by aborting the thread, which is the only way MonitorSerialPort's loop stops;
    ''' Dispose then waits for it with Join.
    ''' </summary>
    Public Sub StopPoll()

        tPollPort.Abort()

    End Sub

    Private Sub MonitorSerialPort()

        blnRead = True
        While (1)
            'powermax write
            SyncLock objDataLock
                ' Clearing at the start of each pass drops anything received during the previous
                ' pass's waits.
                strData = ""
            End SyncLock
            If blnRead Then
                Application.DoEvents()
                commPort.Write("@ru" & vbCr)
                ' False means a command is outstanding. A pass with an empty or short reply sets
                ' it back to True, so the command is sent again on the next pass.
                blnRead = False
            End If
            Thread.Sleep(500)

            Dim strReceived As String
            SyncLock objDataLock
                strData = Trim(strData)
                strReceived = strData
            End SyncLock
            If Not String.IsNullOrEmpty(strReceived) Then
                ' A trimmed reply shorter than 4 characters does not count as a reading and causes
                ' a resend. For example, "OK" (2 characters) resends, while "1234" raises the
                ' event.
                If strReceived.Length < 4 Then
                    blnRead = True
                Else
                    ' Raised on the polling thread, so handlers run there and not on the UI
                    ' thread.
                    RaiseEvent DataRecieved(strReceived)
                    ' After a reading, the thread waits 5 s with blnRead still False. The next
                    ' pass sends nothing, and unless data comes within its 500 ms, the pass after
                    ' that sends the command again.
                    Thread.Sleep(5000)
                End If

            Else
                blnRead = True
            End If


        End While

    End Sub

    Private Sub commPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles commPort.DataReceived
        If commPort.BytesToRead > 0 Then
            Dim Ic As Integer
            ' The loop bound is evaluated once, so bytes arriving during the loop are left for the
            ' next event.
            For i As Integer = 0 To commPort.BytesToRead - 1
                Ic = commPort.ReadChar()

                SyncLock objDataLock
                    strData = strData & Chr(Ic)
                End SyncLock
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stops and joins the polling thread first, so it has finished before the port is closed and
    ''' disposed.
    ''' </summary>
    Public Sub Dispose()
        If tPollPort.IsAlive Then
            StopPoll()
            tPollPort.Join()
        End If
        commPort.Close()
        commPort.Dispose()
    End Sub

    ''' <summary>
    ''' Configures and opens the port without checking whether it is already open. Returns True
    ''' after Open succeeds and False on any exception, including text that can't be converted for
    ''' baud rate or data bits.
    ''' </summary>
    Private Function ConnectSerialPort() As Boolean
        Try
            'Set the port to the  Serial port 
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
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
