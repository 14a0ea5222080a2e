' A dialog that lets the user choose the serial port, baud rate, data bits, stop bits, handshake
' and parity, and stores each choice as an RFiD-prefixed application setting. On load, each combo
' box is first bound to a one-column string DataTable of choices, and then its Text is set from
' the stored setting. Saving checks the combos in a fixed order and writes each value as soon as
' it passes, then offers to end the program. ReadSetting and WriteSetting are used unqualified
' because of the Imports of clsAppconfigSettings.
Imports Infragistics.Win.UltraWinGrid
Imports System.IO.Ports
Imports ValtatiaAssetBusinessFramework.clsAppconfigSettings
Public Class frmSerialPortConfiguration
    ''' <summary>
    ''' The choice lists are bound before ReadSettings runs, so the stored values are applied to
    ''' combos that already hold their options.
    ''' </summary>
    Private Sub frmSerialPortConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateComboBoxes()
        ReadSettings()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		SaveSettings()
	End Sub
    ''' <summary>
    ''' Each combo gets its own new DataTable, named after the one column it holds, so no table is
    ''' shared between combos.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        cmbPortName.DataSource = GetPortName()
        cmbBaudRate.DataSource = GetBaudRate()
        cmbDataBits.DataSource = GetDataBits()
        cmbStopBits.DataSource = GetStopBitsTable()
        cmbHandshake.DataSource = GetHandshakeTable()
        cmbParity.DataSource = GetParityTable()
    End Sub
    ''' <summary>
    ''' Builds the port list from whatever ports the system reports at load time. With no ports
    ''' present, the table has no rows, and the combo still receives the stored port name from
    ''' ReadSettings.
    ''' </summary>
    Private Function GetPortName() As DataTable
        Dim dt As DataTable = New DataTable("PortName")
        Dim dc As DataColumn = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "PortName"
        dc.AutoIncrement = False
        dc.ReadOnly = False
        dc.Unique = False
        dt.Columns.Add(dc)

        Dim dr As DataRow
        ' Names are added in the order SerialPort.GetPortNames returns them and are not sorted.
        For Each sPortName As String In SerialPort.GetPortNames
            dr = dt.NewRow
            dr("PortName") = sPortName
            dt.Rows.Add(dr)
        Next  ' portname
        Return dt
    End Function
    ''' <summary>
    ''' A fixed list of eleven baud rates, kept as strings because the combo Text is saved verbatim.
    ''' For example, choosing 9600 stores the text "9600" under RFiDBaudRate.
    ''' </summary>
    Private Function GetBaudRate() As DataTable
        Dim dt As DataTable = New DataTable("BaudRate")
        Dim dc As DataColumn = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "BaudRate"
        dc.AutoIncrement = False
        dc.ReadOnly = False
        dc.Unique = False
        dt.Columns.Add(dc)

        Dim dr As DataRow

        dr = dt.NewRow
        dr("BaudRate") = "1200"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "1800"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "2400"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "4800"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "7200"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "9600"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "14400"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "19200"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "38400"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "57600"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("BaudRate") = "115200"
        dt.Rows.Add(dr)
        Return dt
    End Function
    ''' <summary>
    ''' Only 7 and 8 data bits are offered.
    ''' </summary>
    Private Function GetDataBits() As DataTable
        Dim dt As DataTable = New DataTable("DataBits")
        Dim dc As DataColumn = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "DataBits"
        dc.AutoIncrement = False
        dc.ReadOnly = False
        dc.Unique = False
        dt.Columns.Add(dc)

        Dim dr As DataRow

        dr = dt.NewRow
        dr("DataBits") = "7"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("DataBits") = "8"
        dt.Rows.Add(dr)

        Return dt
    End Function
    ''' <summary>
    ''' Only 1 and 2 stop bits are offered.
    ''' </summary>
    Private Function GetStopBitsTable() As DataTable
        Dim dt As DataTable = New DataTable("StopBits")
        Dim dc As DataColumn = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "StopBits"
        dc.AutoIncrement = False
        dc.ReadOnly = False
        dc.Unique = False
        dt.Columns.Add(dc)

        Dim dr As DataRow

        dr = dt.NewRow
        dr("StopBits") = "1"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("StopBits") = "2"
        dt.Rows.Add(dr)

        Return dt
    End Function
    ''' <summary>
    ''' The handshake names are stored exactly as written here. Whatever reads RFiDHandshake must
    ''' accept these three spellings.
    ''' </summary>
    Private Function GetHandshakeTable() As DataTable
        Dim dt As DataTable = New DataTable("Handshake")
        Dim dc As DataColumn = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "Handshake"
        dc.AutoIncrement = False
        dc.ReadOnly = False
        dc.Unique = False
        dt.Columns.Add(dc)

        Dim dr As DataRow

        dr = dt.NewRow
        dr("Handshake") = "None"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Handshake") = "XOnXOff"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Handshake") = "Hardware"
        dt.Rows.Add(dr)

        Return dt
    End Function
    ''' <summary>
    ''' The five parity names are stored exactly as written, like the handshake names.
    ''' </summary>
    Private Function GetParityTable() As DataTable
        Dim dt As DataTable = New DataTable("Parity")
        Dim dc As DataColumn = New DataColumn
        dc.DataType = System.Type.GetType("System.String")
        dc.ColumnName = "Parity"
        dc.AutoIncrement = False
        dc.ReadOnly = False
        dc.Unique = False
        dt.Columns.Add(dc)

        Dim dr As DataRow

        dr = dt.NewRow
        dr("Parity") = "None"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Parity") = "Odd"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Parity") = "Even"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Parity") = "Mark"
        dt.Rows.Add(dr)

        dr = dt.NewRow
        dr("Parity") = "Space"
        dt.Rows.Add(dr)

        Return dt

    End Function
	''' <summary>
	''' The checks run in the order port, baud, data bits, stop bits, handshake, parity, and each
	''' valid value is written before the next one is checked. For example, if port and baud are
	''' filled but data bits is empty, RFiDPortName and RFiDBaudRate are already saved when the
	''' data-bits message appears, and the last four keys keep their old values.
	''' </summary>
	Private Sub SaveSettings()
		Try

			' Only an empty combo Text is rejected. Any typed text, even text not in the list, is
			' written as-is.
			If String.IsNullOrEmpty(cmbPortName.Text) Then
				MessageBox.Show("You have not selected a serial port.", "Serial Port Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return
			Else
                WriteSetting("RFiDPortName", cmbPortName.Text)
			End If

            If String.IsNullOrEmpty(cmbBaudRate.Text) Then
                MessageBox.Show("You have not selected a serial baud rate.", "Baud Rate", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                WriteSetting("RFiDBaudRate", cmbBaudRate.Text)
            End If

            If String.IsNullOrEmpty(cmbDataBits.Text) Then
                MessageBox.Show("You have not selected a serial data bit.", "Data Bit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                ' The keys are the RFiD* ones that clsReadRFiD reads. ReadSettings uses the same
                ' spellings, so renaming a key here means renaming it there too.
                WriteSetting("RFiDDatabit", cmbDataBits.Text)
            End If

            If String.IsNullOrEmpty(cmbStopBits.Text) Then
                MessageBox.Show("You have not selected a serial stop bit.", "Stop Bit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                WriteSetting("RFiDStopBit", cmbStopBits.Text)
            End If

            If String.IsNullOrEmpty(cmbHandshake.Text) Then
                MessageBox.Show("You have not selected a serial handshaking.", "Handshaking", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                WriteSetting("RFiDHandshake", cmbHandshake.Text)
            End If

            If String.IsNullOrEmpty(cmbParity.Text) Then
                MessageBox.Show("You have not selected a serial parity.", "Parity", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                WriteSetting("RFiDParity", cmbParity.Text)
            End If

            ' Both answers come after every setting has been written. Yes ends the whole
            ' application, and No only closes this dialog, leaving the rest of the program on the
            ' old settings until it restarts.
            If MessageBox.Show("Setting will take affect when you restart program. Do you want to restart program now?", "Restart Program", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Application.Exit()
            Else
                Me.Close()
            End If

        Catch ex As System.Exception
            ' An exception from any WriteSetting call lands here, and the keys written before it
            ' stay saved. The dialog stays open so the user can retry.
            MsgBox("Error updating serial port config : " & ex.Message)

        End Try
	End Sub
    ''' <summary>
    ''' Reads the same six keys that SaveSettings writes and puts each one into its combo's Text, so
    ''' the dialog opens showing the current configuration.
    ''' </summary>
    Private Sub ReadSettings()
		Try
            Dim strSerialPortName As String
            Dim strSerialBaudRate As String
            Dim strSerialDataBit As String
            Dim strSerialStopBit As String
            Dim strSerialHandshake As String
            Dim strParity As String

			strSerialPortName = ReadSetting("RFiDPortName")
			cmbPortName.Text = strSerialPortName

            strSerialBaudRate = ReadSetting("RFiDBaudRate")
            cmbBaudRate.Text = strSerialBaudRate

            strSerialDataBit = ReadSetting("RFiDDatabit")
            cmbDataBits.Text = strSerialDataBit

            strSerialStopBit = ReadSetting("RFiDStopBit")
            cmbStopBits.Text = strSerialStopBit

            strSerialHandshake = ReadSetting("RFiDHandshake")
            cmbHandshake.Text = strSerialHandshake

            strParity = ReadSetting("RFiDParity")
            cmbParity.Text = strParity

		Catch ex As System.Exception
            ' If one read throws, the remaining combos are not filled, while the ones filled
            ' before the failure keep their values.
            MsgBox("Error updating serial port config : " & ex.Message)

		End Try
	End Sub

End Class
