''' <summary>The data each movement test makes for itself (through the data layer, as the screens save it), and the grid ticks.</summary>
Public MustInherit Class MovementSteps

    ''' <summary>A new site with one location; returns the location ID (site in lngSiteID).</summary>
    Protected Shared Function NewLocation(ByVal strName As String, Optional ByRef lngSiteID As Long = 0) As Long
        ' The site and its location both get strName as code and name, so a move comment for this
        ' location names it twice, as in the Move test's "Move from ...F at ...F".
        clsDatabaseFunctions.SiteInsert(strName, strName, "", True)
        ' The inserts return no ID, so each row is found again by its name; this depends on the
        ' caller passing a name no other row has, which is why the tests build names from Unique.
        lngSiteID = Lng("SELECT SiteID FROM eaSite WHERE SiteName = @p0", strName)
        clsDatabaseFunctions.LocationInsert(strName, strName, "", lngSiteID, True)
        Return Lng("SELECT LocationID FROM eaLocation WHERE LocationName = @p0", strName)
    End Function

    ''' <summary>A new asset type (in a new category) with this check-out length in days.</summary>
    Protected Shared Function NewAssetType(ByVal strName As String, ByVal intCheckoutLength As Integer) As Long
        clsDatabaseFunctions.AssetCategoryInsert(strName, True)
        ' Category and type share strName, and each is looked up by that name for the same reason.
        Dim lngCategoryID As Long = Lng("SELECT AssetCategoryID FROM eaAssetCategory WHERE AssetCategoryDescription = @p0", strName)
        ' intCheckoutLength is the only argument a test varies here; the tests pass 14 days, so a
        ' 20-day due date goes past it and a 7-day one does not.
        clsDatabaseFunctions.AssetTypeInsert(strName, strName, "", 0, 2, 0, 0, 0, intCheckoutLength, lngCategoryID, 3, True)
        Return Lng("SELECT AssetTypeID FROM eaAssetType WHERE AssetTypeName = @p0", strName)
    End Function

    ''' <summary>A new asset at the location, as frmAssetEdit adds one.</summary>
    Protected Shared Function NewAsset(ByVal strAssetNo As String, ByVal lngLocationID As Long, ByVal lngTypeID As Long, _
                             Optional ByVal lngMaintenanceID As Long = 0, Optional ByVal dateNextMaintenance As Date = Nothing) As Long
        ' The MOVE department is created by whichever call first needs it and shared by every
        ' later asset, so the count check keeps later calls from inserting it again.
        If Scalar("SELECT COUNT(*) FROM xDepartment WHERE DepartmentCode = 'MOVE'") = 0 Then clsDatabaseFunctions.DepartmentInsert("MOVE", "Movements")
        Dim lngDepartmentID As Long = Lng("SELECT DepartmentID FROM xDepartment WHERE DepartmentCode = 'MOVE'")
        ' Today is read once, so all the asset's date arguments are the same day.
        Dim d As Date = Today
        ' With no schedule, lngMaintenanceID <> 0 passes False; an unset dateNextMaintenance is
        ' the default Date, so NewAsset("X", loc, type) gets today as next maintenance, while the
        ' maintenance test passes today minus five days.
        clsDatabaseFunctions.AssetInsert(lngLocationID, lngDepartmentID, strAssetNo, 3, "", lngMaintenanceID, "", "", "", "", "", 0, 0, 0, 0, 0, d, d, d, d, d, _
                                         strAssetNo, lngTypeID, False, Nothing, lngMaintenanceID <> 0, If(dateNextMaintenance = Nothing, d, dateNextMaintenance))
        Return Lng("SELECT AssetID FROM eaAsset WHERE AssetNo = @p0", strAssetNo)
    End Function

    ''' <summary>An asset checked out to a new employee until the due date, as Check Out leaves it.</summary>
    Protected Shared Function CheckedOutAsset(ByVal strTag As String, ByVal dateDue As Date, ByRef lngLocationID As Long) As Long
        ' lngLocationID is ByRef so check-in tests can assert the check-in lands here; the overdue
        ' test passes a literal 0 for its second asset, and VB discards what is written back to
        ' it.
        lngLocationID = NewLocation(strTag)
        Dim lngAsset As Long = NewAsset(strTag, lngLocationID, NewAssetType(strTag, 14))
        ' The due date is saved on the asset and a current transaction is added for a new contact
        ' of company type 1, so the borrower is an employee.
        clsGeneralMethods.SaveDateCheckedOut(lngAsset, dateDue)
        clsDatabaseFunctions.TransactionInsert(3, Now, 0, 0, lngAsset, 1, 1, "out", 0, 0, "", "", "Employee", NewContact(strTag, 1))
        Return lngAsset
    End Function

    ''' <summary>A new maintenance schedule (a new occurrence); returns its ID.</summary>
    Protected Shared Function NewMaintenance(ByVal strTag As String) As Long
        ' The occurrence is found by its description and the schedule by its instructions, both
        ' set to strTag.
        clsDatabaseFunctions.MaintenanceOccursInsert(strTag, 0, 0, 0, 0, False, True, 3)
        clsDatabaseFunctions.MaintenanceInsert(Lng("SELECT MaintenanceOccursID FROM eaMaintenanceOccurs WHERE MaintenanceOccursDescription = @p0", strTag), strTag, 1, Today.AddYears(-1), Today, Today, "", True)
        Return Lng("SELECT MaintenanceID FROM eaMaintenance WHERE MaintenanceInstructions = @p0", strTag)
    End Function

    ''' <summary>A new contact of a new company of this type (1 Internal = employee, 4 Customer).</summary>
    Protected Shared Function NewContact(ByVal strName As String, ByVal lngCompanyTypeID As Long) As Long
        ' CompanyCode and ContactCode both take strName so the lookups below find them; the last
        ' ContactInsert flag is True only for company type 1.
        clsDatabaseFunctions.CompanyInsert(strName, strName, "", Today, True, "", "", lngCompanyTypeID)
        Dim lngCompanyID As Long = Lng("SELECT CompanyID FROM xCompanies WHERE CompanyCode = @p0", strName)
        ' The overdue test reads strName back from the ContactLastName column for this contact.
        clsDatabaseFunctions.ContactInsert(strName, "", "First" & strName, strName, "", "", "", "", "", "", "", True, 1, lngCompanyID, 0, Nothing, lngCompanyTypeID = 1)
        Return Lng("SELECT ContactID FROM xContacts WHERE ContactCode = @p0", strName)
    End Function

    ''' <summary>Ticks the Selected box of the grid rows whose column holds one of these values.</summary>
    Protected Shared Sub Tick(ByVal f As Form, ByVal strGrid As String, ByVal strColumn As String, ByVal ParamArray values() As String)
        ' Rows whose value is not listed are left as they are, so a tick set earlier stays set.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Ctl(f, strGrid).Rows
            If values.Contains(CStr(r.Cells(strColumn).Value)) Then r.Cells("Selected").Value = True
        Next
    End Sub

    Protected Shared Function Lng(ByVal strSql As String, ByVal ParamArray args() As Object) As Long
        Return CLng(Scalar(strSql, args))
    End Function

