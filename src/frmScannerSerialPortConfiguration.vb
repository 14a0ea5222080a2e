''' <summary>
''' Lets the user choose serial-port parameters (port, baud rate, data bits, stop bits, handshake
''' and parity) from drop-down lists and stores them as the six "Scanner..." settings through
''' clsAppconfigSettings. On load, every combo box is first bound to a small one-column DataTable
''' and only then given its stored value. Saving walks the boxes in a fixed order and writes each
''' value as soon as it passes its empty check. It then offers to restart the application, since
''' nothing here applies the values to a port. ReadSettings and SaveSettings share only the setting
''' keys, which must stay spelled identically in both.
''' </summary>
Public Class frmScannerSerialPortConfiguration

    Private Sub frmScannerSerialPortConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: binding a DataSource moves the box to its first row, so running
        ' ReadSettings before PopulateComboBoxes would lose the stored values under the default
        ' selections.
        PopulateComboBoxes()
        ReadSettings()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' SaveSettings either closes or restarts the program, or it leaves this form open after
        ' showing a validation or error message.
        SaveSettings()
    End Sub
    Private Sub PopulateComboBoxes()
        ' Each source is a fresh DataTable built on every load, so the lists reflect conditions at
        ' the moment the form opens, not when the program started.
        Me.cmbPortName.DataSource = Me.GetPortName
        Me.cmbBaudRate.DataSource = Me.GetBaudRate
        Me.cmbDataBits.DataSource = Me.GetDataBits
        Me.cmbStopBits.DataSource = Me.GetStopBitsTable
        Me.cmbHandshake.DataSource = Me.GetHandshakeTable
        Me.cmbParity.DataSource = Me.GetParityTable
    End Sub
    ''' <summary>
    ''' Unlike the other lists, this one is dynamic; every other table is a fixed set of literal
    ''' strings.
    ''' </summary>
    Private Function GetPortName() As DataTable

        Dim dataColumn As DataColumn
        Dim dataRow As DataRow
        Dim dataTable As New DataTable("PortName")

        dataColumn = New DataColumn()
        dataColumn.DataType = Type.GetType("System.String")
        dataColumn.ColumnName = "PortName"
        dataColumn.AutoIncrement = False
        dataColumn.ReadOnly = False
        dataColumn.Unique = False
        dataTable.Columns.Add(dataColumn)

        Dim sVal As String
        ' Only ports present at load time are listed; with none, the table has no rows, and Save
        ' stops at the port-name check unless text is already in the box.
        For Each sVal In IO.Ports.SerialPort.GetPortNames
            dataRow = dataTable.NewRow()
            dataRow("PortName") = sVal
            dataTable.Rows.Add(dataRow)
        Next

        Return dataTable

    End Function
    ''' <summary>
    ''' The column is System.String, so each rate is stored as text exactly as listed, e.g. "9600",
    ''' not as a number.
    ''' </summary>
    Private Function GetBaudRate() As DataTable

        Dim dataColumn As DataColumn
        Dim dataRow As DataRow
        Dim dataTable As New DataTable("BaudRate")

        dataColumn = New DataColumn()
        dataColumn.DataType = Type.GetType("System.String")
        dataColumn.ColumnName = "BaudRate"
        dataColumn.AutoIncrement = False
        dataColumn.ReadOnly = False
        dataColumn.Unique = False
        dataTable.Columns.Add(dataColumn)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "1200"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "1800"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "2400"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "4800"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "7200"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "9600"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "14400"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "19200"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "38400"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "57600"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("BaudRate") = "115200"
        dataTable.Rows.Add(dataRow)

        Return dataTable

    End Function
    ''' <summary>
    ''' Only 7 and 8 are offered, so other data-bit values can reach the settings only through
    ''' ReadSettings text.
    ''' </summary>
    Private Function GetDataBits() As DataTable

        Dim dataColumn As DataColumn
        Dim dataRow As DataRow
        Dim dataTable As New DataTable("DataBits")

        dataColumn = New DataColumn()
        dataColumn.DataType = Type.GetType("System.String")
        dataColumn.ColumnName = "DataBits"
        dataColumn.AutoIncrement = False
        dataColumn.ReadOnly = False
        dataColumn.Unique = False
        dataTable.Columns.Add(dataColumn)

        dataRow = dataTable.NewRow()
        dataRow("DataBits") = "7"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("DataBits") = "8"
        dataTable.Rows.Add(dataRow)

        Return dataTable

    End Function
    ''' <summary>
    ''' Offers the two stop-bit counts "1" and "2" as plain strings.
    ''' </summary>
    Private Function GetStopBitsTable() As DataTable

        Dim dataColumn As DataColumn
        Dim dataRow As DataRow
        Dim dataTable As New DataTable("StopBits")

        dataColumn = New DataColumn()
        dataColumn.DataType = Type.GetType("System.String")
        dataColumn.ColumnName = "StopBits"
        dataColumn.AutoIncrement = False
        dataColumn.ReadOnly = False
        dataColumn.Unique = False
        dataTable.Columns.Add(dataColumn)

        dataRow = dataTable.NewRow()
        dataRow("StopBits") = "1"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("StopBits") = "2"
        dataTable.Rows.Add(dataRow)

        Return dataTable

    End Function
    ''' <summary>
    ''' The strings are saved verbatim as ScannerHandshake, so any code reading that key must accept
    ''' exactly these spellings.
    ''' </summary>
    Private Function GetHandshakeTable() As DataTable

        Dim dataColumn As DataColumn
        Dim dataRow As DataRow
        Dim dataTable As New DataTable("Handshake")

        dataColumn = New DataColumn()
        dataColumn.DataType = Type.GetType("System.String")
        dataColumn.ColumnName = "Handshake"
        dataColumn.AutoIncrement = False
        dataColumn.ReadOnly = False
        dataColumn.Unique = False
        dataTable.Columns.Add(dataColumn)

        dataRow = dataTable.NewRow()
        dataRow("Handshake") = "None"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("Handshake") = "XOnXOff"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("Handshake") = "Hardware"
        dataTable.Rows.Add(dataRow)

        Return dataTable

    End Function
    ''' <summary>
    ''' The five strings match the member names of System.IO.Ports.Parity.
    ''' </summary>
    Private Function GetParityTable() As DataTable

        Dim dataColumn As DataColumn
        Dim dataRow As DataRow
        Dim dataTable As New DataTable("Parity")

        dataColumn = New DataColumn()
        dataColumn.DataType = Type.GetType("System.String")
        dataColumn.ColumnName = "Parity"
        dataColumn.AutoIncrement = False
        dataColumn.ReadOnly = False
        dataColumn.Unique = False
        dataTable.Columns.Add(dataColumn)

        dataRow = dataTable.NewRow()
        dataRow("Parity") = "None"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("Parity") = "Odd"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("Parity") = "Even"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("Parity") = "Mark"
        dataTable.Rows.Add(dataRow)

        dataRow = dataTable.NewRow()
        dataRow("Parity") = "Space"
        dataTable.Rows.Add(dataRow)

        Return dataTable

    End Function

    ''' <summary>
    ''' Each setting is written as soon as its box passes the empty check. For example, with the
    ''' port and baud rate filled but data bits empty, ScannerPortName and ScannerBaudRate are
    ''' already saved when the data-bit message appears and the sub exits.
    ''' </summary>
    Private Sub SaveSettings()
        Try

            ' The check tests only for empty Text; any non-empty text is accepted, whether or not
            ' it is one of the listed rows.
            If String.IsNullOrEmpty(Me.cmbPortName.Text) Then
                MessageBox.Show("You have not selected a serial port.", "Serial Port Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                clsAppconfigSettings.WriteSetting("ScannerPortName", Me.cmbPortName.Text)
            End If

            If String.IsNullOrEmpty(Me.cmbBaudRate.Text) Then
                MessageBox.Show("You have not selected a serial baud rate.", "Baud Rate", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                clsAppconfigSettings.WriteSetting("ScannerBaudRate", Me.cmbBaudRate.Text)
            End If

            If String.IsNullOrEmpty(Me.cmbDataBits.Text) Then
                MessageBox.Show("You have not selected a serial data bit.", "Data Bit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                clsAppconfigSettings.WriteSetting("ScannerDatabit", Me.cmbDataBits.Text)
            End If

            If String.IsNullOrEmpty(Me.cmbStopBits.Text) Then
                MessageBox.Show("You have not selected a serial stop bit.", "Stop Bit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                clsAppconfigSettings.WriteSetting("ScannerStopBit", Me.cmbStopBits.Text)
            End If

            If String.IsNullOrEmpty(Me.cmbHandshake.Text) Then
                MessageBox.Show("You have not selected a serial handshaking.", "Handshaking", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                clsAppconfigSettings.WriteSetting("ScannerHandshake", Me.cmbHandshake.Text)
            End If

            If String.IsNullOrEmpty(Me.cmbParity.Text) Then
                MessageBox.Show("You have not selected a serial parity.", "Parity", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                clsAppconfigSettings.WriteSetting("ScannerParity", Me.cmbParity.Text)
            End If

            Dim blnRestart As Boolean

            ' Comparing the dialog result to Yes turns it into a Boolean. Yes restarts the
            ' program, and No just closes the form. In both cases all six settings have already
            ' been written.
            blnRestart = MessageBox.Show("Setting will take affect when you restart program. Do you want to restart program now?", "Restart Program", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

            If blnRestart Then
                ' Application.Restart ends this instance and starts a new one, which is how the
                ' saved values take effect without more code here.
                Application.Restart()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ' Any exception from WriteSetting or the dialogs lands here, and the form stays open.
            ' Settings written before the failure are kept, because nothing rolls them back.
            MsgBox("Error updating serial port config : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies each stored value straight into its combo box's Text, overriding the first-row
    ''' default chosen during binding.
    ''' </summary>
    Private Sub ReadSettings()
        Try
            Dim stopBits As String
            Dim parity As String
            Dim baudRate As String
            Dim dataBits As String
            Dim handshake As String
            Dim portName As String

            ' The returned value is shown unchanged, with no check that it appears in the list
            ' built by PopulateComboBoxes.
            portName = clsAppconfigSettings.ReadSetting("ScannerPortName")
            Me.cmbPortName.Text = portName

            baudRate = clsAppconfigSettings.ReadSetting("ScannerBaudRate")
            Me.cmbBaudRate.Text = baudRate

            dataBits = clsAppconfigSettings.ReadSetting("ScannerDatabit")
            Me.cmbDataBits.Text = dataBits

            stopBits = clsAppconfigSettings.ReadSetting("ScannerStopBit")
            Me.cmbStopBits.Text = stopBits

            handshake = clsAppconfigSettings.ReadSetting("ScannerHandshake")
            Me.cmbHandshake.Text = handshake

            parity = clsAppconfigSettings.ReadSetting("ScannerParity")
            Me.cmbParity.Text = parity
        Catch ex As Exception
            ' A failure on one key skips the remaining assignments, so those boxes keep the
            ' first-row defaults from binding.
            MsgBox("Error updating serial port config : " & ex.Message)
        End Try
    End Sub

End Class
