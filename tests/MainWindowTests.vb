' Logs in as admin, then checks that the main window's explorer bar has seven groups and that
' every item except Database Backup opens a screen. It also checks that clicking Company Types
' opens frmCompanyTypeEdit and that clicking Audit Report sets the audit report file.
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>The main window hands on every screen.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub GroupsAndItemsOpenTheirScreens()
        ' As frmLogin sets it for admin: the Administration group is shown.
        ApplicationVariables.gPermission = ApplicationVariables.Permission.Admin
        Dim f As New frmMain
        f.Show()
        Dim bar As UltraExplorerBar = Ctl(f, "UltraExplorerBar1")
        Assert.Equal(7, bar.Groups.Count)
        For Each g As UltraExplorerBarGroup In bar.Groups
            For Each it As UltraExplorerBarItem In g.Items
                If it.Key <> "Database Backup" Then Assert.NotNull(f.OpenItem(it.Key))
            Next
        Next
        Dim strOpened As String = Nothing
        ' The hook records the type name of each dialog shown and returns False.
        AnswerDialogs(Function(d As Form)
                          strOpened = d.GetType.Name
                          Return False
                      End Function)
        ClickItem(bar, "Company Types")
        Assert.Equal("frmCompanyTypeEdit", strOpened)
        Assert.Equal(0L, ApplicationVariables.gCompanyTypeID)
        ClickItem(bar, "Audit Report")
        Assert.Equal("\Reports\rptAudit.rpt", ApplicationVariables.gRptFileName)
        f.Close()
    End Sub

End Class
