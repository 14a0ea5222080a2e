' Opens report screens the way frmMain does and checks the ReportDocument each one produces,
' reading rows from its Table and header text objects by name. Insert seeds tagged rows and
' returns their IDs. OpenReport clicks a form's "Open" bar button and catches the viewer dialog
' that opens, and Column and Text read the result. Each test tags its data with a Unique key so
' its assertions find only its own rows.
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>The reports: opened as frmMain opens them, read back from the report stand-in.</summary>
Public MustInherit Class ReportTestBase

    ''' <summary>Runs an INSERT and gives the new row's ID.</summary>
    Protected Shared Function Insert(ByVal strSql As String, ByVal ParamArray args() As Object) As Long
        ' Appending the ID query to the same command runs it in one batch with the INSERT, so
        ' LAST_INSERT_ID() returns the ID that very statement generated.
        Return CLng(Scalar(strSql & "; SELECT LAST_INSERT_ID()", args))
    End Function

    Protected Shared Function Report(ByVal viewer As Form) As ReportDocument
        ' The form passed must hold the viewer itself: either the frmReportsViewer dialog or an
        ' item form that shows its report directly.
        Return CType(Ctl(viewer, "CrystalReportViewer1").ReportSource, ReportDocument)
    End Function

    Protected Shared Function Column(ByVal rpt As ReportDocument, ByVal strName As String) As List(Of String)
        Return rpt.Table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(strName))).ToList()
    End Function

    Protected Shared Function Text(ByVal rpt As ReportDocument, ByVal strName As String) As String
        ' Single needs exactly one object of that name; a missing or duplicated name throws
        ' instead of returning text.
        Return rpt.ReportDefinition.ReportObjects.Single(Function(o) o.Name = strName).Text
    End Function

    ''' <summary>Presses the form's "Open" item and gives the report of the viewer dialog it opens.</summary>
    Protected Shared Function OpenReport(ByVal f As Form) As ReportDocument
        Dim rpt As ReportDocument = Nothing
        ' The answerer is registered before the click because the viewer opens modally, and the
        ' click returns only once the viewer is dealt with. False is returned for every dialog, so
        ' each one, the viewer included, is left to the default answering after its report is
        ' captured.
        AnswerDialogs(Function(d)
                          If TypeOf d Is frmReportsViewer Then rpt = Report(d)
                          Return False
                      End Function)
        Dim bar As Control = Ctl(f, "UltraExplorerBar1")
        ' Bar items are Buttons tagged with their UltraExplorerBarItem; First throws if no item's
        ' text is "Open".
        bar.Controls.OfType(Of Button).First(Function(b) TypeOf b.Tag Is UltraExplorerBarItem AndAlso CType(b.Tag, UltraExplorerBarItem).Text = "Open").PerformClick()
        ' Any message box shown during the open fails the test here; rpt stays Nothing if no
        ' viewer dialog appeared.
        Assert.Empty(Messages)
        Return rpt
    End Function

End Class

Public Class LocationReportTests
    Inherits ReportTestBase

    <Fact>
    Public Sub LocationReportShowsTheSitesLocations()
        Dim k As String = Unique("R")
        Dim lngSiteID As Long = Insert("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, @p1, 1)", k & "S", k & " site")
        Insert("INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@p0, @p1, 'Store', 1)", lngSiteID, k & "L")
        ' A site whose description starts with the chosen one's: its locations are not listed.
        Dim lngAnnexID As Long = Insert("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, @p1, 1)", k & "X", k & " site Annex")
        Insert("INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@p0, @p1, 'Store', 1)", lngAnnexID, k & "M")
        Dim f As Form = New frmMain().OpenItem("Location Report")
        f.Show()
        Ctl(f, "cbSite").Value = lngSiteID
        Dim rpt As ReportDocument = OpenReport(f)
        ' Comparing the whole column proves that the Annex location k & "M" is left out, not only
        ' that k & "L" appears.
        Assert.Equal({k & "L"}, Column(rpt, "LocationName"))
        Assert.Equal(k & " site", Text(rpt, "txtSite"))
        Assert.Equal("Our Company", Text(rpt, "txtCompanyName"))
        f.Close()
    End Sub

End Class

Public Class MaintenanceReportTests
    Inherits ReportTestBase

    <Fact>
    Public Sub MaintenanceReportShowsTheAssetsHistory()
        Dim k As String = Unique("R")
        Dim lngAssetID As Long = Insert("INSERT INTO eaAsset (AssetNo, ConditionID) VALUES (@p0, 1)", k & "A")
        Dim lngOtherID As Long = Insert("INSERT INTO eaAsset (AssetNo, ConditionID) VALUES (@p0, 1)", k & "B")
        ' Two transactions go to asset A and one to asset B, so the report must list exactly A's
        ' two rows; dropping a duplicate or including B fails the column check.
        For Each id As Long In {lngAssetID, lngAssetID, lngOtherID}
            Insert("INSERT INTO eaTransaction (TransactionTypeID, TransactionDate, AssetID, ReasonID, TransactionComments, ContactID) VALUES (1, NOW(), @p0, 1, @p1, 1)", id, k)
        Next
        Dim f As Form = New frmMain().OpenItem("Maintenance Report")
        f.Show()
        Ctl(f, "cbAsset").Value = lngAssetID
        Dim rpt As ReportDocument = OpenReport(f)
        Assert.Equal({k & "A", k & "A"}, Column(rpt, "AssetNo"))
        Assert.Equal("Default", Column(rpt, "ContactFirstName")(0))
        f.Close()
    End Sub

