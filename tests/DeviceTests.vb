''' <summary>The serial devices (stubs/serial-devices.py on socat ptys) and waiting for the screens that use them.</summary>
Friend Module Devices

    ''' <summary>Starts the reader (answering with strTag) and the scanner (codes from stdin) on the configured ports.</summary>
    Friend Function StartDevices(ByVal strTag As String, Optional ByVal strRFiDPort As String = Nothing) As Process
        ' strRFiDPort, when given, replaces the configured RFiD port; If(a, b) falls back to the
        ' setting only when it is Nothing. Both port paths are quoted in the arguments.
        Return StartStub("serial-devices.py", String.Format("--tag {0} --rfid ""{1}"" --scanner ""{2}""", strTag,
            If(strRFiDPort, ValtatiaAssetBusinessFramework.clsAppconfigSettings.ReadSetting("RFiDPortName")), ValtatiaAssetBusinessFramework.clsAppconfigSettings.ReadSetting("ScannerPortName")))
    End Function

    ''' <summary>Runs a script of stubs/ with python3 and returns once it has printed its first line (it is ready).</summary>
    Friend Function StartStub(ByVal strScript As String, ByVal strArgs As String) As Process
        ' The script path is quoted so that a Root containing spaces stays one argument.
        Dim psi As New ProcessStartInfo("python3", String.Format("""{0}"" {1}", IO.Path.Combine(Root, "stubs", strScript), strArgs))
        ' UseShellExecute must be False for the redirects below to work.
        psi.UseShellExecute = False
        ' stdin is redirected so that tests can feed the scanner its codes.
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        Dim p As Process = Process.Start(psi)
        ' Blocks until the script prints its first line, with no timeout; if the script ends
        ' without printing, ReadLine returns Nothing and the process is returned anyway.
        p.StandardOutput.ReadLine()
        Return p
    End Function

    ''' <summary>SIGTERM, so the script ends its socat pairs too.</summary>
    Friend Sub StopDevices(ByVal p As Process)
        ' kill with no signal option sends SIGTERM. Waiting for kill itself and then for the
        ' script makes sure the ports are gone before the next test.
        Process.Start("kill", CStr(p.Id)).WaitForExit()
        p.WaitForExit()
    End Sub

    ''' <summary>
    ''' Polls every 20 ms, pumping the message loop with DoEvents so that queued actions, timers and
    ''' BackgroundWorker completion handlers run on this thread. The condition is tested before the
    ''' deadline, so it can still return True at the last poll; otherwise it returns False after
    ''' intSeconds.
    ''' </summary>
    Friend Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal intSeconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(intSeconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    Friend Function ExplorerBarOf(ByVal f As Form) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        ' Items of the form's explorer bar are clicked through this control rather than through
        ' the form.
        Return CType(Ctl(f, "UltraExplorerBar1"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
    End Function

    Friend Function NewTag() As String
        ' "T" plus 9 uppercase hex digits makes a 10-character tag, for example "T3F9A0C21B", the
        ' length set in intRFiDCodeLength below.
        Return "T" & Guid.NewGuid.ToString("N").Substring(0, 9).ToUpper
    End Function

End Module

''' <summary>Read Tag on every screen that has one, with RFID enabled.</summary>
Public Class RfidTagReadTests

    <Fact>
    Public Sub ReadTagFillsTheAssetBox()
        Dim strTag As String = NewTag()
        Dim p As Process = StartDevices(strTag)
        ' Set before the screens are built, so each one starts with RFID reading on.
        mdlStartUp.blnRFiDIsEnable = True
        mdlStartUp.intRFiDCodeLength = 10
        AnswerDialogs()
        Try
            ' Each screen is paired with the box its read tag goes into.
            Dim screens As New Dictionary(Of Form, String) From {{New frmAssetSelect, "txtAsset"}, {New frmAssetView, "txtAsset"},
                {New frmAssetEdit, "txtAssetNo"}, {New frmCheckOut, "txtAsset"}, {New frmCheckIn, "txtAsset"}, {New frmMove, "txtAsset"},
                {New frmDispose, "txtAsset"}, {New frmAudit, "txtEnteredTag"}, {New frmMaintenanceEntry, "txtAsset"}}
            For Each screen As KeyValuePair(Of Form, String) In screens
                Dim f As Form = screen.Key
                Dim box As Control = CType(Ctl(f, screen.Value), Control)
                Dim btn As Button = CType(Ctl(f, "btnReadTag"), Button)
                Dim worker As ComponentModel.BackgroundWorker = CType(Ctl(f, "BackgroundWorker1"), ComponentModel.BackgroundWorker)
                f.Show()
                ' Waits for the read that the screen starts on load to end, before the test starts
                ' its own.
                Assert.True(WaitUntil(Function() btn.Text = "Read Tag"), f.Name & " load read")
                ' Cleared so the next wait proves that this read filled the box.
                box.Text = ""
                btn.PerformClick()
                Assert.True(WaitUntil(Function() box.Text = strTag), f.Name & ": " & box.Text)
                btn.PerformClick()
                f.Close()
                ' The worker must finish after the close before the next screen opens the same
                ' port.
                Assert.True(WaitUntil(Function() Not worker.IsBusy), f.Name & " still reading")
            Next
        Finally
            ' Runs even when an assertion fails, so later tests get RFID off and no stub left
            ' running.
            mdlStartUp.blnRFiDIsEnable = False
            StopDevices(p)
        End Try
    End Sub

    <Fact>
    Public Sub SilentReaderEndsTheRead()
        Dim strPort As String = ValtatiaAssetBusinessFramework.clsAppconfigSettings.ReadSetting("RFiDPortName")
        ' A pty pair linked at the port path and at port.dev; nothing writes to .dev, so the
        ' reader's polls never get an answer.
        Dim p As Process = Process.Start("socat", String.Format("pty,raw,echo=0,ignoreeof,link={0} pty,raw,echo=0,link={0}.dev", strPort))
        ' Both links must exist before the screen opens the port.
        Assert.True(WaitUntil(Function() IO.File.Exists(strPort) AndAlso IO.File.Exists(strPort & ".dev")))
        mdlStartUp.blnRFiDIsEnable = True
        AnswerDialogs()
        Dim f As New frmCheckIn
        Try
            f.Show()
            ' Twenty polls of half a second that get no answer end the read the screen starts.
            Assert.True(WaitUntil(Function() CType(Ctl(f, "btnReadTag"), Button).Text = "Read Tag", 20), "still waiting")
        Finally
            f.Close()
            mdlStartUp.blnRFiDIsEnable = False
            StopDevices(p)
        End Try
    End Sub

End Class

''' <summary>The RFID reader screen.</summary>
Public Class RfidReaderScreenTests

    <Fact>
    Public Sub ConnectSendDataClose()
        Dim strTag As String = NewTag()
        Dim p As Process = StartDevices(strTag)
        Try
            Dim f As Form = New frmMain().OpenItem("RFID Reader")
            f.Show()
            AnswerDialogs()
            ' Connect opens the port to the stub's reader, and Send Data then queries it.
            ClickItem(ExplorerBarOf(f), "Connect")
            ClickItem(ExplorerBarOf(f), "Send Data")
            ' The reply arrives asynchronously, so the test waits until a message has been
            ' recorded.
            Assert.True(WaitUntil(Function() Messages.Count > 0))
            ' The first message carries the stub's tag, ending in a carriage return.
            Assert.Equal(": ru" & strTag & vbCr, Messages(0))
            ClickItem(ExplorerBarOf(f), "Close Port")
            Assert.False(CType(Ctl(f, "SerialPort1"), SerialPortStandIn).IsOpen)
            f.Close()
        Finally
            StopDevices(p)
        End Try
    End Sub

End Class

''' <summary>RFID port settings: what Save writes is what the reader opens next.</summary>
Public Class RfidPortSettingsTests

    <Fact>
    Public Sub SavedPortIsTheOneTheReaderUses()
        Dim strOld As String = ValtatiaAssetBusinessFramework.clsAppconfigSettings.ReadSetting("RFiDPortName")
        ' Six hex digits are appended so that only this run's stub listens on the new port name.
        Dim strNew As String = strOld & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim strTag As String = NewTag()
        ' The stub listens only on strNew, so a tag is read only if the reader opens the saved
        ' setting.
        Dim p As Process = StartDevices(strTag, strNew)
        Try
            Dim f As Form = New frmMain().OpenItem("RFID Port Settings")
            f.Show()
            CType(Ctl(f, "cmbPortName"), Control).Text = strNew
            ' Message boxes are answered No, and the restart message must still appear.
            MessageAnswer = DialogResult.No
            AnswerDialogs()
            CType(Ctl(f, "btnSave"), Button).PerformClick()
            Assert.Contains(Messages, Function(m) m.StartsWith("Restart Program: "))
            Assert.False(f.Visible)
            ' The program takes new port settings at its next start: a new domain reads the config file anew.
            Dim domain As AppDomain = AppDomain.CreateDomain("next start", Nothing, AppDomain.CurrentDomain.SetupInformation)
            Try
                ' ReadTag is Shared, so no instance crosses into the new domain; the result comes
                ' back through SetData and GetData.
                domain.DoCallBack(AddressOf ReadTag)
                ' The tag comes back with a carriage return at its end.
                Assert.Equal(strTag & vbCr, domain.GetData("tag"))
            Finally
                AppDomain.Unload(domain)
            End Try
        Finally
            ' Put back even when an assertion fails: OK as the answer, and the old port name in
            ' the config file for later tests.
            MessageAnswer = DialogResult.OK
            ValtatiaAssetBusinessFramework.clsAppconfigSettings.WriteSetting("RFiDPortName", strOld)
            StopDevices(p)
        End Try
    End Sub

    Private Shared Sub ReadTag()
        ' Runs inside the new domain, storing what MonitorSerialPort returns under "tag".
        AppDomain.CurrentDomain.SetData("tag", New clsReadRFiD().MonitorSerialPort())
    End Sub

End Class

''' <summary>The scanner kiosk: modes, check out of scanned assets, check-in list, "setup".</summary>
Public Class ScannerKioskTests

    <Fact>
    Public Sub ScanCheckOutAndCheckIn()
        Dim strA As String = Unique("KA")
        ' B's number begins with A's: A scanned again after B is still looked up.
        Dim strB As String = strA & "0"
        ' One batch adds a site, location, department, category and type, carrying their IDs in
        ' the session variables @s, @l, @d and @c. The two asset rows take LAST_INSERT_ID(), the
        ' asset type's ID, and use strA and strB as their numbers.
        Scalar("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, @p0, 1); SET @s = LAST_INSERT_ID();" &
               "INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@s, @p0, @p0, 1); SET @l = LAST_INSERT_ID();" &
               "INSERT INTO xDepartment (DepartmentCode, DepartmentName) VALUES (@p0, @p0); SET @d = LAST_INSERT_ID();" &
               "INSERT INTO eaAssetCategory (AssetCategoryDescription, AssetCategoryIsActive) VALUES (@p0, 1); SET @c = LAST_INSERT_ID();" &
               "INSERT INTO eaAssetType (AssetTypeName, AssetTypeDescription, AssetTypeCheckoutLength, AssetCategoryID, AssetTypeIsActive) VALUES (@p0, @p0, 30, @c, 1);" &
               "INSERT INTO eaAsset (AssetNo, LocationID, SiteID, DepartmentID, ConditionID, AssetTypeID) VALUES (@p0, @l, @s, @d, 1, LAST_INSERT_ID()), (@p1, @l, @s, @d, 1, LAST_INSERT_ID())", strA, strB)
        ' The reader's tag is never read here; the scanner's codes come from stdin.
        Dim p As Process = StartDevices(NewTag())
        Dim opened As New List(Of String)
        Dim f As Form = New frmMain().OpenItem("Scanner Check In/Out")
        Try
            ' Every dialog's name is recorded and each one is declined, so the test only sees
            ' which forms open.
            AnswerDialogs(Function(d)
                              opened.Add(d.Name)
                              Return False
                          End Function)
            f.Show()
            ' A code is sent once the kiosk's read has the port open (a code waiting at the open is cleared by it).
            Dim scan = Sub(strCode As String)
                           ' The port is the commPort of the kiosk's scanner control, and the wait
                           ' covers the control not existing yet.
                           Assert.True(WaitUntil(Function() Ctl(f, "scanner") IsNot Nothing AndAlso Ctl(Ctl(f, "scanner"), "commPort").IsOpen))
                           Threading.Thread.Sleep(100)
                           p.StandardInput.WriteLine(strCode)
                           p.StandardInput.Flush()
                       End Sub
            ' True when the grid's table has exactly one row with that asset number.
            Dim listed = Function(strNo As String) CType(Ctl(f, "dg").DataSource, DataTable).Select("AssetNo = '" & strNo & "'").Length = 1

            scan(strA)
            ' A code scanned before any mode is chosen gives this message.
            Assert.True(WaitUntil(Function() Messages.Contains(": Need to select Action")), "no mode")
            scan("setup")
            ' The code "setup" opens the scanner port configuration form.
            Assert.True(WaitUntil(Function() opened.Contains("frmScannerSerialPortConfiguration")), "setup")
            scan("check out")
            Assert.True(WaitUntil(Function() f.Text = "Auto Mode : Check Out"), "check out")
            scan(strA)
            Assert.True(WaitUntil(Function() listed(strA)), "first asset")
            scan(strB)
            Assert.True(WaitUntil(Function() listed(strB)), "second asset")
            ' Object-typed, so Value is set late-bound.
            CType(Ctl(f, "cbCheckedOutTo"), Object).Value = 1L
            CType(Ctl(f, "calDateDue"), Object).Value = Today.AddDays(7)
            ClickItem(ExplorerBarOf(f), "Check Out")
            ' Both assets are checked out, each with a current transaction of type 3.
            Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset a JOIN eaTransaction t ON t.AssetID = a.AssetID AND t.TransactionTypeID = 3 AND t.TransactionIsCurrent = 1 WHERE a.AssetIsCheckedOut = 1 AND a.AssetNo IN (@p0, @p1)", strA, strB)))

            scan("check in")
            Assert.True(WaitUntil(Function() f.Text = "Auto Mode : Check In"), "check in")
            scan(strA)
            ' In check-in mode the listed asset shows as checked out, so the check out above was
            ' saved.
            Assert.True(WaitUntil(Function() listed(strA) AndAlso CBool(CType(Ctl(f, "dg").DataSource, DataTable).Select("AssetNo = '" & strA & "'")(0)("AssetIsCheckedOut"))), "checked-out asset")
        Finally
            f.Close()
            StopDevices(p)
        End Try
        ' Runs after the Finally block, on the closed form, and its worker must still come to
        ' rest.
        Dim worker As ComponentModel.BackgroundWorker = CType(Ctl(f, "BackgroundWorker1"), ComponentModel.BackgroundWorker)
        Assert.True(WaitUntil(Function() Not worker.IsBusy), "still reading")
    End Sub

End Class

''' <summary>The restart screen.</summary>
Public Class RestartScreenTests

    <Fact>
    Public Sub CancelClosesWithNoRestart()
        Dim f As Form = New frmMain().OpenItem("Restart")
        f.Show()
        Dim trm As Timer = CType(Ctl(f, "trm"), Timer)
        ' The timer runs from the moment the screen is shown.
        Assert.True(trm.Enabled)
        CType(Ctl(f, "btnCancel"), Button).PerformClick()
        Assert.False(f.Visible)
        ' Cancel hides the form and stops the timer.
        Assert.False(trm.Enabled)
    End Sub

End Class

''' <summary>Database backup through the SQLDMO stand-in.</summary>
Public Class DatabaseBackupTests

    <Fact>
    Public Sub BackupWritesTheDumpAndRefusesAWrongLogin()
        ' Server, database, login and password are all taken from the connection string in the app
        ' settings.
        Dim cs As New Common.DbConnectionStringBuilder With {.ConnectionString = Configuration.ConfigurationManager.AppSettings("ConnectionString")}
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & ".bak")
        Dim management As New clsDatabaseManagement
        Try
            Assert.True(management.SQLDB_Backup(cs("Server"), cs("Database"), cs("User ID"), cs("Password"), strFile, cs("Database"), "test"))
            ' The dump must contain the eaasset table's CREATE TABLE statement, compared without
            ' regard to case.
            Assert.Contains("CREATE TABLE `eaasset`", IO.File.ReadAllText(strFile), StringComparison.OrdinalIgnoreCase)
            Assert.False(management.SQLDB_Backup(cs("Server"), cs("Database"), cs("User ID"), "wrong", strFile & "2", cs("Database"), "test"))
            ' With a wrong password the backup reports False and writes no file.
            Assert.False(IO.File.Exists(strFile & "2"))
        Finally
            ' File.Delete does not throw when the file is missing.
            IO.File.Delete(strFile)
        End Try
    End Sub

End Class

''' <summary>E-mail through clsEmail, with stubs/smtp-sink.py as the mail server on port 25.</summary>
Public Class EmailTests

    <Fact>
    Public Sub SendEmailThroughTheLocalMailServer()
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N"))
        Dim strA As String = IO.Path.Combine(IO.Path.GetTempPath, "first" & Guid.NewGuid.ToString("N") & ".txt")
        Dim strB As String = IO.Path.Combine(IO.Path.GetTempPath, "second" & Guid.NewGuid.ToString("N") & ".txt")
        IO.File.WriteAllText(strA, "one")
        IO.File.WriteAllText(strB, "two")
        ' The mail settings are semicolon-separated key=value pairs, with the password encrypted
        ' by clsSecurity.
        Dim strMessage As String = "From=asset@localhost;To=someone@localhost;Subject=Overdue;Body=Hello;Server=127.0.0.1;User=asset;Password=" & New clsSecurity().DESEncryptString("secret")
        ' The sink listens on port 25 and writes each message it receives to a file in strDir.
        Dim p As Process = StartStub("smtp-sink.py", String.Format("--port 25 --dir ""{0}""", strDir))
        Try
            ' Attachments are passed as one semicolon-separated list of paths.
            Assert.Equal(clsEmail.Error_codes.No_Error, New clsEmail(strMessage, strA & ";" & strB).SendEmail())
            ' Single requires exactly one mail file.
            Dim strEml As String = IO.File.ReadAllText(IO.Directory.GetFiles(strDir).Single())
            Assert.Contains("X-Envelope-From: <asset@localhost>", strEml)
            Assert.Contains("X-Envelope-To: <someone@localhost>", strEml)
            Assert.Contains("Subject: Overdue", strEml)
            Assert.Contains(IO.Path.GetFileName(strA), strEml)
            Assert.Contains(IO.Path.GetFileName(strB), strEml)
            ' An empty To gives No_Email_Address.
            Assert.Equal(clsEmail.Error_codes.No_Email_Address, New clsEmail(strMessage.Replace("To=someone@localhost", "To="), "").SendEmail())
        Finally
            p.Kill()
            p.WaitForExit()
        End Try
        ' With the sink stopped, the send gives Cant_Start_Service.
        Assert.Equal(clsEmail.Error_codes.Cant_Start_Service, New clsEmail(strMessage, "").SendEmail())
    End Sub

End Class

''' <summary>clsSecurity's key pair: what one object encrypts, it decrypts.</summary>
Public Class SecurityTests

    <Fact>
    Public Sub RsaDecryptReadsRsaEncrypt()
        Dim security As New clsSecurity
        ' The same object encrypts and decrypts, since it holds the key pair.
        Assert.Equal("secret", security.RSADecrypt(security.RSAEncrypt("secret")))
    End Sub

End Class

''' <summary>The error log: the database row and Log.txt.</summary>
Public Class ErrorLogTests

    <Fact>
    Public Sub LogErrorAndExceptionHandler()
        Dim strText As String = "error " & Guid.NewGuid.ToString("N")
        ' Set first, since the logged row records the UserID.
        ApplicationVariables.gUserID = 1
        mdlLogging.LogError(strText)
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xErrorLogging WHERE ErrorLoggingDescription = @p0 AND UserID = 1", strText)))
        mdlLogging.ExceptionHandler(strText)
        ' ExceptionHandler appends to Log.txt in the program's startup folder.
        Assert.Contains(strText, IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Log.txt")))
    End Sub

End Class

''' <summary>The network scan.</summary>
Public Class NetworkScanTests

    <Fact>
    Public Sub LocalhostLoopbackAddressesAnswer()
        Dim ds As DataSet = clsNetwork.GetIPAddresses("localhost")
        ' Reads the "IP Address" column of the first table as text.
        Dim addresses = ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("IP Address"))).ToList()
        Assert.Contains("127.0.0.1", addresses)
    End Sub

End Class
