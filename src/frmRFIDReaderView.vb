' Lets the user control a serial-connected RFID reader from explorer-bar items. Connect opens
' SerialPort1 at 9600 baud on a port name read from app settings. Send Data polls the reader with
' "@ru" up to three times and shows the reply once two consecutive replies match. Close Port
' closes the port. HexToByte reports its outcome through the shared fields _msg, _type and write,
' and SetPortName picks a port name through the console.
Imports System.IO.Ports
Imports Infragistics.Win.UltraWinExplorerBar
Partial Public Class frmRFIDReaderView

#Region "Variable Declaration"

    Public Enum MessageType
        Incoming
        Outgoing
        Normal
        Warning
        [Error]
    End Enum

    Public Enum TransmissionType
        Text
        Hex
    End Enum

    Private _baudRate As String = String.Empty

    Private _parity As String = String.Empty

    Private _stopBits As String = String.Empty

    Private _dataBits As String = String.Empty

    Private _portName As String = String.Empty

    Private _transType As TransmissionType

    Private _displayWindow As RichTextBox

    Private _msg As String

    Private _type As MessageType

    ''' <summary>
    ''' Set True after a successful hex conversion and False when the input has an odd digit count.
    ''' </summary>
    Private write As Boolean = True

#End Region 'Variable Declarations

#Region "Constructor"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="frmRFIDReaderView"/> class.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub


#End Region 'Constructor

#Region "Methods"

    ''' <summary>
    ''' Hexadecimal converter
    ''' </summary>
    ''' <param name="msg">The MSG.</param>
    ''' <returns>Byte()</returns>
    Private Function HexToByte(ByVal msg As String) As Byte()
        ' The even-length check runs after spaces are removed. "0A1B" yields two bytes, &H0A and
        ' &H1B.
        If msg.Replace(" ", "").Length Mod 2 = 0 Then
            _msg = msg.Replace(" ", "")
            ' "/" is floating-point division here, but the even length keeps it exact, so the
            ' upper bound length/2 - 1 gives length/2 elements.
            Dim comBuffer(_msg.Length / 2 - 1) As Byte
            For i As Integer = 0 To _msg.Length - 1 Step 2
                ' Each pair of characters is parsed as base 16. A non-hex pair such as "ZZ" makes
                ' Convert.ToByte throw a FormatException.
                comBuffer(i / 2) = Convert.ToByte(_msg.Substring(i, 2), 16)
            Next i
            write = True
            Return (comBuffer)
        Else
            ' On odd input, _msg holds the error text instead of the digits, and callers get
            ' Nothing instead of an array.
            _msg = "Invalid format"
            _type = MessageType.Error
            write = False
            Return Nothing
        End If
    End Function


    Public Function SetPortName(ByVal defaultPortName As String) As String
        Dim portName As String

        Console.WriteLine("Available Ports:")

        For Each s As String In SerialPort.GetPortNames()
            Console.WriteLine("   {0}", s)
        Next

        Console.Write("COM port({0}): ", defaultPortName)
        portName = Console.ReadLine()

        ' An empty reply keeps the default. A Nothing from end of input also matches, because VB
        ' compares Nothing as equal to "".
        If portName = "" Then
            portName = defaultPortName
        End If
        Return portName
    End Function
#End Region 'Methods

    ''' <summary>
    ''' Any exception from these port operations is caught and shown as a message box, for example
    ''' opening a port that is already open, or a ReadChar timeout.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(sender As Object, e As ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Key
                Case "Connect"
                    ' Limits each ReadChar below to 5000 ms before it throws a TimeoutException.
                    SerialPort1.ReadTimeout = 5000

                    ' set com port; change if needed.
                    SerialPort1.PortName = clsAppconfigSettings.ReadSetting("RFiDPortName")

                    'enter the relevant Baud rate 
                    SerialPort1.BaudRate = "9600"
                    ' Now open the serial port
                    SerialPort1.Open()
                Case "Send Data"
                    Const WaitForSerialDataMs As Integer = 500 ' wait for 500 msec
                    Dim count As Integer
                    Dim x As Integer
                    ' Starts as Nothing. VB string concatenation treats Nothing as empty, so the
                    ' first append works.
                    Dim receivedStr As String


                    Dim Msg1 As String
                    Dim msg2 As String
                    Dim msg3 As String

                    For i As Integer = 1 To 3
                        ' Write data to the COM port
                        SerialPort1.Write("@ru" & vbCr)
                        ' DoEvents lets the form repaint between polls, but the Sleep calls still
                        ' block the UI thread for about one second per poll.
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(WaitForSerialDataMs)

                        ' Read the data
                        If SerialPort1.BytesToRead > 0 Then
                            ' The bound is fixed when the loop starts, so bytes that arrive
                            ' mid-read wait for DiscardInBuffer.
                            For x = 0 To SerialPort1.BytesToRead - 1
                                count = SerialPort1.ReadChar
                                receivedStr = receivedStr & Chr(count)
                            Next x
                            receivedStr = Replace(receivedStr, "+ ", "")

                            ' Replies "A1","A1" show A1 after the second poll. Replies
                            ' "A1","B2","B2" show B2 after the third. If all three differ, nothing
                            ' is shown.
                            Select Case i
                                Case 1
                                    Msg1 = receivedStr
                                    receivedStr = ""
                                Case 2
                                    msg2 = receivedStr
                                    receivedStr = ""
                                    If Msg1 = msg2 Then
                                        MessageBox.Show(Msg1)
                                        Exit For
                                    End If
                                Case 3
                                    msg3 = receivedStr
                                    receivedStr = ""
                                    If msg2 = msg3 Then
                                        MessageBox.Show(msg2)
                                        Exit For
                                    End If
                            End Select
                        End If
                        ' Drops leftover input so the next poll only sees its own reply.
                        SerialPort1.DiscardInBuffer()

                        ' Wait before repeating transmit
                        System.Threading.Thread.Sleep(WaitForSerialDataMs)
                    Next i

                Case "Close Port"
                    SerialPort1.Close()

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
