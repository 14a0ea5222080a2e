' Drives the import/export, handheld data-transfer and staged-items forms as a user would, through
' Ui: Ctl reads controls by field name, explorer-bar items are clicked, and results are checked by
' querying the database with Scalar. NewTransferAsset gives a test its own site, location,
' department, category, type and asset, all named by a random suffix u, so tests never share rows.
' Each test calls AnswerDialogs before the action that opens dialogs, because that call clears
' Messages, sets the handler and starts the timer that answers modal forms. Messages then holds
' each answered message box as "caption: text".
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>The data these tests start from, each test's own.</summary>
Friend Module TransferData

    ''' <summary>A new asset "A"+u in new site S, location L, department D (code and name), category C and type T, u appended; returns u.</summary>
    Friend Function NewTransferAsset() As String
        ' The first 8 hex digits of a GUID, uppercased, for example "3F2A9C01"; each row below is
        ' named by a one-letter prefix plus u.
        Dim u As String = Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' Each Scalar call opens its own connection, and LAST_INSERT_ID is per connection, so the
        ' id query must travel in the same statement as each insert.
        Const strId As String = "; SELECT LAST_INSERT_ID()"
        Dim lngSite As Long = CLng(Scalar("INSERT INTO eaSite (SiteName, SiteIsActive) VALUES (@p0, 1)" & strId, "S" & u))
        Dim lngLocation As Long = CLng(Scalar("INSERT INTO eaLocation (SiteID, LocationName, LocationIsActive) VALUES (@p0, @p1, 1)" & strId, lngSite, "L" & u))
        ' @p0 fills both columns: OpenWithFilters finds the department by DepartmentCode, and the
        ' import test matches DepartmentName.
        Dim lngDepartment As Long = CLng(Scalar("INSERT INTO xDepartment (DepartmentCode, DepartmentName) VALUES (@p0, @p0)" & strId, "D" & u))
        Dim lngCategory As Long = CLng(Scalar("INSERT INTO eaAssetCategory (AssetCategoryDescription, AssetCategoryIsActive) VALUES (@p0, 1)" & strId, "C" & u))
        Dim lngType As Long = CLng(Scalar("INSERT INTO eaAssetType (AssetTypeName, AssetCategoryID, CompanyID, AssetManufacturerID, AssetTypeIsActive) VALUES (@p0, @p1, 2, 3, 1)" & strId, "T" & u, lngCategory))
        ' A maintenance row of the asset's own, whose id the asset insert needs.
        Dim lngMaintenance As Long = CLng(Scalar("INSERT INTO eaMaintenance (MaintenanceIsActive) VALUES (1)" & strId))
        ' No id query here: nothing needs the asset's id, and the return value is ignored.
        Scalar("INSERT INTO eaAsset (LocationID, SiteID, DepartmentID, ConditionID, AssetNo, AssetTypeID, MaintenanceID) VALUES (@p0, @p1, @p2, 3, @p3, @p4, @p5)", lngLocation, lngSite, lngDepartment, "A" & u, lngType, lngMaintenance)
        Return u
    End Function

End Module

''' <summary>Asset import from csv, txt and Excel files, and the export of the asset and asset-type grids.</summary>
Public Class ImportExportTests

    ''' <summary>
    ''' The column row the import validation expects; ValidateReadsSheet1OfAnXlsx compares the
    ''' parsed column names, joined by commas, to this exact string.
    ''' </summary>
    Private Const Header As String = "Site,Location,Department,Category,Type,Asset Number,Serial Number,Additional Information"

    ''' <summary>Clicks the explorer-bar item with the given key (the form shows "Validate Data" twice).</summary>
    Private Sub ClickKey(ByVal f As Form, ByVal strKey As String)
        ' Matches on Key rather than text because two items share a text; if no item has the key
        ' it returns without clicking, while Ui.ClickItem throws in that case.
        Dim bar As UltraExplorerBar = CType(Ctl(f, "UltraExplorerBar1"), UltraExplorerBar)
        For Each g As UltraExplorerBarGroup In bar.Groups
            For Each it As UltraExplorerBarItem In g.Items
                If it.Key <> strKey Then Continue For
                ' Selects the group, then clicks the bar's Button whose Tag is the item; First
                ' throws if there is no such button.
                g.Selected = True
                bar.Controls.OfType(Of Button).First(Function(b) b.Tag Is it).PerformClick()
                Return
            Next
        Next
    End Sub

    ''' <summary>A file with the given lines, CR LF ended, in a new temp folder.</summary>
    Private Function WriteFile(ByVal strName As String, ByVal ParamArray lines() As String) As String
        ' Each file gets a new GUID folder, so the same name (export.csv, twice in one test) never
        ' collides.
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N"), strName)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strPath))
        ' Every line ends in CR LF, the last one too; with no lines the file holds only CR LF.
        IO.File.WriteAllText(strPath, String.Join(vbCrLf, lines) & vbCrLf)
        Return strPath
    End Function

    ''' <summary>
    ''' Validation must run before Import. Callers start AnswerDialogs first, so any message box
    ''' this raises is answered instead of blocking.
    ''' </summary>
    Private Function Import(ByVal strFile As String) As Form
        Dim f As Form = New frmMain().OpenItem("Import Export")
        f.Show()
        Ctl(f, "txtLocation").Text = strFile
        ClickKey(f, "Validate Data Import")
        ClickKey(f, "Import")
        Return f
    End Function

    <Fact>
    Public Sub ImportCsvCreatesLookupsAndSkipsExistingNumbers()
        Dim u As String = Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' Row 1 is new. Row 2 repeats asset number A+u under another site, so it must be skipped.
        ' Row 3 has no site. Row 4's number starts with "_".
        Dim strFile As String = WriteFile("assets.csv", Header,
            String.Format("S{0},L{0},D{0},C{0},T{0},A{0},SN{0},Info {0}", u),
            String.Format("S2{0},L2{0},D{0},C{0},T{0},A{0},SN2{0},Info {0}", u),
            String.Format(",L{0},D{0},C{0},T{0},B{0},SN3{0},Info {0}", u),
            String.Format("S{0},L{0},D{0},C{0},T{0},_{0},SN4{0},Info {0}", u))
        AnswerDialogs()
        Dim f As Form = Import(strFile)
        Assert.Equal("File was successfully imported...", Ctl(f, "lblSummary").Text)
        ' The row with no site is skipped and the row after it imported; "_" is no wildcard.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset WHERE AssetNo = @p0", "B" & u)))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset WHERE AssetNo = @p0", "_" & u)))
        ' Joins the asset through every lookup the import created from names; matching S+u and
        ' SN+u shows that row 1's values, not row 2's, were stored.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset a JOIN eaLocation l ON l.LocationID = a.LocationID JOIN eaSite s ON s.SiteID = l.SiteID" &
            " JOIN xDepartment d ON d.DepartmentID = a.DepartmentID JOIN eaAssetType t ON t.AssetTypeID = a.AssetTypeID JOIN eaAssetCategory c ON c.AssetCategoryID = t.AssetCategoryID" &
            " WHERE a.AssetNo = @p0 AND a.AssetSerialNo = @p1 AND l.LocationName = @p2 AND s.SiteName = @p3 AND d.DepartmentName = @p4 AND t.AssetTypeName = @p5 AND c.AssetCategoryDescription = @p6",
            "A" & u, "SN" & u, "L" & u, "S" & u, "D" & u, "T" & u, "C" & u)))
        ' Exactly one A+u, so row 2, with an existing number, was skipped.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset WHERE AssetNo = @p0", "A" & u)))
        f.Close()
    End Sub

    <Fact>
    Public Sub ImportRefusesAWrongHeader()
        Dim u As String = Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' A tab-separated .txt whose first column is named Place: the VB Replace renames Site,
        ' then String.Replace turns the commas into tabs.
        Dim strFile As String = WriteFile("assets.txt", Replace(Header, "Site,", "Place,").Replace(",", vbTab),
            String.Format("S{0}" & vbTab & "L{0}" & vbTab & "D{0}" & vbTab & "C{0}" & vbTab & "T{0}" & vbTab & "A{0}" & vbTab & "SN{0}" & vbTab & "I{0}", u))
        AnswerDialogs()
        Dim f As Form = Import(strFile)
        ' The timer records each box as caption, ": ", text, so this is caption "File Validation
        ' Error".
        Assert.Contains("File Validation Error: Column names do not match...", Messages)
        Assert.Contains(Messages, Function(m) m.StartsWith("Validate Import File: Please correct your import file"))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset WHERE AssetNo = @p0", "A" & u)))
        f.Close()
    End Sub

    <Fact>
    Public Sub ValidateReadsSheet1OfAnXlsx()
        Dim f As Form = New frmMain().OpenItem("Import Export")
        f.Show()
        AnswerDialogs()
        ' Root is two folders up from Ui.vb, the project folder.
        Ctl(f, "txtLocation").Text = IO.Path.Combine(Root, "tests", "data", "assets.xlsx")
        ClickKey(f, "Validate Data Import")
        Assert.Empty(Messages)
        Assert.Equal("File format is correct... ready to import.", Ctl(f, "lblSummary").Text)
        ' dsDataset holds the parsed file; its first table is the sheet that was read.
        Dim dt As DataTable = CType(Ctl(f, "dsDataset"), DataSet).Tables(0)
        Assert.Equal(Header, String.Join(",", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        ' Both data rows in file order, joined by "|".
        Assert.Equal("XLSX-1|XLSX-2", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) r("Asset Number"))))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportWritesTheAssetAndAssetTypeGrids()
        Dim u As String = NewTransferAsset()
        Dim f As Form = New frmMain().OpenItem("Import Export")
        f.Show()
        AnswerDialogs()
        ' Selecting the second group is what enables the export type box.
        CType(Ctl(f, "UltraExplorerBar1"), UltraExplorerBar).Groups(1).Selected = True
        Assert.True(CType(Ctl(f, "cmbType"), Control).Enabled)
        ' Pairs of export type and one line the file must contain; the doubled quotes yield every
        ' field quoted, for example "A3F2A9C01","T3F2A9C01",...
        For Each pair In {Tuple.Create("Asset", String.Format("""A{0}"",""T{0}"",""L{0}"",""Good"",""D{0}""", u)),
                          Tuple.Create("Asset Type", String.Format("""C{0}"",""T{0}"","""","""",""0"",""UNASSIGNED-S"",""Unassigned"",""UNASSIGNED-M"",""Unassigned""", u))}
            Ctl(f, "cmbType").Text = pair.Item1
            ClickKey(f, "Validate Data Export")
            Dim dt As DataTable = CType(Ctl(f, "dsDataset"), DataSet).Tables(0)
            ' Used only for a fresh path; the export writes the real content.
            Dim strFile As String = WriteFile("export.csv")
            Ctl(f, "txtLocation").Text = strFile
            ClickKey(f, "Export")
            Dim lines() As String = IO.File.ReadAllLines(strFile)
            ' One header line plus one line per dataset row.
            Assert.Equal(dt.Rows.Count + 1, lines.Length)
            ' The header quotes each column name and joins them with ",", for example columns X
            ' and Y give "X","Y".
            Assert.Equal("""" & String.Join(""",""", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & """", lines(0))
            Assert.Contains(pair.Item2, lines)
        Next
        ' Checked once, after both exports have run.
        Assert.Equal("Exporting complete...", Ctl(f, "lblSummary").Text)
        Assert.Empty(Messages)
        f.Close()
    End Sub

End Class

''' <summary>The handheld sync (frmDataTransfer, frmPreviewTransfer) against the device stand-in.</summary>
Public Class DataTransferTests

    ''' <summary>
    ''' Sets the four filters to the ids of the rows NewTransferAsset(u) made, so only u's asset
    ''' passes them.
    ''' </summary>
    Private Function OpenWithFilters(ByVal u As String) As Form
        Dim f As Form = New frmMain().OpenItem("Data Transfer")
        f.Show()
        Ctl(f, "cbSite").Value = CLng(Scalar("SELECT SiteID FROM eaSite WHERE SiteName = @p0", "S" & u))
        Ctl(f, "cbLocation").Value = CLng(Scalar("SELECT LocationID FROM eaLocation WHERE LocationName = @p0", "L" & u))
        Ctl(f, "cbDeptCode").Value = CLng(Scalar("SELECT DepartmentID FROM xDepartment WHERE DepartmentCode = @p0", "D" & u))
        Ctl(f, "cbType").Value = CLng(Scalar("SELECT AssetTypeID FROM eaAssetType WHERE AssetTypeName = @p0", "T" & u))
        Return f
    End Function

    <Fact>
    Public Sub RecalculateCountsWhatPreviewShows()
        Dim u As String = NewTransferAsset()
        AnswerDialogs()
        Dim f As Form = OpenWithFilters(u)
        Assert.True(CType(Ctl(f, "gbFilters"), Control).Enabled)
        ' Recalculate fills lblRecordCount, which is compared below with the preview's per-table
        ' counts.
        CType(Ctl(f, "btnRecalculate"), Button).PerformClick()
        Dim strCount As String = CType(Ctl(f, "lblRecordCount"), Control).Text
        Dim shown As New List(Of String)
        ' For the preview dialog, records its four filter texts, then each table's group-box
        ' caption. Returning False makes the timer close the dialog afterwards.
        AnswerDialogs(Function(d)
                          If TypeOf d Is frmPreviewTransfer Then
                              shown.Add(Ctl(d, "txtSite").Text & "|" & Ctl(d, "txtLocation").Text & "|" & Ctl(d, "txtDepartment").Text & "|" & Ctl(d, "txtAssetType").Text)
                              Dim bar As UltraExplorerBar = CType(Ctl(d, "UltraExplorerBar1"), UltraExplorerBar)
                              For Each strTable As String In {"Locations", "Sites", "Asset Types", "Assets", "Contacts", "Departments", "Users", "Categories", "Conditions", "Reasons"}
                                  Ui.ClickItem(bar, strTable)
                                  shown.Add(CType(Ctl(d, "UltraGroupBox2"), Control).Text)
                              Next
                          End If
                          Return False
                      End Function)
        CType(Ctl(f, "btnPreview"), Button).PerformClick()
        Assert.Equal(String.Format("S{0}|L{0}|D{0}|T{0}", u), shown(0))
        Assert.Contains("Assets : 1", shown)
        ' Each caption after the first looks like "Assets : 1": Split(":")(1) is " 1" and CInt
        ' trims it. The sum must follow "Record Count:" with no space.
        Assert.Equal(strCount, "Record Count:" & shown.Skip(1).Sum(Function(s) CInt(s.Split(":"c)(1))))
        Assert.Empty(Messages)
        f.Close()
    End Sub

    ''' <summary>Runs a statement on the device's database, as the handheld would.</summary>
    Private Function Device(ByVal strSql As String, ByVal ParamArray args() As Object) As Object
        ' Goes through the same MySqlConnector path as Scalar, on the database named by the
        ' SqlCeConnectionString setting.
        Return ScalarOn("SqlCeConnectionString", strSql, args)
    End Function

    <Fact>
    Public Sub SynchAppliesTheDeviceRowsAndSendsTheFilteredAssets()
        Dim u As String = NewTransferAsset()
        ' Two assets: u's matches the filters and gets the movements, v's is the checked-out one
        ' for check-in and dispose.
        Dim v As String = NewTransferAsset()
        ' A second location under u's site, the target of the device's Move and Audit rows.
        Scalar("INSERT INTO eaLocation (SiteID, LocationName, LocationIsActive) SELECT SiteID, @p0, 1 FROM eaSite WHERE SiteName = @p1", "L2" & u, "S" & u)
        ' Checked out, so the device's CheckIn row for v has something to undo.
        Scalar("UPDATE eaAsset SET AssetIsCheckedOut = 1 WHERE AssetNo = @p0", "A" & v)
        Device("INSERT INTO Move VALUES (@p0, @p1, @p2)", "A" & u, "S" & u, "L2" & u)
        Device("INSERT INTO CheckOut VALUES (@p0, 'DEFAULT', @p1)", "A" & u, #1/2/2031#)
        Device("INSERT INTO Audit VALUES (@p0, 0, @p1, @p2)", "A" & u, "L2" & u, "S" & u)
        Device("INSERT INTO Maintenance VALUES (@p0, @p1, @p2, 5)", "A" & u, "Oiled " & u, #1/1/2030#)
        Device("INSERT INTO CheckIn VALUES (@p0)", "A" & v)
        Device("INSERT INTO Dispose VALUES (@p0, 2)", "A" & v)
        Device("INSERT INTO NewLocation VALUES (@p0, @p1)", "NL" & u, "S" & u)
        ' Two statements in one call: the staged code and a device AssetType row carrying 'Drill'
        ' and 7.
        Device("INSERT INTO NewAssetType VALUES (@p0); INSERT INTO AssetType VALUES (0, @p0, 'Drill', 0, 7)", "NT" & u)
        ' The edited asset's Additional Info is over 250 characters: eaAsset holds 500.
        Device("INSERT INTO EditAsset VALUES (@p0, 1); INSERT INTO Asset VALUES (0, @p0, 'T', 'S', 'L', @p1, 'SNX', 'D')", "A" & u, New String("e"c, 300))
        AnswerDialogs()
        Dim f As Form = OpenWithFilters(u)
        Ui.ClickItem(CType(Ctl(f, "UltraExplorerBar1"), UltraExplorerBar), "Synch")
        Assert.Empty(Messages)
        ' The bar reaches 100 once the synch has finished.
        Assert.Equal(100, CType(Ctl(f, "ProgressBar1"), ProgressBar).Value)
        f.Close()
        ' The desktop: the device's new items staged (then dropped, as they would hold up the staged movements) ...
        Dim strStaged As String = CStr(Scalar("SELECT CONCAT_WS('|', (SELECT s.SiteName FROM eaMobileNewLocation n JOIN eaSite s ON s.SiteID = n.SiteID WHERE n.MobileNewLocationCode = @p0)," &
            " (SELECT CONCAT(MobileNewAssetTypeDescription, MobileNewAssetTypeCODuration) FROM eaMobileNewAssetType WHERE MobileNewAssetTypeCode = @p1)," &
            " (SELECT MobileEditAssetSerialNo FROM eaMobileEditAsset WHERE MobileEditAssetNo = @p2))", "NL" & u, "NT" & u, "A" & u))
        ' The delete comes before the assertion, so the staged rows go even when it fails.
        Scalar("DELETE FROM eaMobileNewLocation WHERE MobileNewLocationCode = @p0; DELETE FROM eaMobileNewAssetType WHERE MobileNewAssetTypeCode = @p1; DELETE FROM eaMobileEditAsset WHERE MobileEditAssetNo = @p2", "NL" & u, "NT" & u, "A" & u)
        ' "Drill7" is CONCAT of the description and CODuration from the device's AssetType row.
        Assert.Equal("S" & u & "|Drill7|SNX", strStaged)
        ' ... and each recorded movement applied to its asset.
        Const strAsset As String = "SELECT CONCAT_WS('|', l.LocationName, a.AssetIsCheckedOut, DATE(a.AssetDueBackDate), a.ConditionID, a.AssetIsDisposed) FROM eaAsset a JOIN eaLocation l ON l.LocationID = a.LocationID WHERE a.AssetNo = @p0"
        ' Fields are location, checked out, due-back date, condition, disposed: moved to L2,
        ' checked out until the CheckOut row's date.
        Assert.Equal("L2" & u & "|1|2031-01-02|5|0", Scalar(strAsset, "A" & u))
        ' Only four fields for five columns: after check-in the due-back date is NULL, and
        ' CONCAT_WS drops NULLs.
        Assert.Equal("L" & v & "|0|3|1", Scalar(strAsset, "A" & v))
        ' Across both assets, one transaction of each type number 1 to 6 was logged; DISTINCT
        ' folds repeats.
        Assert.Equal("1|2|3|4|5|6", Scalar("SELECT GROUP_CONCAT(DISTINCT tt.TransactionTypeNo ORDER BY tt.TransactionTypeNo SEPARATOR '|') FROM eaTransaction t" &
            " JOIN eaTransactionTypes tt ON tt.TransactionTypeID = t.TransactionTypeID JOIN eaAsset a ON a.AssetID = t.AssetID WHERE a.AssetNo IN (@p0, @p1)", "A" & u, "A" & v))
        ' The device: its recorded rows taken, the lookups and the filtered assets written.
        Assert.Equal(0L, CLng(Device("SELECT (SELECT COUNT(*) FROM NewLocation) + (SELECT COUNT(*) FROM NewAssetType) + (SELECT COUNT(*) FROM EditAsset) + (SELECT COUNT(*) FROM Move) + (SELECT COUNT(*) FROM CheckOut) + (SELECT COUNT(*) FROM CheckIn) + (SELECT COUNT(*) FROM Dispose) + (SELECT COUNT(*) FROM Audit) + (SELECT COUNT(*) FROM Maintenance)")))
        ' Only u's asset passed the filters, and it replaced the Asset row inserted for EditAsset.
        Assert.Equal("A" & u, Device("SELECT GROUP_CONCAT(AssetNo) FROM Asset"))
        ' Locations are sent unfiltered: the device gets every desktop row.
        Assert.Equal(CLng(Scalar("SELECT COUNT(*) FROM eaLocation")), CLng(Device("SELECT COUNT(*) FROM Location")))
        Assert.Equal("DEFAULT", Device("SELECT ContactBarcode FROM Contacts WHERE ContactsID = 1"))
    End Sub

End Class

''' <summary>The handheld's staged items (frmDataManipulation): new locations, new asset types, edited assets.</summary>
Public Class StagedItemsTests

    ''' <summary>
    ''' Makes active the first row whose cell intCell equals strValue; First throws if no row
    ''' matches.
    ''' </summary>
    Private Sub SelectRow(ByVal f As Form, ByVal strGrid As String, ByVal intCell As Integer, ByVal strValue As String)
        Dim dg As Infragistics.Win.UltraWinGrid.UltraGrid = CType(Ctl(f, strGrid), Infragistics.Win.UltraWinGrid.UltraGrid)
        dg.ActiveRow = dg.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells(intCell).Value) = strValue)
    End Sub

    Private Const strLocation As String = "SELECT l.LocationName FROM eaAsset a JOIN eaLocation l ON l.LocationID = a.LocationID WHERE a.AssetNo = @p0"

    <Fact>
    Public Sub AddAndDeleteStagedItemsThenApplyMoves()
        Dim u As String = NewTransferAsset()
        Dim lngSite As Long = CLng(Scalar("SELECT SiteID FROM eaSite WHERE SiteName = @p0", "S" & u))
        Dim lngCategory As Long = CLng(Scalar("SELECT AssetCategoryID FROM eaAssetCategory WHERE AssetCategoryDescription = @p0", "C" & u))
        ' As a synch stages them from the handheld.
        Scalar("INSERT INTO eaMobileNewLocation (MobileNewLocationCode, SiteID) VALUES (@p0, @p1)", "NL" & u, lngSite)
        ' Three staged types, so NT is the middle row, index 1, for the double-click below.
        For Each strCode As String In {"NS", "NT", "NU"}
            Scalar("INSERT INTO eaMobileNewAssetType (MobileNewAssetTypeCode, MobileNewAssetTypeDescription, MobileNewAssetTypeCODuration, AssetCategoryID) VALUES (@p0, 'Drill', 7, @p1)", strCode & u, lngCategory)
        Next
        Scalar("INSERT INTO eaMobileEditAsset (MobileEditAssetNo, MobileEditAssetTypeCode, MobileEditAssetSiteCode, MobileEditAssetLocationCode) VALUES (@p0, @p1, @p2, @p3)", "A" & u, "T" & u, "S" & u, "L" & u)
        ' A staged move to the staged location NL, applied only once all three lists are empty.
        Scalar("INSERT INTO eaMobileMove (eaMobileMoveAssetNo, eaMobileMoveLocationCode, eaMobileMoveSiteCode) VALUES (@p0, @p1, @p2)", "A" & u, "NL" & u, "S" & u)
        ApplicationVariables.gAssetTypeID = 0
        ' Fills and saves the type dialog. It returns True only if Save hid the form, so the timer
        ' closes a form that is still shown.
        AnswerDialogs(Function(d)
                          If Not TypeOf d Is frmAssetTypeEdit Then Return False
                          Ctl(d, "txtModel").Text = "M1"
                          Ctl(d, "cbSupplier").Value = 2L
                          Ctl(d, "cbManufacturer").Value = 3L
                          Ui.ClickItem(CType(Ctl(d, "UltraExplorerBar1"), UltraExplorerBar), "Save")
                          Return Not d.Visible
                      End Function)
        Dim f As Form = New frmMain().OpenItem("Staged Handheld Items")
        f.Show()
        Dim bar As UltraExplorerBar = CType(Ctl(f, "UltraExplorerBar1"), UltraExplorerBar)
        ' Add All creates the staged location under u's site, as the next line checks.
        Ui.ClickItem(bar, "Add All")
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaLocation WHERE LocationName = @p0 AND SiteID = @p1", "NL" & u, lngSite)))
        SelectRow(f, "dgNewLocation", 0, "NL" & u)
        Ui.ClickItem(bar, "Delete Location")
        ' The middle of three staged types, double-clicked with the mouse: the click leaves its cell in edit mode
        ' while the dialog saves and the list reloads.
        Dim tc As Infragistics.Win.UltraWinTabControl.UltraTabControl = CType(Ctl(f, "tcDataManipulation"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
        tc.SelectedTab = tc.Tabs("New Asset Types")
        Dim dg As Infragistics.Win.UltraWinGrid.UltraGrid = CType(Ctl(f, "dgNewAssetTypes"), Infragistics.Win.UltraWinGrid.UltraGrid)
        ' Column 0 of row 1, the NT row; its centre is turned into screen coordinates for xdotool.
        Dim rc As Drawing.Rectangle = dg.GetCellDisplayRectangle(0, 1, True)
        Dim pt As Drawing.Point = dg.PointToScreen(New Drawing.Point(rc.X + rc.Width \ 2, rc.Y + rc.Height \ 2))
        ' Moves the pointer there and double-clicks button 1, 80 ms between clicks.
        Dim mouse As Process = Process.Start("xdotool", String.Format("mousemove {0} {1} click --repeat 2 --delay 80 1", pt.X, pt.Y))
        ' Waits until xdotool has exited and the dialog's save has created type NT exactly once.
        WaitUntil(Function() mouse.HasExited AndAlso CLng(Scalar("SELECT COUNT(*) FROM eaAssetType WHERE AssetTypeName = @p0", "NT" & u)) = 1)
        Assert.Equal({"NS" & u, "NU" & u}, ContactUi.GridColumn(f, "dgNewAssetTypes", 0))
        For Each strCode As String In {"NS", "NU"}
            SelectRow(f, "dgNewAssetTypes", 0, strCode & u)
            Ui.ClickItem(bar, "Delete Type")
        Next
        ' Description, checkout length and category come from the staged row.
        Assert.Equal("Drill|7|" & lngCategory, Scalar("SELECT CONCAT_WS('|', AssetTypeDescription, AssetTypeCheckoutLength, AssetCategoryID) FROM eaAssetType WHERE AssetTypeName = @p0", "NT" & u))
        ' The move is still pending while the edited-asset list holds a row.
        Assert.Equal("L" & u, Scalar(strLocation, "A" & u))
        ' dgAssets holds the asset number in column 1.
        SelectRow(f, "dgAssets", 1, "A" & u)
        Ui.ClickItem(bar, "Delete Asset")
        Assert.Empty(Messages)
        ' All three lists empty: the staged move is applied.
        Assert.Equal(0, CType(Ctl(f, "dgNewLocation"), DataGridView).Rows.Count + CType(Ctl(f, "dgNewAssetTypes"), DataGridView).Rows.Count + CType(Ctl(f, "dgAssets"), DataGridView).Rows.Count)
        ' With all lists empty, the staged move has taken the asset to NL.
        Assert.Equal("NL" & u, Scalar(strLocation, "A" & u))
        ' The applied move's staged row is removed.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM eaMobileMove WHERE eaMobileMoveAssetNo = @p0", "A" & u)))
        f.Close()
    End Sub

End Class
