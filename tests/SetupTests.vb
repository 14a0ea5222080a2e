' Drives the setup screens through frmMain items and checks both the grid and the database after
' each insert, update and delete. Dialogs queues one action per modal edit form, in the order the
' forms open. Save and Refused build those actions, and Row and Activate find and select grid rows
' by a cell value. A typical test opens a screen, queues actions, and clicks a bar item that opens
' the edit dialogs. It then asserts on Messages, the grid and SQL counts filtered by Unique names.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>Setup and administration screens, each opened as the main window opens it.</summary>
Public MustInherit Class SetupTest

    ''' <summary>The screen of a main-window item, shown.</summary>
    Protected Shared Function Open(ByVal strKey As String) As Form
        Dim f As Form = New frmMain().OpenItem(strKey)
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Hands each modal form that opens, in turn, to the next action (message boxes get OK). The action
    ''' runs from the form's own message loop, not from the timer, so the dialogs it opens are answered too.
    ''' </summary>
    Protected Shared Sub Dialogs(ByVal ParamArray actions() As Action(Of Form))
        ' The queue order is the order in which modal forms are expected to open; a form that
        ' opens once the queue is empty gets no action and is left to the default answering.
        Dim queue As New Queue(Of Action(Of Form))(actions)
        Dim seen As New List(Of Form)
        AnswerDialogs(Function(d As Form)
                          ' A form already given an action returns True at once if offered again,
                          ' so it keeps its one action and no second action is dequeued for it
                          ' while it stays open.
                          If seen.Contains(d) Then Return True
                          seen.Add(d)
                          If queue.Count = 0 Then Return False
                          ' Dequeuing at the first offer fixes which action each form gets, even
                          ' when a queued action opens further dialogs that take the later
                          ' actions.
                          d.BeginInvoke(queue.Dequeue(), d)
                          Return True
                      End Function)
    End Sub

    ''' <summary>Fills the named text boxes and presses Save/Exit.</summary>
    Protected Shared Function Save(ByVal ParamArray fields() As String) As Action(Of Form)
        Return Sub(d As Form)
                   ' fields holds name/value pairs read two at a time: Save("txtName", "A",
                   ' "txtDescription", "B") sets txtName to A and txtDescription to B before the
                   ' click, and an odd count indexes past the end.
                   For i As Integer = 0 To fields.Length - 1 Step 2
                       Ctl(d, fields(i)).Text = fields(i + 1)
                   Next
                   Press(d, "btnSaveExit")
               End Sub
    End Function

    ''' <summary>Like Save, for a save that must be refused: keeps what the open form then shows in the box, and closes it.</summary>
    Protected Shared Function Refused(ByVal kept As List(Of String), ByVal ParamArray fields() As String) As Action(Of Form)
        Return Sub(d As Form)
                   Save(fields)(d)
                   ' Still visible after the save means the form refused it and stayed open, so
                   ' the first field's text is kept, e.g. the duplicate name. A form that closed
                   ' records "closed", which fails tests expecting the name. Close then ends the
                   ' modal dialog either way.
                   kept.Add(If(d.Visible, Ctl(d, fields(0)).Text, "closed"))
                   d.Close()
               End Sub
    End Function

    Protected Shared Function Row(ByVal f As Form, ByVal strColumn As String, ByVal value As Object) As UltraGridRow
        ' Cells are compared with Object.Equals, so the value's type must match the cell's: a
        ' boxed Integer never equals a Long cell. FirstOrDefault gives Nothing when no row
        ' matches, which tests use to assert that a deleted row is gone.
        Return CType(Ctl(f, "dg"), UltraGrid).Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) Equals(r.Cells(strColumn).Value, value))
    End Function

    Protected Shared Sub Activate(ByVal f As Form, ByVal strColumn As String, ByVal value As Object)
        ' This sets the row that the Update and Delete items act on; when nothing matches, the
        ' active row is cleared.
        CType(Ctl(f, "dg"), UltraGrid).ActiveRow = Row(f, strColumn, value)
    End Sub

End Class

Public Class SiteTests
    Inherits SetupTest

    <Fact>
    Public Sub SitesAddSearchEditDelete()
        Dim f As Form = Open("Sites")
        Dim strName1 As String = Unique("Site"), strName2 As String = Unique("Site")
        Dim kept As New List(Of String)
        ' The three Insert clicks open three edit forms that take these actions in order: two
        ' distinct names save, and the third repeats the first name and must be refused with the
        ' form still open.
        Dialogs(Save("txtName", strName1, "txtDescription", "First"), Save("txtName", strName2, "txtDescription", "Second"),
                Refused(kept, "txtName", strName1, "txtDescription", "Again"))
        ClickItem(f, "Insert") : ClickItem(f, "Insert") : ClickItem(f, "Insert")
        Assert.Contains(": That Site already Exists", Messages)
        Assert.Equal(strName1, kept.Single)
        ' A single row under the name proves the refused duplicate was not written anyway.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaSite WHERE SiteName = @p0", strName1)))
        Assert.NotNull(Row(f, "SiteName", strName2))

        Ctl(f, "txtSiteName").Text = strName1
        ' Searching by the exact name narrows the grid to one row before the update and delete.
        Press(f, "btnSearch")
        Assert.Equal(1, Ctl(f, "dg").Rows.Count)
        Activate(f, "SiteName", strName1)
        Dialogs(Save("txtDescription", "Changed"))
        ClickItem(f, "Update")
        Assert.Equal("Changed", Row(f, "SiteName", strName1).Cells("SiteDescription").Value)
        Assert.Equal("Changed", Scalar("SELECT SiteDescription FROM eaSite WHERE SiteName = @p0", strName1))

        Activate(f, "SiteName", strName1)
        ' With no actions, the delete confirmation gets the default answer; the row leaves the
        ' grid, while in the table SiteIsActive becomes 0 instead of the row being removed.
        Dialogs()
        ClickItem(f, "Delete")
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        Assert.Equal(0L, CLng(Scalar("SELECT SiteIsActive FROM eaSite WHERE SiteName = @p0", strName1)))
        f.Close()

        Dim pick As New frmSiteSelect
        pick.Show()
        Ctl(pick, "txtName").Text = strName2
        Press(pick, "btnSearch")
        ' Select on the site picker stores the chosen site's ID in gSiteID and hides the picker;
        ' the ID is checked against the one read back by name.
        ClickItem(pick, "Select")
        Assert.Equal(CLng(Scalar("SELECT SiteID FROM eaSite WHERE SiteName = @p0", strName2)), ApplicationVariables.gSiteID)
        Assert.False(pick.Visible)
    End Sub

End Class

Public Class LocationTests
    Inherits SetupTest

    <Fact>
    Public Sub LocationsAddEditDeleteForASite()
        ' SetupTest has no Insert helper, so the ID is read with LAST_INSERT_ID() in the same
        ' batch as the INSERT.
        Dim lngSiteID As Long = CLng(Scalar("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, 'd', 1); SELECT LAST_INSERT_ID()", Unique("Site")))
        Dim f As Form = Open("Locations")
        Ctl(f, "cbSite").Value = lngSiteID
        Press(f, "btnSearch")
        Dim strName1 As String = Unique("Loc"), strName2 As String = Unique("Loc")
        Dim kept As New List(Of String)
        Dialogs(Save("txtName", strName1, "txtDescription", "First"), Save("txtName", strName2, "txtDescription", "Second"),
                Refused(kept, "txtName", strName1, "txtDescription", "Again"))
        ClickItem(f, "Insert") : ClickItem(f, "Insert") : ClickItem(f, "Insert")
        Assert.Contains(": This Location Already Exists", Messages)
        Assert.Equal(strName1, kept.Single)
        ' The site is new, so counting by SiteID finds only the two locations saved here.
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM eaLocation WHERE SiteID = @p0", lngSiteID)))
        Assert.Equal(2, Ctl(f, "dg").Rows.Count)

        Activate(f, "LocationName", strName1)
        Dialogs(Save("txtDescription", "Changed"))
        ClickItem(f, "Update")
        Assert.Equal("Changed", Scalar("SELECT LocationDescription FROM eaLocation WHERE LocationName = @p0 AND SiteID = @p1", strName1, lngSiteID))

        Activate(f, "LocationName", strName2)
        Dialogs()
        ClickItem(f, "Delete")
        Assert.Null(Row(f, "LocationName", strName2))
        ' Delete only clears LocationIsActive; the row stays in the table.
        Assert.Equal(0L, CLng(Scalar("SELECT LocationIsActive FROM eaLocation WHERE LocationName = @p0", strName2)))
        f.Close()
    End Sub

End Class

Public Class DepartmentTests
    Inherits SetupTest

    <Fact>
    Public Sub DepartmentsAddEditFromTheMainWindow()
        Dim main As New frmMain
        main.Show()
        Dim strCode1 As String = Unique("D"), strCode2 As String = Unique("D")
        Dim kept As New List(Of String)
        Dim strLoaded As String = ""
        ' The queue order follows the nesting. The picker opened by the Departments item takes
        ' this first action. Its three Add clicks open edit forms modally from inside this action,
        ' and those forms take the next three actions. Then Select on strCode1 opens one more edit
        ' form, which takes the last action.
        Dialogs(Sub(pick As Form)
                    ClickItem(pick, "Add") : ClickItem(pick, "Add") : ClickItem(pick, "Add")
                    Activate(pick, "DepartmentCode", strCode1)
                    ClickItem(pick, "Select")
                End Sub,
                Save("txtDepartmentCode", strCode1, "txtDepartmentName", "First"),
                Save("txtDepartmentCode", strCode2, "txtDepartmentName", "Second"),
                Refused(kept, "txtDepartmentCode", strCode1, "txtDepartmentName", "Again"),
                Sub(edit As Form)
                    ' The code is read before saving, to prove that Select loaded strCode1's
                    ' record and not another row.
                    strLoaded = Ctl(edit, "txtDepartmentCode").Text
                    Save("txtDepartmentName", "Renamed")(edit)
                End Sub)
        ' Everything queued above runs within this one click, since the picker is modal and its
        ' action opens the others.
        ClickItem(main, "Departments")
        Assert.Contains(": Department Code already exists", Messages)
        Assert.Equal(strCode1, kept.Single)
        Assert.Equal(strCode1, strLoaded)
        ' The new name stored under strCode1 shows that the edit updated the existing row instead
        ' of adding one.
        Assert.Equal("Renamed", Scalar("SELECT DepartmentName FROM xDepartment WHERE DepartmentCode = @p0", strCode1))
        Assert.Equal("Second", Scalar("SELECT DepartmentName FROM xDepartment WHERE DepartmentCode = @p0", strCode2))
        main.Close()
    End Sub

End Class

Public Class CategoryTests
    Inherits SetupTest

    <Fact>
    Public Sub CategoryAddedHandsBackItsID()
        Dim strName As String = Unique("Cat")
        Dim f As Form = Open("Asset Categories")
        ' This item opens a form that is not modal, so Save is called directly on the shown screen
        ' instead of through Dialogs; a hidden form after the click means the save went through.
        Save("txtCategoryDescription", strName)(f)
        Assert.False(f.Visible)
        Assert.Equal(CLng(Scalar("SELECT AssetCategoryID FROM eaAssetCategory WHERE AssetCategoryDescription = @p0", strName)), ApplicationVariables.gCategoryID)
    End Sub

End Class

Public Class ConditionTests
    Inherits SetupTest

    <Fact>
    Public Sub ConditionsAddRenameDelete()
        Dim f As Form = Open("Conditions")
        Dim strName1 As String = Unique("Cond"), strName2 As String = Unique("Cond")
        Dim kept As New List(Of String)
        Dialogs(Save("txtDescription", strName1), Save("txtDescription", strName2), Refused(kept, "txtDescription", ""))
        ClickItem(f, "Insert") : ClickItem(f, "Insert") : ClickItem(f, "Insert")
        ' The refused save is the one with an empty description, reported with this exact message
        ' text.
        Assert.Contains("Data Error: Salutation is empty.", Messages)
        Assert.Equal("", kept.Single)

        Activate(f, "ConditionDescription", strName1)
        Dialogs(Save("txtDescription", strName1 & "R"))
        ClickItem(f, "Update")
        Assert.NotNull(Row(f, "ConditionDescription", strName1 & "R"))

        Activate(f, "ConditionDescription", strName2)
        Dialogs()
        ClickItem(f, "Delete")
        Assert.Null(Row(f, "ConditionDescription", strName2))
        Assert.Equal(0L, CLng(Scalar("SELECT ConditionIsActive FROM eaCondition WHERE ConditionDescription = @p0", strName2)))
        ' Exactly one row under the new name shows that the update renamed the existing row.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaCondition WHERE ConditionDescription = @p0", strName1 & "R")))
        f.Close()
    End Sub

End Class

Public Class LookupTypeTests
    Inherits SetupTest

    <Fact>
    Public Sub AttachmentCompanyTypeAndSalutationAdded()
        Dim strName As String = Unique("T")
        ' The same Unique name goes to all three screens, and each screen's table is counted
        ' separately below.
        Save("txtName", strName)(Open("Attachment Types"))
        Save("txtName", strName)(Open("Company Types"))
        Save("txtSalutation", strName)(Open("Salutations"))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xAttachmentType WHERE AttachmentTypeDescription = @p0", strName)))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xCompanyTypes WHERE CompanyTypeName = @p0", strName)))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xSalutation WHERE SalutationName = @p0", strName)))
    End Sub

End Class

Public Class DefaultTests
    Inherits SetupTest

    <Fact>
    Public Sub DefaultAddedEmptyKeyRefused()
        Dim strKey As String = Unique("Key")
        Dim f As Form = Open("Defaults")
        ' The empty-key error is a message box shown during Save, so an answerer must be
        ' registered before the first save.
        AnswerDialogs()
        Save("txtValue", "Value1")(f)
        Assert.Contains("Invalid Data: Default Key can not be empty", Messages)
        Assert.True(f.Visible)
        ' Only the key is filled now; txtValue still holds Value1 from the refused attempt, and
        ' the saved row shows it.
        Save("txtKey", strKey)(f)
        Assert.False(f.Visible)
        Assert.Equal("Value1", Scalar("SELECT DefaultValue FROM xDefaults WHERE DefaultKey = @p0", strKey))
    End Sub

End Class

Public Class ConfigurationTests
    Inherits SetupTest

    <Fact>
    Public Sub ConfigurationAddedAndUpdated()
        Dim strKey As String = Unique("Key")
        Save("txtKey", strKey, "txtValue", "One")(Open("Configuration"))
        Assert.Equal("One", Scalar("SELECT ConfigurationValue FROM xConfigurations WHERE ConfigurationKey = @p0", strKey))
        AnswerDialogs()
        Save("txtKey", strKey, "txtValue", "Two")(Open("Configuration"))
        Assert.Contains(Messages, Function(m) m.StartsWith("Configuration Details: Configuration Key already exist"))
        ' Despite the "already exist" message, the existing key's value is expected to change to
        ' Two, not stay One.
        Assert.Equal("Two", Scalar("SELECT ConfigurationValue FROM xConfigurations WHERE ConfigurationKey = @p0", strKey))
    End Sub

    <Fact>
    Public Sub FileShareSavedIsWhereAttachmentsGo()
        Dim strOld As String = System.Configuration.ConfigurationManager.AppSettings("FileShare")
        ' This is a fresh folder under the temp path, with a trailing "/" because the expected
        ' file path is built by plain concatenation.
        Dim strShare As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("Share")) & "/"
        Try
            Dim f As Form = Open("File Share")
            Assert.Equal("FileShare", Ctl(f, "txtKey").Text)
            AnswerDialogs()
            Save("txtValue", strShare)(f)
            Assert.Equal(strShare, Scalar("SELECT ConfigurationValue FROM xConfigurations WHERE ConfigurationKey = 'FileShare'"))

            Dim strFile As String = IO.Path.GetTempFileName()
            ' With gAssetID 42 and gAssetAttachmentID 0 set before the form opens, its save is
            ' expected to copy the file into the share's "42/" subfolder under the file's own
            ' name.
            ApplicationVariables.gAssetID = 42
            ApplicationVariables.gAssetAttachmentID = 0
            Dim att As New frmAssetAttachmentEdit
            att.Show()
            Save("txtFileName", strFile)(att)
            att.Close()
            Assert.True(IO.File.Exists(strShare & "42/" & IO.Path.GetFileName(strFile)))
        Finally
            ' Both the app setting and the database row are put back, so later tests see the share
            ' they started with even when an assertion fails.
            ValtatiaAssetBusinessFramework.clsAppconfigSettings.WriteSetting("FileShare", strOld)
            Scalar("UPDATE xConfigurations SET ConfigurationValue = @p0 WHERE ConfigurationKey = 'FileShare'", strOld)
            ' Asset 42 may be another test's asset: its attachment list gets no row from here.
            Scalar("DELETE FROM eaAssetAttachment WHERE AssetID = 42")
            ' The attachment form leaves its share folder in gstrSavePath; the contact attachment test expects the default.
            ApplicationVariables.gstrSavePath = "/"
        End Try
    End Sub

End Class

Public Class UserTests
    Inherits SetupTest

    Private Shared Function SaveUser(ByVal strName As String, ByVal strPassword As String, ByVal lngPrivilegeID As Long) As Form
        Dim f As Form = Open("Users")
        Ctl(f, "cmbUserPrivilege").Value = lngPrivilegeID
        Save("txtUserName", strName, "txtUserPassword", strPassword)(f)
        Return f
    End Function

    <Fact>
    Public Sub UserAddedUpdatedAndLogsIn()
        Dim strName As String = Unique("user")
        SaveUser(strName, "pw1", 3)
        Assert.Equal(3L, CLng(Scalar("SELECT PrivilegeID FROM xUsers WHERE UserName = @p0", strName)))
        AnswerDialogs()
        ' Saving the same name again shows the "already exist" message yet updates the row:
        ' exactly one row ends with pw2 and privilege 2.
        SaveUser(strName, "pw2", 2)
        Assert.Contains(Messages, Function(m) m.StartsWith("User Details: User already exist"))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xUsers WHERE UserName = @p0 AND UserPassword = 'pw2' AND PrivilegeID = 2", strName)))

        ' Logging in overwrites the session globals, so they are saved here and restored in the
        ' Finally for later tests.
        Dim lngUserID As Long = ApplicationVariables.gUserID
        Dim permission As ApplicationVariables.Permission = ApplicationVariables.gPermission
        Try
            Dim login As New frmLogin
            login.Show()
            ' gResult is reset to 0 so that the value 1 after the click can only come from this
            ' login.
            ApplicationVariables.gResult = 0
            Ctl(login, "txtUsername").Text = strName
            Ctl(login, "txtPassword").Text = "pw2"
            Ctl(login, "OK").PerformClick()
            Assert.Equal(1L, ApplicationVariables.gResult)
            Assert.Equal(ApplicationVariables.Permission.User, ApplicationVariables.gPermission)
        Finally
            ApplicationVariables.gUserID = lngUserID
            ApplicationVariables.gPermission = permission
        End Try
    End Sub

    <Fact>
    Public Sub BlankPasswordOrUnknownPrivilegeRefused()
        Dim strName As String = Unique("user")
        AnswerDialogs()
        Dim f As Form = SaveUser(strName, "", 2)
        Assert.Contains("Data Error: Password is empty.", Messages)
        Assert.True(f.Visible)
        ' The password box stays masked after the refused save.
        Assert.Equal("*"c, CType(Ctl(f, "txtUserPassword"), TextBox).PasswordChar)
        ' A privilege typed that is no privilege: the error is shown and the form keeps what was entered.
        Ctl(f, "cmbUserPrivilege").Text = "Nosuch"
        Save("txtUserPassword", "pw")(f)
        Assert.Contains(Messages, Function(m) m.StartsWith(": Error on Save/Exit"))
        Assert.True(f.Visible)
        ' A blank user name is refused even with the privilege and password set, and the form
        ' stays open.
        Save("txtUserName", "")(f)
        Assert.Contains("Data Error: User name is empty.", Messages)
        Assert.True(f.Visible)
        f.Close()
        ' None of the three attempts wrote a row for the name.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM xUsers WHERE UserName = @p0", strName)))
    End Sub

End Class

Public Class PrivilegeTests

    <Fact>
    Public Sub PrivilegeAddedFromUserEditAppearsInCombo()
        Dim strName As String = Unique("P")
        Dim f As Form = New frmMain().OpenItem("Users")
        f.Show()
        ApplicationVariables.gPrivilegeID = 0
        AnswerDialogs(Function(d As Form)
                          ' Only the privilege form is filled and saved here; any other dialog
                          ' returns False and gets the default answer, while True leaves the
                          ' privilege form to its own Save/Exit.
                          If Not TypeOf d Is frmPrivilegeEdit Then Return False
                          Ctl(d, "txtDescription").Text = strName
                          Ctl(d, "osLevel").Value = 3
                          CType(Ctl(d, "btnSaveExit"), Button).PerformClick()
                          Return True
                      End Function)
        CType(Ctl(f, "btnPrivilege"), Button).PerformClick()
        Assert.Equal(3, CInt(Scalar("SELECT PrivilegeLevel FROM xPrivilege WHERE PrivilegeDescription = @p0", strName)))
        Dim ds As DataSet = Ctl(f, "cmbUserPrivilege").DataSource
        ' The combo's DataSet must include the new privilege, so the Users form has reloaded its
        ' list once the privilege dialog returned.
        Assert.Contains(ds.Tables(0).Rows.Cast(Of DataRow), Function(r) CStr(r("PrivilegeDescription")) = strName)
        f.Close()
    End Sub

End Class