End Class

''' <summary>Check out, check in and the overdue list.</summary>
Public Class MovementCheckOutTests
    Inherits MovementSteps

    <Fact>
    Public Sub CheckOutTwoAssetsToAnEmployee()
        Dim strTag As String = Unique("CO")
        Dim lngLocationID As Long = NewLocation(strTag)
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        Dim lngA As Long = NewAsset(strTag & "A", lngLocationID, lngTypeID)
        Dim lngB As Long = NewAsset(strTag & "B", lngLocationID, lngTypeID)
        Dim lngEmployee As Long = NewContact(strTag, 1)
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Check Out")
        f.Show()
        ' Searching on the shared tag is expected to list both the A and B assets.
        Ctl(f, "txtAsset").Text = strTag
        Ctl(f, "btnSearch").PerformClick()
        Assert.Equal(2, Ctl(f, "dg").Rows.Count)
        Tick(f, "dg", "AssetNo", strTag & "A", strTag & "B")
        Ctl(f, "cbCheckedOutTo").Value = lngEmployee
        ' Seven days is inside the type's 14-day check-out length, so no confirmation appears and
        ' the closing empty Messages check holds.
        Ctl(f, "calDateDue").Value = Today.AddDays(7)
        Ctl(f, "txtNotes").Text = "for the fair"
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Check Out")
        For Each lngAsset As Long In {lngA, lngB}
            ' .Date drops any time part; each asset must be flagged checked out with the chosen
            ' due date.
            Assert.Equal(Today.AddDays(7), CDate(Scalar("SELECT AssetDueBackDate FROM eaAsset WHERE AssetID = @p0 AND AssetIsCheckedOut = 1", lngAsset)).Date)
            ' Exactly one current check-out row per asset is expected, naming the employee and
            ' ending with the typed notes.
            Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 3 AND TransactionIsCurrent = 1 AND ContactID = @p1 AND TransactionComments LIKE '%for the fair'", lngAsset, lngEmployee))
        Next
        Assert.True(Ctl(f, "lblStatus").Visible)
        ' After the check-out the status label shows and the grid is emptied.
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub LongLoanToACustomerAsksFirst()
        Dim strTag As String = Unique("CL")
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        Dim lngAsset As Long = NewAsset(strTag, NewLocation(strTag), lngTypeID)
        Dim lngCustomer As Long = NewContact(strTag, 4)
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Check Out")
        f.Show()
        Ctl(f, "txtAsset").Text = strTag
        Ctl(f, "btnSearch").PerformClick()
        Tick(f, "dg", "AssetNo", strTag)
        ' With no contact chosen, the screen is expected to refuse with the one message asserted
        ' below.
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Check Out")
        Assert.Equal({": Must Select someone to check out to "}, Messages.ToArray)
        ' The borrower kind is switched to Customer before the customer contact, of company type
        ' 4, is picked.
        Ctl(f, "osCheckedOutTo").Value = "Customer"
        ' Cancel runs first and must leave no transaction and the asset not checked out, so the OK
        ' pass still starts from an available asset and then expects one row.
        For Each answer As DialogResult In {DialogResult.Cancel, DialogResult.OK}
            Messages.Clear()
            MessageAnswer = answer
            ' The tick, contact and date are set again on each pass so both passes click with the
            ' same inputs.
            Tick(f, "dg", "AssetNo", strTag)
            Ctl(f, "cbCheckedOutTo").Value = lngCustomer
            ' 20 days passes the type's 14-day length, which raises the confirmation in both
            ' passes.
            Ctl(f, "calDateDue").Value = Today.AddDays(20)
            ClickItem(Ctl(f, "UltraExplorerBar1"), "Check Out")
            ' The answer is put back to OK so later dialogs are not answered with Cancel.
            MessageAnswer = DialogResult.OK
            Assert.Equal({"Checking Out Asset: This exceeds the normal Checkout for this Asset. Proceed?"}, Messages.ToArray)
            Assert.Equal(If(answer = DialogResult.OK, 1L, 0L), Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 3 AND ContactID = @p1 AND TransactionAssignedType = 'Customer'", lngAsset, lngCustomer))
            Assert.Equal(answer = DialogResult.OK, CBool(Scalar("SELECT AssetIsCheckedOut FROM eaAsset WHERE AssetID = @p0", lngAsset)))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub CheckInAtItsLocation()
        Dim strTag As String = Unique("CI")
        Dim lngLocationID As Long
        ' Due in three days, the asset is checked out but not overdue.
        Dim lngAsset As Long = CheckedOutAsset(strTag, Today.AddDays(3), lngLocationID)
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Check In")
        f.Show()
        Ctl(f, "txtAsset").Text = strTag
        Ctl(f, "btnSearch").PerformClick()
        Assert.Equal(1, Ctl(f, "dg").Rows.Count)
        Tick(f, "dg", "AssetNo", strTag)
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Check In")
        Assert.False(CBool(Scalar("SELECT AssetIsCheckedOut FROM eaAsset WHERE AssetID = @p0", lngAsset)))
        ' One check-in row is expected whose destination is the asset's own location, as returned
        ' by CheckedOutAsset.
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 4 AND TransactionLocationToID = @p1", lngAsset, lngLocationID))
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        Assert.Empty(Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub OverdueListedWithBorrowerAndCheckedIn()
        Dim strTag As String = Unique("OD")
        Dim lngLocationID As Long
        ' Due two days ago, this asset is overdue; the X asset, due in two days, also has an asset
        ' number starting with strTag.
        Dim lngLate As Long = CheckedOutAsset(strTag, Today.AddDays(-2), lngLocationID)
        CheckedOutAsset(strTag & "X", Today.AddDays(2), 0)
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Overdue Check Outs")
        f.Show()
        ' This screen starts a tag read on every load; its answer fills the asset box, so it is awaited first.
        Dim t As Date = Now.AddSeconds(10)
        ' The wait ends when the button text is back to "Read Tag" or after ten seconds; DoEvents
        ' lets the form process the read meanwhile.
        While Ctl(f, "btnReadTag").Text <> "Read Tag" AndAlso Now < t
            Application.DoEvents()
        End While
        Ctl(f, "txtAsset").Text = strTag
        Ctl(f, "btnSearch").PerformClick()
        ' Both assets match the search text, so a single row shows that only the overdue one is
        ' listed.
        Assert.Equal(1, Ctl(f, "dg").Rows.Count)
        Assert.Equal(strTag, Ctl(f, "dg").Rows.Item(0).Cells("ContactLastName").Value)
        Tick(f, "dg", "AssetNo", strTag)
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Check In")
        Assert.False(CBool(Scalar("SELECT AssetIsCheckedOut FROM eaAsset WHERE AssetID = @p0", lngLate)))
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 4 AND TransactionLocationToID = @p1", lngLate, lngLocationID))
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        f.Close()
    End Sub

End Class

''' <summary>Move.</summary>
Public Class MovementMoveTests
    Inherits MovementSteps

    <Fact>
    Public Sub MoveTwoAssetsToAnotherSite()
        Dim strTag As String = Unique("MV")
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        Dim lngFrom As Long = NewLocation(strTag & "F")
        Dim lngSiteTo As Long
        Dim lngTo As Long = NewLocation(strTag & "T", lngSiteTo)
        Dim lngA As Long = NewAsset(strTag & "A", lngFrom, lngTypeID)
        Dim lngB As Long = NewAsset(strTag & "B", lngFrom, lngTypeID)
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Move")
        f.Show()
        ' Each search adds its asset to the grid, since two separate searches are expected to
        ' leave two rows.
        For Each strAssetNo As String In {strTag & "A", strTag & "B"}
            Ctl(f, "txtAsset").Text = strAssetNo
            Ctl(f, "btnSearch").PerformClick()
        Next
        Assert.Equal(2, Ctl(f, "dg").Rows.Count)
        Tick(f, "dg", "AssetNo", strTag & "A", strTag & "B")
        ' The target site comes from NewLocation's ByRef output, and the location is set after its
        ' site.
        Ctl(f, "cbSiteTo").Value = lngSiteTo
        Ctl(f, "cbLocationTo").Value = lngTo
        Ctl(f, "txtNotes").Text = "new office"
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Move")
        For Each lngAsset As Long In {lngA, lngB}
            Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaAsset WHERE AssetID = @p0 AND LocationID = @p1 AND SiteID = @p2", lngAsset, lngTo, lngSiteTo))
            ' Each asset is expected to get a from-side row naming the old location and a to-side
            ' row naming the new one, each comment ending with " -" and the notes.
            Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 2 AND TransactionLocationToID = @p1 AND TransactionLocationFromID = @p2 AND TransactionComments = @p3", lngAsset, lngTo, lngFrom, "Move from " & strTag & "F at " & strTag & "F -new office"))
            Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 2 AND TransactionComments = @p1", lngAsset, "Move To " & strTag & "T at " & strTag & "T -new office"))
        Next
        ' After the move both rows stay listed and show the new location.
        Assert.Equal(2, Ctl(f, "dg").Rows.Count)
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Ctl(f, "dg").Rows
            Assert.Equal(strTag & "T", r.Cells("LocationDescription").Value)
        Next
        Assert.Empty(Messages)
        f.Close()
    End Sub