End Class

Public Class OtherReportTests
    Inherits ReportTestBase

    ''' <summary>
    ''' A Shared ReadOnly initializer runs once before the class is first used, so all eight
    ''' InlineData cases share one seeded data set; MakeData's local k shadows this field.
    ''' </summary>
    Private Shared ReadOnly k As String = MakeData()

    ''' <summary>One asset checked out to an employee and audited, one checked out to a customer.</summary>
    Private Shared Function MakeData() As String
        Dim k As String = Unique("R")
        Dim lngSite As Long = Insert("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, @p0, 1)", k & "S")
        Dim lngLocation As Long = Insert("INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@p0, @p1, @p1, 1)", lngSite, k & "L")
        Dim lngDept As Long = Insert("INSERT INTO xDepartment (DepartmentCode, DepartmentName) VALUES (@p0, @p0)", k & "D")
        Dim lngCategory As Long = Insert("INSERT INTO eaAssetCategory (AssetCategoryDescription, AssetCategoryIsActive) VALUES (@p0, 1)", k & "G")
        Dim lngSupplier As Long = Insert("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES (@p0, @p0, 1, 2)", k & "P")
        Dim lngType As Long = Insert("INSERT INTO eaAssetType (AssetTypeName, AssetTypeDescription, AssetCategoryID, CompanyID, AssetTypeIsActive) VALUES (@p0, @p0, @p1, @p2, 1)", k & "T", lngCategory, lngSupplier)
        Dim lngCustomer As Long = Insert("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES (@p0, @p0, 1, 4)", k & "C")
        Dim lngEmployee As Long = Insert("INSERT INTO xContacts (ContactCode, ContactFirstName, ContactLastName, ContactIsActive, CompanyID, DepartmentID, ContactIsEmployee) VALUES (@p0, @p0, @p0, 1, 1, @p1, 1)", k & "E", lngDept)
        Dim lngBuyer As Long = Insert("INSERT INTO xContacts (ContactCode, ContactFirstName, ContactLastName, ContactIsActive, CompanyID) VALUES (@p0, @p0, @p0, 1, @p1)", k & "B", lngCustomer)
        ' Each pair is an asset-number suffix, its holder and the TransactionAssignedType text:
        ' "1" goes to the employee and "2" to the customer's contact, giving assets k & "A1" and k
        ' & "A2".
        For Each pair As Object() In {New Object() {"1", lngEmployee, "Employee"}, New Object() {"2", lngBuyer, "Customer"}}
            Dim lngAsset As Long = Insert("INSERT INTO eaAsset (AssetNo, LocationID, SiteID, DepartmentID, ConditionID, AssetTypeID, AssetIsCheckedOut, AssetDueBackDate) VALUES (@p0, @p1, @p2, @p3, 1, @p4, 1, NOW() + INTERVAL 7 DAY)",
                                          k & "A" & pair(0), lngLocation, lngSite, lngDept, lngType)
            Insert("INSERT INTO eaTransaction (TransactionTypeID, TransactionDate, AssetID, UserID, ContactID, TransactionAssignedType, TransactionIsCurrent) VALUES (3, NOW(), @p0, 1, @p1, @p2, 1)", lngAsset, pair(1), pair(2))
            ' Only the employee's asset gets the type-5 transaction, which is why the Audit Report
            ' case expects A1.
            If pair(0) = "1" Then Insert("INSERT INTO eaTransaction (TransactionTypeID, TransactionDate, AssetID, UserID) VALUES (5, NOW(), @p0, 1)", lngAsset)
        Next
        Return k
    End Function

    <Theory>
    <InlineData("Assets Checked Out", "AssetNo", "A1", "txtCompanyName", "Our Company")>
    <InlineData("Assets Report", "AssetNo", "A2", "txtSite", "")>
    <InlineData("Asset Types Report", "AssetTypeName", "T", "txtSupplier", "Supplier")>
    <InlineData("Check Outs By Company", "AssetNo", "A2", "txtCompany", "")>
    <InlineData("Check Outs By Employee", "AssetNo", "A1", "txtEmployeeName", "")>
    <InlineData("Customers", "CompanyName", "C", "txtCustomer", "")>
    <InlineData("Employees", "ContactCode", "E", "txtDepartment", "")>
    <InlineData("Audit Report", "AssetNo", "A1", "txtAuditType", "All")>
    Public Sub ReportShowsItsRows(ByVal strItem As String, ByVal strColumn As String, ByVal strValue As String, ByVal strTextObject As String, ByVal strText As String)
        ' These items show their report on the item form itself, so Report(f) reads it there and
        ' no viewer dialog is caught.
        AnswerDialogs()
        Dim f As Form = New frmMain().OpenItem(strItem)
        f.Show()
        Dim rpt As ReportDocument = Report(f)
        Assert.Empty(Messages)
        ' Contains, not Equal: rows from other tests may be listed too, and only this run's
        ' k-tagged value must appear.
        Assert.Contains(k & strValue, Column(rpt, strColumn))
        Assert.Equal("Our Company", Text(rpt, "txtCompanyName"))
        Assert.Equal(strText, Text(rpt, strTextObject))
        f.Close()
    End Sub

End Class
