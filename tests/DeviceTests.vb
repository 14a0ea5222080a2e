Imports System.Reflection

''' <summary>The serial devices (stubs/serial-devices.py on socat ptys) and waiting for the screens that use them.</summary>
Friend Module Devices

    ''' <summary>Starts the reader (answering with strTag) and the scanner (codes from stdin) on the configured ports.</summary>
    Friend Function StartDevices(ByVal strTag As String, Optional ByVal strRFiDPort As String = Nothing) As Process
        Dim psi As New ProcessStartInfo("python3", String.Format("""{0}"" --tag {1} --rfid ""{2}"" --scanner ""{3}""",
            IO.Path.Combine(Root, "stubs", "serial-devices.py"), strTag,
            If(strRFiDPort, ValtatiaAssetBusinessFramework.clsAppconfigSettings.ReadSetting("RFiDPortName")), ValtatiaAssetBusinessFramework.clsAppconfigSettings.ReadSetting("ScannerPortName")))
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        Dim p As Process = Process.Start(psi)
        p.StandardOutput.ReadLine()
        Return p
    End Function

    ''' <summary>SIGTERM, so the script ends its socat pairs too.</summary>
    Friend Sub StopDevices(ByVal p As Process)
        Process.Start("kill", CStr(p.Id)).WaitForExit()
        p.WaitForExit()
    End Sub

    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal intSeconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(intSeconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    Friend Function Bar(ByVal f As Form) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Return CType(Ctl(f, "UltraExplorerBar1"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
    End Function

    Friend Function NewTag() As String
        Return "T" & Guid.NewGuid.ToString("N").Substring(0, 9).ToUpper
    End Function

End Module

''' <summary>Read Tag on every screen that has one, with RFID enabled.</summary>
Public Class RfidTagReadTests

    <Fact>
    Public Sub ReadTagFillsTheAssetBox()
        Dim strTag As String = NewTag()
        Dim p As Process = StartDevices(strTag)
        mdlStartUp.blnRFiDIsEnable = True
        mdlStartUp.intRFiDCodeLength = 10
        AnswerDialogs()
        Try
            For Each pair In {New frmAssetSelect, New frmAssetView, New frmAssetEdit, New frmCheckOut, New frmCheckIn, New frmMove,
                              New frmDispose, New frmAudit, New frmMaintenanceEntry}.Select(Function(x) Tuple.Create(CType(x, Form), If(TypeOf x Is frmAssetEdit, "txtAssetNo", If(TypeOf x Is frmAudit, "txtEnteredTag", "txtAsset"))))
                Dim f As Form = pair.Item1
                Dim box As Control = CType(Ctl(f, pair.Item2), Control)
                Dim btn As Button = CType(Ctl(f, "btnReadTag"), Button)
                Dim worker As ComponentModel.BackgroundWorker = CType(Ctl(f, "BackgroundWorker1"), ComponentModel.BackgroundWorker)
                f.Show()
                Assert.True(WaitFor(Function() btn.Text = "Read Tag"), f.Name & " load read")
                box.Text = ""
                btn.PerformClick()
                Assert.True(WaitFor(Function() box.Text = strTag), f.Name & ": " & box.Text)
                btn.PerformClick()
                f.Close()
                Assert.True(WaitFor(Function() Not worker.IsBusy), f.Name & " still reading")
            Next
        Finally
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
            ClickItem(Bar(f), "Connect")
            ClickItem(Bar(f), "Send Data")
            Assert.True(WaitFor(Function() Messages.Count > 0))
            Assert.Equal(": ru" & strTag & vbCr, Messages(0))
            ClickItem(Bar(f), "Close Port")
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
        Dim strNew As String = strOld & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim strTag As String = NewTag()
        Dim p As Process = StartDevices(strTag, strNew)
        Try
            Dim f As Form = New frmMain().OpenItem("RFID Port Settings")
            f.Show()
            CType(Ctl(f, "cmbPortName"), Control).Text = strNew
            MessageAnswer = DialogResult.No
            AnswerDialogs()
            CType(Ctl(f, "btnSave"), Button).PerformClick()
            Assert.Contains(Messages, Function(m) m.StartsWith("Restart Program: "))
            Assert.False(f.Visible)
            ' The program takes new port settings at its next start: a new domain reads the config file anew.
            Dim domain As AppDomain = AppDomain.CreateDomain("next start", Nothing, AppDomain.CurrentDomain.SetupInformation)
            Try
                domain.DoCallBack(AddressOf ReadTag)
                Assert.Equal(strTag & vbCr, domain.GetData("tag"))
            Finally
                AppDomain.Unload(domain)
            End Try
        Finally
            MessageAnswer = DialogResult.OK
            ValtatiaAssetBusinessFramework.clsAppconfigSettings.WriteSetting("RFiDPortName", strOld)
            StopDevices(p)
        End Try
    End Sub

    Private Shared Sub ReadTag()
        AppDomain.CurrentDomain.SetData("tag", New clsReadRFiD().MonitorSerialPort())
    End Sub