End Class

''' <summary>Dispose and recall.</summary>
Public Class MovementDisposeTests
    Inherits MovementSteps

    <Fact>
    Public Sub DisposeWithReasonThenRecall()
        Dim strTag As String = Unique("DP")
        Dim lngAsset As Long = NewAsset(strTag, NewLocation(strTag), NewAssetType(strTag, 14))
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Dispose")
        f.Show()
        Ctl(f, "txtAsset").Text = strTag
        Ctl(f, "btnSearch").PerformClick()
        Assert.Equal(1, Ctl(f, "dg").Rows.Count)
        ' No row is ticked; the single listed asset is expected to be disposed with reason 2
        ' anyway.
        Ctl(f, "cbReason").Value = 2
        Ctl(f, "txtNotes").Text = "dropped"
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Dispose")
        Assert.True(CBool(Scalar("SELECT AssetIsDisposed FROM eaAsset WHERE AssetID = @p0", lngAsset)))
        ' The transaction comment is expected to end with the reason text, a dash and the notes.
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 6 AND ReasonID = 2 AND TransactionComments LIKE '%Reason: Damaged - dropped'", lngAsset))
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        ' A disposed asset drops out of the normal search, so the box is checked to list it again
        ' for Recall.
        Ctl(f, "chkIsDisposed").Checked = True
        Ctl(f, "btnSearch").PerformClick()
        Assert.Equal(1, Ctl(f, "dg").Rows.Count)
        Ctl(f, "txtNotes").Text = "found again"
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Recall")
        Assert.False(CBool(Scalar("SELECT AssetIsDisposed FROM eaAsset WHERE AssetID = @p0", lngAsset)))
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 7 AND TransactionComments LIKE '%- found again'", lngAsset))
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        Assert.Empty(Messages)
        f.Close()
    End Sub

End Class

''' <summary>Audit (stock-take) of one location.</summary>
Public Class MovementAuditTests
    Inherits MovementSteps

    ''' <summary>Opens the audit screen on this site and location.</summary>
    Private Function OpenAudit(ByVal lngSiteID As Long, ByVal lngLocationID As Long) As Form
        Dim f As Form = New frmMain().OpenItem("Audit")
        f.Show()
        ' The site is set before its location.
        Ctl(f, "cbSite").Value = lngSiteID
        Ctl(f, "cbLocation").Value = lngLocationID
        Return f
    End Function

    Private Sub EnterTag(ByVal f As Form, ByVal strTag As String)
        Ctl(f, "txtEnteredTag").Text = strTag
        Ctl(f, "btnEnter").PerformClick()
    End Sub

    ''' <summary>Chooses the explorer-bar group, as a click on its header does (this reloads the discrepancy list).</summary>
    Private Sub ShowGroup(ByVal f As Form, ByVal strKey As String)
        Dim bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = Ctl(f, "UltraExplorerBar1")
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In bar.Groups
            ' A key that matches no group does nothing; a matching group without a button tagged
            ' with it makes First throw.
            If g.Key = strKey Then bar.Controls.OfType(Of Button).First(Function(b) b.Tag Is g).PerformClick()
        Next
    End Sub

    Private Function Status(ByVal strAssetNo As String, ByVal lngLocationID As Long) As Object
        ' The tests assert this is null once an asset number has no discrepancy at the location.
        Return Scalar("SELECT DiscrepancyStatusID FROM eaDiscrepancy WHERE DiscrepancyAssetNo = @p0 AND LocationID = @p1", strAssetNo, lngLocationID)
    End Function

    <Fact>
    Public Sub NewAuditEnterTagsAndComplete()
        Dim strTag As String = Unique("AU")
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        Dim lngSiteID As Long
        Dim lngHere As Long = NewLocation(strTag & "H", lngSiteID)
        For Each s As String In {"A", "B", "C"}
            NewAsset(strTag & s, lngHere, lngTypeID)
        Next
        ' D lives at another location, so scanning it here counts as a discrepancy.
        NewAsset(strTag & "D", NewLocation(strTag & "O"), lngTypeID)
        AnswerDialogs()
        Dim f As Form = OpenAudit(lngSiteID, lngHere)
        ClickItem(Ctl(f, "UltraExplorerBar1"), "New Audit")
        Assert.Equal(3, Ctl(f, "dg").Rows.Count)
        ' A is expected here, U is no asset at all and D belongs elsewhere.
        EnterTag(f, strTag & "A")
        EnterTag(f, strTag & "U")
        EnterTag(f, strTag & "D")
        ' Only A leaves the expected list, going from three rows to two, and A gets one type 5
        ' transaction.
        Assert.Equal(2, Ctl(f, "dg").Rows.Count)
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 5", Scalar("SELECT AssetID FROM eaAsset WHERE AssetNo = @p0", strTag & "A")))
        ' The unknown tag is recorded with status 1 and the misplaced asset with status 2; these
        ' are the two entered items.
        Assert.Equal(1L, Status(strTag & "U", lngHere))
        Assert.Equal(2L, Status(strTag & "D", lngHere))
        Assert.Equal(2, Ctl(f, "dgEnteredItems").Rows.Count)
        ' Complete marks the unscanned B and C with status 3 and leaves A without a discrepancy,
        ' so entered items grow from two to four.
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Complete")
        Assert.Equal(0, Ctl(f, "dg").Rows.Count)
        Assert.Equal(3L, Status(strTag & "B", lngHere))
        Assert.Equal(3L, Status(strTag & "C", lngHere))
        Assert.Null(Status(strTag & "A", lngHere))
        Assert.Equal(4, Ctl(f, "dgEnteredItems").Rows.Count)
        ' Complete shows two confirmations, in this order.
        Assert.Equal({"Complete: This will clear old data?", "Complete: Completing writes to the Transaction Log?"}, Messages.ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub DiscrepancyActions()
        Dim strTag As String = Unique("AD")
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        Dim lngSiteID As Long
        Dim lngHere As Long = NewLocation(strTag & "H", lngSiteID)
        Dim lngOther As Long = NewLocation(strTag & "O")
        Dim ids As New Dictionary(Of String, Long)
        ' M and F sit at this location with status 3, as Complete gives unscanned assets, and
        ' belong to the Missing group.
        For Each s As String In {"M", "F"}
            ids(s) = NewAsset(strTag & s, lngHere, lngTypeID)
            clsDatabaseFunctions.DiscrepancyInsert(strTag & s, lngHere, lngSiteID, 3)
        Next
        ' R and V sit at the other location with status 2, as a misplaced scan gets, and belong to
        ' the Move group.
        For Each s As String In {"R", "V"}
            ids(s) = NewAsset(strTag & s, lngOther, lngTypeID)
            clsDatabaseFunctions.DiscrepancyInsert(strTag & s, lngHere, lngSiteID, 2)
        Next
        ' N and X have no asset, with status 1 as an unknown tag gets, and belong to the New Asset
        ' group.
        For Each s As String In {"N", "X"}
            clsDatabaseFunctions.DiscrepancyInsert(strTag & s, lngHere, lngSiteID, 1)
        Next
        Dim strEdited As String = Nothing, strPreview As String = Nothing
        Dim f As Form = Nothing
        ' The lambda reads f when a dialog shows, after OpenAudit has assigned it, because VB
        ' captures the variable, not its value.
        AnswerDialogs(Function(d As Form)
                          If TypeOf d Is frmAssetEdit Then strEdited = Ctl(d, "txtAssetNo").Text
                          ' For a preview of the entered-items grid it records the title followed
                          ' by the count of picture boxes in its flow panels.
                          If TypeOf d Is PrintPreviewDialog AndAlso CObj(d).Document.Grid Is Ctl(f, "dgEnteredItems") Then strPreview = d.Text & d.Controls.OfType(Of FlowLayoutPanel).Sum(Function(p) p.Controls.OfType(Of PictureBox).Count)
                          Return False
                      End Function)
        f = OpenAudit(lngSiteID, lngHere)
        ShowGroup(f, "Missing")
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Print Missing")
        ' The Missing preview is expected to be titled "Missing Asset Audit Details" with one
        ' picture box.
        Assert.Equal("Missing Asset Audit Details1", strPreview)
        ' Each entry holds the group key, the item to click and the asset suffix; the group is
        ' shown first because showing it reloads the discrepancy list.
        Dim actions As String()() = {New String() {"Missing", "Missing Asset", "M"}, New String() {"Missing", "Asset Found", "F"}, New String() {"Move", "Return Asset", "R"}, _
                                     New String() {"Move", "Move Here", "V"}, New String() {"New Asset", "New", "N"}, New String() {"New Asset", "Delete", "X"}}
        For Each a As String() In actions
            ShowGroup(f, a(0))
            Tick(f, "dgEnteredItems", "DiscrepancyAssetNo", strTag & a(2))
            ClickItem(Ctl(f, "UltraExplorerBar1"), a(1))
            ' Every action is expected to remove that asset's discrepancy, so none are left at the
            ' location.
            Assert.Null(Status(strTag & a(2), lngHere))
        Next
        Assert.Equal(0L, Lng("SELECT COUNT(*) FROM eaDiscrepancy WHERE LocationID = @p0", lngHere))
        ' Missing Asset is expected to leave types 5 then 8, and Asset Found 5 then 9.
        Assert.Equal("5,8", Scalar("SELECT GROUP_CONCAT(TransactionTypeID ORDER BY TransactionID) FROM eaTransaction WHERE AssetID = @p0", ids("M")))
        Assert.Equal("5,9", Scalar("SELECT GROUP_CONCAT(TransactionTypeID ORDER BY TransactionID) FROM eaTransaction WHERE AssetID = @p0", ids("F")))
        ' Return Asset writes no transaction and leaves R at the other location.
        Assert.Equal(0L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0", ids("R")))
        Assert.Equal(lngOther, Lng("SELECT LocationID FROM eaAsset WHERE AssetID = @p0", ids("R")))
        ' Move Here writes two type 2 rows and then a type 10 row, and moves V to this site and
        ' location.
        Assert.Equal("2,2,10", Scalar("SELECT GROUP_CONCAT(TransactionTypeID ORDER BY TransactionID) FROM eaTransaction WHERE AssetID = @p0", ids("V")))
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaAsset WHERE AssetID = @p0 AND LocationID = @p1 AND SiteID = @p2", ids("V"), lngHere, lngSiteID))
        ' New opens the asset edit dialog on N's asset number.
        Assert.Equal(strTag & "N", strEdited)
        Assert.Empty(Messages)
        f.Close()
    End Sub

End Class

''' <summary>Maintenance entry.</summary>
Public Class MovementMaintenanceTests
    Inherits MovementSteps

    <Fact>
    Public Sub SaveMaintenanceOfAnOverdueAsset()
        Dim strTag As String = Unique("ME")
        Dim lngMaintenanceID As Long = NewMaintenance(strTag)
        Dim lngLocationID As Long = NewLocation(strTag)
        Dim lngTypeID As Long = NewAssetType(strTag, 14)
        ' A is five days overdue for maintenance; B is due in five days.
        Dim lngAsset As Long = NewAsset(strTag & "A", lngLocationID, lngTypeID, lngMaintenanceID, Today.AddDays(-5))
        NewAsset(strTag & "B", lngLocationID, lngTypeID, lngMaintenanceID, Today.AddDays(5))
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem("Maintenance Entry")
        f.Show()
        ' Searching with no asset text is expected to list A but not B.
        Ctl(f, "btnSearch").PerformClick()
        Dim listed As New List(Of String)
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Ctl(f, "dg").Rows
            listed.Add(r.Cells("AssetNo").Value)
        Next
        Assert.Contains(strTag & "A", listed)
        Assert.DoesNotContain(strTag & "B", listed)
        Tick(f, "dg", "AssetNo", strTag & "A")
        Ctl(f, "calCompletionDate").Value = Today
        Ctl(f, "cbAssignedTo").Value = 1L
        Ctl(f, "cbCondition").Value = 4L
        Ctl(f, "txtCost").Text = "120"
        Ctl(f, "txtPO").Text = "PO-" & strTag
        Ctl(f, "txtDescription").Text = "new belt"
        ClickItem(Ctl(f, "UltraExplorerBar1"), "Save")
        ' One type 1 row is expected with the cost, PO, assignee and notes.
        Assert.Equal(1L, Lng("SELECT COUNT(*) FROM eaTransaction WHERE AssetID = @p0 AND TransactionTypeID = 1 AND TransactionCost = 120 AND TransactionPO = @p1 AND TransactionAssignedTo = 1 AND TransactionComments LIKE '%- new belt'", lngAsset, "PO-" & strTag))
        Assert.Equal(4L, Lng("SELECT ConditionID FROM eaAsset WHERE AssetID = @p0", lngAsset))
        ' With completion today, the asset's next maintenance is expected a year on and the
        ' schedule's start date today.
        Assert.Equal(Today.AddYears(1), CDate(Scalar("SELECT AssetNextMaintenance FROM eaAsset WHERE AssetID = @p0", lngAsset)).Date)
        Assert.Equal(Today, CDate(Scalar("SELECT MaintenanceStartDate FROM eaMaintenance WHERE MaintenanceID = @p0", lngMaintenanceID)).Date)
        Assert.Empty(Messages)
        f.Close()
    End Sub

End Class
