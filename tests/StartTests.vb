' Tests the login form, the bar groups frmMain shows for each permission, the overdue screens it
' opens on start, and the licence check. Login fills in and submits frmLogin with its message
' boxes answered, leaving gResult and gPermission set. ShowMainWindow then shows frmMain for
' whichever user logged in last. The seeding helpers come from MovementSteps.
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>The start: login, and the licence check behind it.</summary>
Public Class StartTests
    Inherits MovementSteps

    Private Function Login(ByVal strUser As String, ByVal strPassword As String) As frmLogin
        Dim f As New frmLogin
        f.Show()
        Ctl(f, "txtUsername").Text = strUser
        Ctl(f, "txtPassword").Text = strPassword
        ' gResult is reset before the click so that 1 afterwards can only come from this login.
        ApplicationVariables.gResult = 0
        AnswerDialogs()
        Ctl(f, "OK").PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub LoginAccepted()
        Login("admin", "admin")
        Assert.Equal(1L, ApplicationVariables.gResult)
        Assert.Equal(ApplicationVariables.Permission.Admin, ApplicationVariables.gPermission)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LoginRefused()
        Dim f As frmLogin = Login("admin", "wrong")
        Assert.Equal(0L, ApplicationVariables.gResult)
        Assert.Contains(Messages, Function(m) m.StartsWith("Error Incorrect Logon"))
        ' A refused login clears the password box.
        Assert.Equal("", Ctl(f, "txtPassword").Text)
        Login("", "admin")
        Assert.Contains(Messages, Function(m) m.StartsWith("Warning Blank User Name"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Shows frmMain as it shows after the login, lets it run for a second (the screens it opens are answered) and
    ''' closes it; returns the keys of the groups it showed to the user logged in last.
    ''' </summary>
    Private Function ShowMainWindow() As List(Of String)
        Dim f As New frmMain
        f.Show()
        ' frmMain opens its startup screens through its own message loop, so the loop is pumped
        ' for a second to let them open and be answered before the groups are read.
        Dim t As Date = Now.AddSeconds(1)
        While Now < t
            Application.DoEvents()
        End While
        Dim keys As List(Of String) = CType(Ctl(f, "UltraExplorerBar1"), UltraExplorerBar).Groups.Cast(Of UltraExplorerBarGroup).Select(Function(g) g.Key).ToList()
        f.Close()
        Return keys
    End Function

    <Fact>
    Public Sub AdministrationOnlyForAdmin()
        Dim strUser As String = Unique("U")
        Scalar("INSERT INTO xUsers (UserName, UserPassword, UserIsActive, PrivilegeID) VALUES (@p0, 'pw', 1, 2)", strUser)
        Login(strUser, "pw")
        Assert.Equal(ApplicationVariables.Permission.User, ApplicationVariables.gPermission)
        Dim groups As List(Of String) = ShowMainWindow()
        Assert.DoesNotContain("Administration", groups)
        Assert.Contains("Contacts", groups)
        ' Logging in as admin afterwards both checks the Administration group and leaves an admin
        ' session behind.
        Login("admin", "admin")
        Assert.Contains("Administration", ShowMainWindow())
    End Sub

    <Fact>
    Public Sub OverdueScreensOpenWhenTheMainWindowShows()
        Dim strTag As String = Unique("OV")
        ' Due dates two and nine days back are overdue and two days ahead is not; likewise, next
        ' maintenance three and thirty days back is due and three days ahead is not.
        CheckedOutAsset(strTag & "A", Today.AddDays(-2), 0)
        CheckedOutAsset(strTag & "B", Today.AddDays(-9), 0)
        CheckedOutAsset(strTag & "C", Today.AddDays(2), 0)
        Dim lngMaintenanceID As Long = NewMaintenance(strTag)
        Dim lngLocationID As Long = NewLocation(strTag)
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        NewAsset(strTag & "D", lngLocationID, lngTypeID, lngMaintenanceID, Today.AddDays(-3))
        NewAsset(strTag & "E", lngLocationID, lngTypeID, lngMaintenanceID, Today.AddDays(-30))
        NewAsset(strTag & "F", lngLocationID, lngTypeID, lngMaintenanceID, Today.AddDays(3))
        Dim opened As New List(Of String)
        AnswerDialogs(Function(d As Form)
                          ' A screen's Load pumps messages (the tag read): read and close it once Load has ended.
                          If InLoad() Then Return True
                          ' Column 1 of both screens' lists is the asset number.
                          Dim listed As List(Of String) = ContactUi.GridColumn(d, "dg", 1)
                          listed.Sort()
                          ' Sorting and stripping the tag keep the entry the same in every run,
                          ' e.g. "frmCheckOutWarning: A B".
                          opened.Add(d.GetType.Name & ": " & String.Join(" ", listed).Replace(strTag, ""))
                          Return False
                      End Function)
        ShowMainWindow()
        Assert.Equal({"frmCheckOutWarning: A B", "frmMaintenanceEntry: D E"}, opened)
        ' Nothing overdue: no screen opens.
        Scalar("UPDATE eaAsset SET AssetDueBackDate = @p0, AssetNextMaintenance = @p0 WHERE AssetNo LIKE @p1", Today, strTag & "%")
        opened.Clear()
        ShowMainWindow()
        Assert.Empty(opened)
    End Sub

    <Fact>
    Public Sub LicenceRefusedAtStart()
        ' As a precondition there is no licence row, so the check has to prompt.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM xLicenses")))
        ' Cancel answers the licence prompt and so refuses registration; the Finally puts OK back
        ' for other tests.
        MessageAnswer = DialogResult.Cancel
        AnswerDialogs()
        Try
            Assert.False(mdlStartUp.CheckLicense())
        Finally
            MessageAnswer = DialogResult.OK
        End Try
        Assert.Equal(clsLicensing.Register.NotRegistered, ApplicationVariables.gRegister)
        Assert.Contains(Messages, Function(m) m.Contains("not licensed: NotRegistered"))
        ' The refusal writes no licence row.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM xLicenses")))
    End Sub

End Class