End Class

''' <summary>The scanner kiosk: modes, check out of scanned assets, check-in list, "setup".</summary>
Public Class ScannerKioskTests

    <Fact>
    Public Sub ScanCheckOutAndCheckIn()
        Dim strA As String = "KA" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim strB As String = "KB" & strA.Substring(2)
        Scalar("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, @p0, 1); SET @s = LAST_INSERT_ID();" &
               "INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@s, @p0, @p0, 1); SET @l = LAST_INSERT_ID();" &
               "INSERT INTO xDepartment (DepartmentCode, DepartmentName) VALUES (@p0, @p0); SET @d = LAST_INSERT_ID();" &
               "INSERT INTO eaAssetCategory (AssetCategoryDescription, AssetCategoryIsActive) VALUES (@p0, 1); SET @c = LAST_INSERT_ID();" &
               "INSERT INTO eaAssetType (AssetTypeName, AssetTypeDescription, AssetTypeCheckoutLength, AssetCategoryID, AssetTypeIsActive) VALUES (@p0, @p0, 30, @c, 1);" &
               "INSERT INTO eaAsset (AssetNo, LocationID, SiteID, DepartmentID, ConditionID, AssetTypeID) VALUES (@p0, @l, @s, @d, 1, LAST_INSERT_ID()), (@p1, @l, @s, @d, 1, LAST_INSERT_ID())", strA, strB)
        Dim p As Process = StartDevices(NewTag())
        Dim opened As New List(Of String)
        Try
            Dim f As Form = New frmMain().OpenItem("Scanner Check In/Out")
            AnswerDialogs(Function(d)
                              opened.Add(d.Name)
                              Return False
                          End Function)
            f.Show()
            Dim scan = Sub(strCode As String)
                           p.StandardInput.WriteLine(strCode)
                           p.StandardInput.Flush()
                       End Sub
            Dim listed = Function(strNo As String) CType(Ctl(f, "dg").DataSource, DataTable).Select("AssetNo = '" & strNo & "'").Length = 1

            scan(strA)
            Assert.True(WaitFor(Function() Messages.Contains(": Need to select Action")))
            scan("setup")
            Assert.True(WaitFor(Function() opened.Contains("frmScannerSerialPortConfiguration")))
            scan("check out")
            Assert.True(WaitFor(Function() f.Text = "Auto Mode : Check Out"))
            scan(strA)
            Assert.True(WaitFor(Function() listed(strA)))
            scan(strB)
            Assert.True(WaitFor(Function() listed(strB)))
            CType(Ctl(f, "cbCheckedOutTo"), Object).Value = 1L
            CType(Ctl(f, "calDateDue"), Object).Value = Today.AddDays(7)
            ClickItem(Bar(f), "Check Out")
            Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset a JOIN eaTransaction t ON t.AssetID = a.AssetID AND t.TransactionTypeID = 3 AND t.TransactionIsCurrent = 1 WHERE a.AssetIsCheckedOut = 1 AND a.AssetNo IN (@p0, @p1)", strA, strB)))

            scan("check in")
            Assert.True(WaitFor(Function() f.Text = "Auto Mode : Check In"))
            scan(strA)
            Assert.True(WaitFor(Function() listed(strA)))
            f.Close()
        Finally
            StopDevices(p)
        End Try
    End Sub

End Class
