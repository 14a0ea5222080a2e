Imports System.IO.Ports
''' <summary>
''' Summary description for clsReadRFiD
''' </summary>
Public Class clsReadRFiD
    Private WithEvents commPort As New SerialPortStandIn()

    Private strSerialPortName As String

    Private strSerialBaudRate As String
    Private strSerialDatabit As String
    Private strSerialStopBit As String
    Private strSerialHandshake As String
    Private strParity As String
    Private blnRead As Boolean
    Private strData As String
    Private ReadOnly objDataLock As New Object()
    Public strRFiDData As String

    Public Sub New()

        Me.strSerialPortName = clsAppconfigSettings.ReadSetting("RFiDPortName")

        Me.strSerialBaudRate = clsAppconfigSettings.ReadSetting("RFiDBaudRate")
        Me.strSerialDatabit = clsAppconfigSettings.ReadSetting("RFiDDatabit")
        Me.strSerialStopBit = clsAppconfigSettings.ReadSetting("RFiDStopBit")
        Me.strSerialHandshake = clsAppconfigSettings.ReadSetting("RFiDHandshake")
        Me.strParity = clsAppconfigSettings.ReadSetting("RFiDParity")

        commPort.ReadTimeout = 500
        commPort.WriteTimeout = 500

    End Sub
    Private Function ConnectSerialPort() As Boolean
        Try
            If Not (commPort.IsOpen) Then
                commPort.PortName = Me.strSerialPortName
                commPort.BaudRate = CInt(Me.strSerialBaudRate)
                commPort.DataBits = CInt(Me.strSerialDatabit)
                Select Case (Me.strSerialStopBit)
                    Case "1"
                        commPort.StopBits = StopBits.One
                    Case "2"
                        commPort.StopBits = StopBits.Two
                End Select
                Select Case (Me.strSerialHandshake)
                    Case "None"
                        commPort.Handshake = Handshake.None
                    Case "XOnXOff"
                        commPort.Handshake = Handshake.XOnXOff
                    Case "Hardware"
                        commPort.Handshake = Handshake.RequestToSend
                End Select
                Select Case (Me.strParity)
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

                commPort.Open()
                Return True
            End If
        Catch ex As Exception
            strRFiDData = ""
            Return False
        End Try
    End Function
    Public Event DataReceived(ByVal strData As String)

    Private Sub commPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles commPort.DataReceived
        If (commPort.BytesToRead() > 0) Then
            'Reading the port for data.
            Dim i As Integer
            For i = 0 To commPort.BytesToRead() - 1
                Dim intData As Integer
                intData = commPort.ReadChar()
                SyncLock objDataLock
                    strData = strData + Chr(intData)
                End SyncLock
            Next
        End If
    End Sub
    Public Function MonitorSerialPort() As String
        Dim sleeptime As Integer = 500
        Dim maxAttempts As Integer = 20
        Dim attempts As Integer = 0
        Try
            If (ConnectSerialPort()) Then
                blnRead = True
                strRFiDData = ""
                Do
                    SyncLock objDataLock
                        strData = ""
                    End SyncLock
                    If blnRead Then
                        Application.DoEvents()
                        commPort.Write("@ru" & Chr(13)) ' request Id
                        blnRead = False
                    End If
                    System.Threading.Thread.Sleep(sleeptime) 'delay in ms
                    Application.DoEvents()
                    SyncLock objDataLock
                        If Not String.IsNullOrEmpty(strData) Then
                            strData = Trim(strData)
                            If strData.Length < 7 Then
                                blnRead = True
                                Continue Do
                            End If
                            'input ru * x04 05 ffffffffffff 09 * 16  ff ffffffffffffffffffff ffff00000000000000000000000000 ffff cd 0d
                            strRFiDData = Mid(strData, 3)
                            Exit Do
                        Else
                            ' Only polls with no answer at all count towards the limit.
                            attempts += 1
                            blnRead = True
                        End If
                    End SyncLock
                Loop While attempts < maxAttempts
            End If

        Catch ex As Exception

            MessageBox.Show("MonitorSerialPort- " + ex.Message)
        End Try
        commPort.Close()
        Return strRFiDData
    End Function
End Class
