' Drives the asset forms the way a user would and checks what they store, using xUnit facts over a
' shared step module. Each test makes its own rows under a fresh Uid suffix, opens a form through
' frmMain and calls Answer. Only after Answer does it register an action per dialog type in
' OnDialog, because Answer empties that table. Clicks go in through Item, Pick, DoubleClick and
' Press, and each dialog they open is offered to Handle, which posts the registered action onto
' that dialog. Results are read back with SQL through Scalar and from Messages.
Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Steps shared by the asset tests: explorer-bar items, grid rows, the data each test makes for
''' itself, and the dialogs the forms open (each answered by an action run on the dialog's own loop).
''' </summary>
Friend Module AssetSteps

    ''' <summary>What to do with each dialog, by form type name; the dialog is closed afterwards if still open.</summary>
    Public ReadOnly OnDialog As New Dictionary(Of String, Action(Of Form))
    ''' <summary>
    ''' Forms that have already been given their action, so each form instance is acted on at most
    ''' once however often it is offered. Nothing removes entries, so the set keeps every dialog
    ''' handled during the run.
    ''' </summary>
    Private ReadOnly Seen As New HashSet(Of Form)

    ''' <summary>
    ''' Answers dialogs, and puts the test thread under the WinForms context the program's own thread has,
    ''' so a form's background worker (the tag read) reports back on this thread.
    ''' </summary>
    Public Sub Answer()
        ' A BackgroundWorker started after this point reports its completion through this context.
        ' That completion runs when the test thread pumps messages, as TagReadDone does with
        ' DoEvents.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Drops the previous test's actions. Any action registered before this call is lost, so
        ' every test registers its own afterwards.
        OnDialog.Clear()
        AnswerDialogs(AddressOf Handle)
    End Sub

    ''' <summary>
    ''' Returns False only when no action is registered under the form's type name. A form already
    ''' handled, or offered while a Load is still running, gets True without being acted on; the
    ''' second kind is not marked, so it can still be answered when offered again.
    ''' </summary>
    Private Function Handle(ByVal f As Form) As Boolean
        If Seen.Contains(f) Then Return True
        ' A form's Load may pump messages (DoEvents): act only once it has ended.
        If InLoad() Then Return True
        Dim a As Action(Of Form) = Nothing
        ' The key is the bare type name without its namespace, so two dialog classes with the same
        ' name would share one action.
        If Not OnDialog.TryGetValue(f.GetType.Name, a) Then Return False
        ' Marked before the posted action runs, so an offer that arrives while the action is
        ' queued or running does not post it a second time.
        Seen.Add(f)
        ' BeginInvoke queues the action on the form's own message loop and returns at once. The
        ' action therefore runs when that loop pumps, not inside the call that offered the form.
        f.BeginInvoke(New MethodInvoker(Sub()
                                            a(f)
                                            ' A form that the action's last click already closed
                                            ' or disposed is left alone. Otherwise closing it ends
                                            ' the dialog, so the click that opened it can return.
                                            If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                        End Sub))
        Return True
    End Function

    ''' <summary>Clicks the explorer-bar item with this group and item text.</summary>
    Public Sub Item(ByVal f As Form, ByVal strGroup As String, ByVal strItem As String)
        ' Searches the form's declared instance fields, not its Controls tree, for explorer bars,
        ' including types derived from UltraExplorerBar. The first group and item whose texts
        ' match exactly are used.
        For Each fld As FieldInfo In f.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            If Not GetType(UltraExplorerBar).IsAssignableFrom(fld.FieldType) Then Continue For
            Dim bar As UltraExplorerBar = fld.GetValue(f)
            For Each g As UltraExplorerBarGroup In bar.Groups
                If g.Text <> strGroup Then Continue For
                For Each it As UltraExplorerBarItem In g.Items
                    If it.Text <> strItem Then Continue For
                    ' Raises ItemClick by reading the bar's private delegate field of that name
                    ' and invoking it directly. Each handler subscribed to the event runs with
                    ' this item in its ItemEventArgs, with no mouse or focus involved.
                    Dim ev As [Delegate] = GetType(UltraExplorerBar).GetField("ItemClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(bar)
                    ev.DynamicInvoke(bar, New ItemEventArgs(it))
                    Return
                Next
            Next
        Next
        ' Reached when no bar has that group and item pair; the message joins them with a slash,
        ' as in "Asset/Add".
        Throw New ArgumentException(strGroup & "/" & strItem)
    End Sub

    ''' <summary>Makes the row whose cell in this column shows the text the grid's active row.</summary>
    Public Function Pick(ByVal f As Form, ByVal strGrid As String, ByVal strColumn As String, ByVal strText As String) As UltraGridRow
        Dim g As UltraGrid = Ctl(f, strGrid)
        ' Only the grid's top-level rows are searched, and the comparison uses the cell's
        ' displayed Text, so the value must be given as the grid shows it.
        For Each r As UltraGridRow In g.Rows
            If r.Cells(strColumn).Text = strText Then
                ' Only the first matching row is activated; a later row with the same text is
                ' never reached.
                g.ActiveRow = r
                Return r
            End If
        Next
        Throw New ArgumentException(strText & " not in " & strGrid)
    End Function

    ''' <summary>Double-clicks the grid (its MouseDoubleClick handler acts on the active row).</summary>
    Public Sub DoubleClick(ByVal f As Form, ByVal strGrid As String)
        ' Calls the protected Control.OnMouseDoubleClick through reflection, which raises the
        ' control's MouseDoubleClick event. The arguments describe a left button, two clicks, at
        ' point (1, 1), so a handler that checks the button or click count sees a double click.
        GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl(f, strGrid), New Object() {New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)})
    End Sub

    ''' <summary>Waits for the tag read the form starts on opening to end (no reader here: it ends at once).</summary>
    Public Sub TagReadDone(ByVal f As Form)
        ' Polls for at most ten seconds of wall-clock time and returns quietly when the time runs
        ' out, so a read that never ends raises no error here.
        Dim until As DateTime = Now.AddSeconds(10)
        ' The button shows "Read Tag" again once the read has ended. Meanwhile DoEvents lets the
        ' worker's completion, posted through the context Answer installed, run on this thread.
        Do While Ctl(f, "btnReadTag").Text <> "Read Tag" AndAlso Now < until
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>Answers the open-file dialog with this file.</summary>
    Public Sub ChooseFile(ByVal f As Form, ByVal strPath As String)
        ' Used from the action registered for DialogForm: the private owner field of that form
        ' leads back to the FileDialog object.
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim dlg As Object = f.GetType.GetField("owner", flags).GetValue(f)
        ' Typing the path into the dialog's file-name box and clicking its open button lets the
        ' dialog accept the file by its own logic. This step depends on the FileDialog having
        ' private fields with exactly these names.
        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = strPath
        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
    End Sub

    Public Function PictureFile() As String
        ' A 4 by 4 blank bitmap is saved as PNG under a Uid name in the temp folder, and the file
        ' is left there after the test.
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "asset-" & Uid() & ".png")
        Using bmp As New System.Drawing.Bitmap(4, 4)
            bmp.Save(strPath, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Return strPath
    End Function

    ''' <summary>
    ''' Inserts the asset row straight into eaAsset without any form. The serial is the number
    ''' prefixed with S, so asset V2123 gets serial SV2123, which the serial search in
    ''' ListFilterAndSelect relies on.
    ''' </summary>
    Public Function NewAsset(ByVal b As Basics, ByVal strNo As String, ByVal lngLocation As Long, ByVal lngCondition As Long) As Long
        Return Insert("INSERT INTO eaAsset (LocationID, DepartmentID, AssetSerialNo, ConditionID, AssetNo, AssetTypeID, SiteID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", lngLocation, b.Department, "S" & strNo, lngCondition, strNo, b.Type, b.Site)
    End Function

    ''' <summary>Adds an asset through frmAssetView's Add with the fields it requires; returns its ID.</summary>
    Public Function AddAsset(ByVal view As Form, ByVal b As Basics, ByVal strNo As String) As Long
        ' Registered before the click because the edit dialog opens during Item. It replaces any
        ' earlier frmAssetEdit action, so later EditAsset calls or OnDialog assignments must come
        ' after this one.
        OnDialog("frmAssetEdit") = Sub(f)
                                       TagReadDone(f)
                                       Ctl(f, "cbType").Value = b.Type
                                       Ctl(f, "cbSite").Value = b.Site
                                       Ctl(f, "cbLocation").Value = b.Location
                                       Ctl(f, "cbDeptCode").Value = b.Department
                                       Ctl(f, "cbCondition").Value = 3L
                                       Ctl(f, "txtAssetNo").Text = strNo
                                       Item(f, "Asset", "Save")
                                   End Sub
        Item(view, "Asset", "Add")
        ' The ID is looked up by asset number once the dialog has been answered, and Scalar's
        ' result is converted to Long on return.
        Return Scalar("SELECT AssetID FROM eaAsset WHERE AssetNo = @p0", strNo)
    End Function

    ''' <summary>Opens the asset from frmAssetView's grid (double-click) and runs the action on its edit form.</summary>
    Public Sub EditAsset(ByVal view As Form, ByVal strNo As String, ByVal action As Action(Of Form))
        ' Replaces the frmAssetEdit action; the double-click on the row Pick activates then opens
        ' the edit dialog this action answers.
        OnDialog("frmAssetEdit") = action
        Pick(view, "dg", "AssetNo", strNo)
        DoubleClick(view, "dg")
    End Sub

    Public Function Uid() As String
        ' Integer division by 10000 turns ticks into milliseconds, and Mod 100000000 keeps the
        ' last eight digits, because \ binds tighter than Mod. For example, 63800000000123 ms
        ' gives "123", with no padding. The value repeats every 100000 seconds, and calls within
        ' the same millisecond get the same one.
        Return (DateTime.Now.Ticks \ 10000 Mod 100000000).ToString
    End Function

    Public Function Insert(ByVal strSql As String, ByVal ParamArray args() As Object) As Long
        ' Sends the insert and SELECT LAST_INSERT_ID() as one batch, so the scalar read back is
        ' the auto-increment ID MariaDB generated for that insert. That ID is per connection,
        ' which a single batch keeps.
        Return CLng(Scalar(strSql & "; SELECT LAST_INSERT_ID()", args))
    End Function

    ''' <summary>The site, location, department, category, companies and type an asset needs.</summary>
    Public Class Basics
        ''' <summary>
        ''' Every name below carries the same suffix u, so all rows of one Basics belong together
        ''' and are kept apart from any other test's rows.
        ''' </summary>
        Public Site, Location, Location2, Department, Category, Manufacturer, Supplier, Type As Long
        Public u As String

        Public Sub New()
            ' u is taken first because every row below is named with it.
            u = Uid()
            Site = Insert("INSERT INTO eaSite (SiteName, SiteDescription, SiteIsActive) VALUES (@p0, 'd', 1)", "Site" & u)
            ' Two locations under one site, so a search by site finds assets in both while a
            ' search by location tells them apart.
            Location = Insert("INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@p0, @p1, 'd', 1)", Site, "LocA" & u)
            Location2 = Insert("INSERT INTO eaLocation (SiteID, LocationName, LocationDescription, LocationIsActive) VALUES (@p0, @p1, 'd', 1)", Site, "LocB" & u)
            ' @p0 appears twice, so the department's code and name get the same text.
            Department = Insert("INSERT INTO xDepartment (DepartmentCode, DepartmentName) VALUES (@p0, @p0)", "Dep" & u)
            Category = Insert("INSERT INTO eaAssetCategory (AssetCategoryDescription, AssetCategoryIsActive) VALUES (@p0, 1)", "Cat" & u)
            Manufacturer = Insert("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES (@p0, @p0, 1, 3)", "Man" & u)
            Supplier = Insert("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES (@p0, @p0, 1, 2)", "Sup" & u)
            ' Inserted last because it needs the category and both company IDs made above.
            Type = Insert("INSERT INTO eaAssetType (AssetTypeName, AssetTypeDescription, AssetTypeModel, AssetTypeCheckoutLength, AssetCategoryID, AssetManufacturerID, CompanyID, AssetTypeIsActive) VALUES (@p0, 'desc', 'model', 7, @p1, @p2, @p3, 1)", "Type" & u, Category, Manufacturer, Supplier)
        End Sub
    End Class

End Module

''' <summary>Asset types: view, add and edit through their forms; the empty name refused.</summary>
Public Class AssetTypeTests

    <Fact>
    Public Sub AddEditAssetTypes()
        ' One suffix for every row this test makes, so lookups by name find only these rows.
        Dim u As String = Uid()
        Dim man As Long = Insert("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES (@p0, @p0, 1, 3)", "Man" & u)
        Dim sup As Long = Insert("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES (@p0, @p0, 1, 2)", "Sup" & u)
        ' The view is shown before Answer here; its dialogs only open on clicks that come after
        ' the actions are registered.
        Dim view As Form = New frmMain().OpenItem("Asset Types")
        view.Show()
        Answer()
        ' Shared with the frmAssetTypeEdit action. The For Each loops below assign to this same
        ' variable, so the action reads the current name each time it runs.
        Dim strName As String = ""
        OnDialog("frmCategoryEdit") = Sub(f)
                                          Ctl(f, "txtCategoryDescription").Text = "Cat" & u
                                          Press(f, "btnSaveExit")
                                      End Sub
        OnDialog("frmManufacturerSelect") = Sub(f)
                                                Pick(f, "dg", "CompanyName", "Man" & u)
                                                Item(f, "Manufacturer", "Select")
                                            End Sub
        OnDialog("frmSupplierSelect") = Sub(f)
                                            Pick(f, "dg", "CompanyName", "Sup" & u)
                                            Item(f, "Supplier", "Select")
                                        End Sub
        OnDialog("frmAssetTypeEdit") = Sub(f)
                                           Ctl(f, "txtTypeName").Text = strName
                                           Ctl(f, "txtTypeDescription").Text = "Desc " & strName
                                           Ctl(f, "txtModel").Text = "M1"
                                           Ctl(f, "txtCheckOutLength").Text = "14"
                                           ' The test expects each of these buttons to open the
                                           ' dialog registered above for it, which sets the type's
                                           ' category, manufacturer or supplier before Save.
                                           Press(f, "btnCategory")
                                           Press(f, "btnManufacturer")
                                           Press(f, "btnSupplier")
                                           Item(f, "Asset Type", "Save")
                                       End Sub
        ' Two types, TA and TB, are added through the same action, each Insert opening a fresh
        ' edit dialog.
        For Each strName In New String() {"TA" & u, "TB" & u}
            Item(view, "Asset Type", "Insert")
        Next
        Dim cat As Long = Scalar("SELECT AssetCategoryID FROM eaAssetCategory WHERE AssetCategoryDescription = @p0", "Cat" & u)
        For Each strName In New String() {"TA" & u, "TB" & u}
            ' Requires exactly one row per name carrying every link the dialogs chose and the
            ' checkout length typed as 14.
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAssetType WHERE AssetTypeName = @p0 AND AssetCategoryID = @p1 AND AssetManufacturerID = @p2 AND CompanyID = @p3 AND AssetTypeCheckoutLength = 14", strName, cat, man, sup)))
        Next
        Assert.Empty(Messages)

        ' Edit: double-click the row, change the description, save.
        Dim shown As New List(Of Object)
        OnDialog("frmAssetTypeEdit") = Sub(f)
                                           ' Reads what the reopened form shows before changing
                                           ' anything. The combos must hold IDs, since they are
                                           ' compared with cat, man and sup.
                                           shown.AddRange({Ctl(f, "txtTypeDescription").Text, Ctl(f, "cbCategory").Value, Ctl(f, "cbManufacturer").Value, Ctl(f, "cbSupplier").Value})
                                           Ctl(f, "txtTypeDescription").Text = "Changed"
                                           Item(f, "Asset Type", "Save")
                                       End Sub
        Pick(view, "dg", "AssetTypeName", "TA" & u)
        DoubleClick(view, "dg")
        ' The order matches the AddRange above: description, then category, manufacturer and
        ' supplier.
        Assert.Equal(New Object() {"Desc TA" & u, cat, man, sup}, shown.ToArray)
        Assert.Equal("Changed", Scalar("SELECT AssetTypeDescription FROM eaAssetType WHERE AssetTypeName = @p0", "TA" & u))

        ' Renaming TB to TA's name is refused.
        OnDialog("frmAssetTypeEdit") = Sub(f)
                                           ' Only the name is changed, to TA's, before Save.
                                           Ctl(f, "txtTypeName").Text = "TA" & u
                                           Item(f, "Asset Type", "Save")
                                       End Sub
        Pick(view, "dg", "AssetTypeName", "TB" & u)
        DoubleClick(view, "dg")
        ' Messages are joined with | so one substring check covers every message at once.
        Assert.Contains("Type Already Exists", String.Join("|", Messages))
        ' TB still exists under its own name, so the rename was not stored.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAssetType WHERE AssetTypeName = @p0", "TB" & u)))

        ' An empty name is refused.
        Dim n As Long = Scalar("SELECT COUNT(*) FROM eaAssetType")
        ' Presses Save on an untouched new form, so the name is empty.
        OnDialog("frmAssetTypeEdit") = Sub(f) Item(f, "Asset Type", "Save")
        Item(view, "Asset Type", "Insert")
        Assert.Contains("Must enter a Type Name", String.Join("|", Messages))
        Assert.Equal(n, CLng(Scalar("SELECT COUNT(*) FROM eaAssetType")))
        view.Close()
    End Sub

End Class

''' <summary>Assets listed by site and filtered; the select form hands back gAssetID.</summary>
Public Class AssetViewTests

    <Fact>
    Public Sub ListFilterAndSelect()
        Dim b As New Basics
        Answer()
        ' V1 and V2 differ in location, condition, number and serial, so each search below singles
        ' out one of them.
        NewAsset(b, "V1" & b.u, b.Location, 2)
        Dim id As Long = NewAsset(b, "V2" & b.u, b.Location2, 3)
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Dim dg As UltraGrid = Ctl(view, "dg")
        Ctl(view, "cbSite").Value = b.Site
        Press(view, "btnSearch")
        ' Both assets, and only these two, are in this freshly made site.
        Assert.Equal(2, dg.Rows.Count)
        Ctl(view, "cbLocation").Value = b.Location2
        Press(view, "btnSearch")
        Assert.Equal("V2" & b.u, dg.Rows(0).Cells("AssetNo").Text)
        Assert.Equal(1, dg.Rows.Count)
        ' Clearing the location and filtering by condition 2 leaves only V1, since V2 was given
        ' condition 3.
        Ctl(view, "cbLocation").Value = Nothing
        Ctl(view, "cbCondition").Value = 2L
        Press(view, "btnSearch")
        Assert.Equal("V1" & b.u, dg.Rows(0).Cells("AssetNo").Text)
        Assert.Equal(1, dg.Rows.Count)
        Ctl(view, "cbCondition").Value = Nothing
        ' SV2 plus the suffix is V2's serial, with the S prefix NewAsset adds. This search checks
        ' only the first row.
        Ctl(view, "txtSerialNo").Text = "SV2" & b.u
        Press(view, "btnSearch")
        Assert.Equal("V2" & b.u, dg.Rows(0).Cells("AssetNo").Text)
        Ctl(view, "txtSerialNo").Text = ""
        Ctl(view, "txtAsset").Text = "V1" & b.u
        Press(view, "btnSearch")
        Assert.Equal("V1" & b.u, dg.Rows(0).Cells("AssetNo").Text)
        Assert.Equal(1, dg.Rows.Count)
        view.Close()

        ' Opened on its own rather than through frmMain. It starts a tag read as well, so the test
        ' waits for that read to end before typing.
        Dim sel As New frmAssetSelect
        sel.Show()
        TagReadDone(sel)
        Ctl(sel, "txtAsset").Text = "V2" & b.u
        Press(sel, "btnSearch")
        ' Reset so the assertion shows that Select set the ID, not an earlier test.
        ApplicationVariables.gAssetID = 0
        Item(sel, "Asset", "Select")
        Assert.Equal(id, ApplicationVariables.gAssetID)
    End Sub

End Class

''' <summary>Asset add (type picked through its select form) and edit, each keeping its own picture; a duplicate asset number refused.</summary>
Public Class AssetEditTests

    ''' <summary>
    ''' Fills frmAssetEdit for asset strNo, waiting for the tag read first so every field is set
    ''' after the read has ended.
    ''' </summary>
    Private Sub Fill(ByVal f As Form, ByVal b As Basics, ByVal strNo As String)
        TagReadDone(f)
        ' Opens frmAssetTypeSelect, which the test's registered action answers by picking the
        ' test's own type.
        Press(f, "btnAssetType")
        Ctl(f, "cbSite").Value = b.Site
        Ctl(f, "cbLocation").Value = b.Location
        Ctl(f, "cbDeptCode").Value = b.Department
        Ctl(f, "cbCondition").Value = 2L
        Ctl(f, "txtSerialNo").Text = "S" & strNo
        Ctl(f, "txtAssetNo").Text = strNo
        Ctl(f, "txtUserDefined1").Text = "U" & strNo
        Ctl(f, "txtUserDefined6").Text = "6.5"
        ' VB date literals are month/day/year, so this is 4 March 2020, which the SQL checks as
        ' '2020-03-04'.
        Ctl(f, "calUserDefined11").Value = #3/4/2020#
        ' Opens the file dialog, which the DialogForm action answers with the PNG made by
        ' PictureFile.
        Item(f, "Picture", "Add")
        Ctl(f, "txtDepreciationPO").Text = "PO" & strNo
        Ctl(f, "cePurchaseCost").Value = 1200D
        Ctl(f, "ceSalvageValue").Value = 200D
        ' 15 January 2024, which the SQL checks as '2024-01-15'.
        Ctl(f, "calPurchaseDate").Value = #1/15/2024#
        Ctl(f, "txtPeriod").Text = "24"
    End Sub

    <Fact>
    Public Sub AddReopenEditAssets()
        Dim b As New Basics
        Dim strPicture As String = PictureFile()
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Answer()
        ' Every file dialog in this test is answered with the picture file until this action is
        ' replaced further down.
        OnDialog("DialogForm") = Sub(f) ChooseFile(f, strPicture)
        OnDialog("frmAssetTypeSelect") = Sub(f)
                                             Pick(f, "dg", "AssetTypeName", "Type" & b.u)
                                             Item(f, "Asset Type", "Select")
                                         End Sub
        ' Read by the frmAssetEdit action and assigned by the For Each below, so each Add fills
        ' the form for the current number.
        Dim strNo As String = ""
        OnDialog("frmAssetEdit") = Sub(f)
                                       Fill(f, b, strNo)
                                       Item(f, "Asset", "Save")
                                   End Sub
        For Each strNo In New String() {"A1" & b.u, "A2" & b.u}
            Item(view, "Asset", "Add")
            ' The join with eaDepreciation makes the count 1 only when the asset row and its
            ' single depreciation row both hold what Fill typed.
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset a JOIN eaDepreciation d ON d.AssetID = a.AssetID WHERE AssetNo = @p0 AND SiteID = @p1 AND LocationID = @p2" &
                " AND DepartmentID = @p3 AND ConditionID = 2 AND AssetTypeID = @p4 AND AssetSerialNo = @p5 AND AssetUserDefined1 = @p6 AND AssetUserDefined6 = 6.5" &
                " AND DATE(AssetUserDefined11) = '2020-03-04' AND AssetPicture IS NOT NULL AND DepreciationPurchaseOrder = @p7 AND DepreciationPurchaseCost = 1200" &
                " AND DepreciationSalvageValue = 200 AND DepreciationPeriod = 24 AND DATE(DepreciationPurchaseDate) = '2024-01-15'",
                strNo, b.Site, b.Location, b.Department, b.Type, "S" & strNo, "U" & strNo, "PO" & strNo)))
        Next
        Assert.Empty(Messages)
        ' An asset added with no picture chosen stores none.
        AddAsset(view, b, "A3" & b.u)
        ' Kept as a function so the same check can be repeated after A3 has been reopened and
        ' saved.
        Dim noPicture As Func(Of Long) = Function() CLng(Scalar("SELECT COUNT(*) FROM eaAsset WHERE AssetNo = @p0 AND AssetPicture IS NULL", "A3" & b.u))
        Assert.Equal(1L, noPicture())

        ' Reopen the first: every field shows what was saved; change the serial and save.
        Dim shown As New List(Of Object)
        OnDialog("frmAssetEdit") = Sub(f)
                                       ' Collects the Value of each combo, calendar and currency
                                       ' editor in this order, then the Text of each text box,
                                       ' then whether a picture is shown. The expected array below
                                       ' follows the same order.
                                       For Each strName As String In New String() {"cbSite", "cbLocation", "cbDeptCode", "cbCondition", "cbType", "calUserDefined11", "calPurchaseDate", "cePurchaseCost", "ceSalvageValue"}
                                           shown.Add(Ctl(f, strName).Value)
                                       Next
                                       For Each strName As String In New String() {"txtAssetNo", "txtSerialNo", "txtUserDefined1", "txtUserDefined6", "txtDepreciationPO", "txtPeriod"}
                                           shown.Add(Ctl(f, strName).Text)
                                       Next
                                       shown.Add(Ctl(f, "pbAssetPicture").Image IsNot Nothing)
                                       Ctl(f, "txtSerialNo").Text = "Changed"
                                       Item(f, "Asset", "Save")
                                   End Sub
        Pick(view, "dg", "AssetNo", "A1" & b.u)
        DoubleClick(view, "dg")
        ' The combos return IDs as Long, the calendars Dates and the currency editors Decimals.
        ' The 6.5 typed earlier comes back as the text 6.50.
        Assert.Equal(New Object() {b.Site, b.Location, b.Department, 2L, b.Type, #3/4/2020#, #1/15/2024#, 1200D, 200D,
                                   "A1" & b.u, "SA1" & b.u, "UA1" & b.u, "6.50", "POA1" & b.u, "24", True}, shown.ToArray)
        Assert.Equal("Changed", Scalar("SELECT AssetSerialNo FROM eaAsset WHERE AssetNo = @p0", "A1" & b.u))
        ' Saving again updates the existing depreciation row instead of adding a second one.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaDepreciation d JOIN eaAsset a ON d.AssetID = a.AssetID WHERE AssetNo = @p0", "A1" & b.u)))
        Assert.Empty(Messages)
        ' Opened and saved after an asset with a picture, it still stores none.
        EditAsset(view, "A3" & b.u, Sub(f) Item(f, "Asset", "Save"))
        Assert.Equal(1L, noPicture())
        ' A file that is no picture, chosen for A1, leaves its stored picture as it was.
        Dim picture As Func(Of Object) = Function() Scalar("SELECT AssetPicture FROM eaAsset WHERE AssetNo = @p0", "A1" & b.u)
        ' The stored value before the attempt, compared again after the save.
        Dim stored As Object = picture()
        Dim strText As String = IO.Path.Combine(IO.Path.GetTempPath(), "asset-" & Uid() & ".txt")
        IO.File.WriteAllText(strText, "not a picture")
        OnDialog("DialogForm") = Sub(f) ChooseFile(f, strText)
        EditAsset(view, "A1" & b.u, Sub(f)
                                        Item(f, "Picture", "Add")
                                        Item(f, "Asset", "Save")
                                    End Sub)
        ' When the column comes back as a byte array, xUnit's Equal compares it element by
        ' element, so identical picture bytes pass.
        Assert.Equal(stored, picture())

        ' A second asset with the same number is refused.
        strNo = "A1" & b.u
        ' strNo is set to A1's number before this action reads it, so Fill types a number that
        ' already exists.
        OnDialog("frmAssetEdit") = Sub(f)
                                       Fill(f, b, strNo)
                                       Item(f, "Asset", "Save")
                                   End Sub
        Item(view, "Asset", "Add")
        ' Contains on a collection needs one message equal to this exact text, unlike the
        ' substring checks on joined messages.
        Assert.Contains(": This AssetNo already exists", Messages)
        ' Still exactly one asset with that number, so the duplicate was not stored.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset WHERE AssetNo = @p0", strNo)))
        view.Close()
    End Sub

End Class

''' <summary>The maintenance schedule on the asset: each rule's next date, saved and shown again.</summary>
Public Class AssetScheduleTests

    <Fact>
    Public Sub ScheduleRules()
        Dim b As New Basics
        ' The contact the schedule is assigned to; its ID is later compared with the value
        ' cbAssignedTo shows.
        Dim contact As Long = Insert("INSERT INTO xContacts (ContactFirstName, ContactLastName, ContactIsActive, CompanyID, ContactIsEmployee) VALUES ('Fix', @p0, 1, 1, 1)", "Fixer" & b.u)
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Answer()
        Dim id As Long = AddAsset(view, b, "M" & b.u)
        Dim rules As New Dictionary(Of String, Action(Of Form))
        ' Each rule fills only its own tab's fields. All four start on 10 March 2027, a Wednesday.
        rules("Date") = Sub(f) Ctl(f, "calNextDate").Value = #3/10/2027#
        rules("Weekly") = Sub(f)
                              Ctl(f, "calWeekStart").Value = #3/10/2027#
                              Ctl(f, "chkWeeklyFri").Checked = True
                              Ctl(f, "cbNoOfWeeks").Value = 2L
                          End Sub
        rules("Monthly") = Sub(f)
                               Ctl(f, "osMonthType1").Value = "1"
                               Ctl(f, "calMonthlyStart").Value = #3/10/2027#
                               Ctl(f, "cbMonthlyDay1").Value = 15L
                               Ctl(f, "cbMonthlyMonth1").Value = 2L
                           End Sub
        rules("Annually") = Sub(f) Ctl(f, "calAnuallyStart").Value = #3/10/2027#
        ' The Date rule keeps its date, Weekly lands on Friday 26 March, 16 days after the start,
        ' Monthly on 15 May, and Annually one year on.
        Dim expected As New Dictionary(Of String, Date) From {{"Date", #3/10/2027#}, {"Weekly", #3/26/2027#}, {"Monthly", #5/15/2027#}, {"Annually", #3/10/2028#}}
        For Each rule As String In rules.Keys
            Dim shown As New List(Of Object)
            ' First opening: switches maintenance on, selects the rule's tab by key, sets the rule
            ' up, reads the next date the form computed, then saves.
            EditAsset(view, "M" & b.u, Sub(f)
                                           Ctl(f, "chkMaintainAsset").Checked = True
                                           Ctl(f, "tcMaintainancePeriod").Tabs(rule).Selected = True
                                           Ctl(f, "cbAssignedTo").Value = contact
                                           rules(rule)(f)
                                           shown.Add(CDate(Ctl(f, "txtNextDate").Text).Date)
                                           Item(f, "Asset", "Save")
                                       End Sub)
            ' Second opening reads back the date, the selected tab's key and the assignee from
            ' what was stored, then cancels so nothing changes.
            EditAsset(view, "M" & b.u, Sub(f)
                                           shown.Add(CDate(Ctl(f, "txtNextDate").Text).Date)
                                           shown.Add(Ctl(f, "tcMaintainancePeriod").SelectedTab.Key)
                                           shown.Add(Ctl(f, "cbAssignedTo").Value)
                                           Item(f, "Asset", "Cancel")
                                       End Sub)
            ' The next date must be the same before saving and after reopening, and must equal the
            ' expected one.
            Assert.Equal(New Object() {expected(rule), expected(rule), rule, contact}, shown.ToArray)
        Next
        ' After all four rules the asset still has one maintenance row, linked through
        ' MaintenanceID, with the contact assigned.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaAsset a JOIN eaMaintenance m ON m.MaintenanceID = a.MaintenanceID WHERE a.AssetID = @p0 AND a.AssetIsMaintained = 1 AND m.MaintenanceAssignedToID = @p1", id, contact)))
        ' December 2027 ends on a Friday, its last Friday; February 2028 has a 29th.
        Dim monthEnds As New List(Of Date)
        ' Neither value here is saved. The form computes the next date as the fields change, and
        ' Cancel discards it.
        EditAsset(view, "M" & b.u, Sub(f)
                                       Ctl(f, "tcMaintainancePeriod").Tabs("Monthly").Selected = True
                                       Ctl(f, "osMonthType1").Value = "2"
                                       Ctl(f, "calMonthlyStart").Value = #11/10/2027#
                                       Ctl(f, "cbMonthlyDay2").Value = "Last"
                                       Ctl(f, "cbMonthlyDay3").Value = "Friday"
                                       ' The last Friday of every month, starting 10 November
                                       ' 2027, for which the test expects 31 December 2027.
                                       Ctl(f, "cbMonthlyMonth2").Value = 1L
                                       monthEnds.Add(CDate(Ctl(f, "txtNextDate").Text).Date)
                                       Ctl(f, "osMonthType1").Value = "1"
                                       Ctl(f, "calMonthlyStart").Value = #1/10/2028#
                                       ' Day 31 of every month from 10 January 2028; the test
                                       ' expects 29 February 2028, the last day of a month that
                                       ' has no 31st.
                                       Ctl(f, "cbMonthlyDay1").Value = 31L
                                       Ctl(f, "cbMonthlyMonth1").Value = 1L
                                       monthEnds.Add(CDate(Ctl(f, "txtNextDate").Text).Date)
                                       Item(f, "Asset", "Cancel")
                                   End Sub)
        Assert.Equal({#12/31/2027#, #2/29/2028#}, monthEnds)
        Assert.Empty(Messages)
        view.Close()
    End Sub

End Class

''' <summary>A maintenance history row opened from the asset and edited in frmMaintenanceEdit.</summary>
Public Class AssetMaintenanceHistoryTests

    <Fact>
    Public Sub EditHistoryRow()
        Dim b As New Basics
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Answer()
        Dim id As Long = AddAsset(view, b, "H" & b.u)
        ' The type ID is looked up from eaTransactionTypes by TransactionTypeNo 1 in the same
        ' statement, so the row gets whatever ID that type has in this database.
        Dim tr As Long = Insert("INSERT INTO eaTransaction (TransactionTypeID, TransactionDate, AssetID, UserID, ReasonID, TransactionComments) SELECT TransactionTypeID, '2026-01-05', @p0, 1, 1, 'Oiled' FROM eaTransactionTypes WHERE TransactionTypeNo = 1", id)
        ' Registered before the double-click on the history row, which opens frmMaintenanceEdit
        ' while frmAssetEdit is still open.
        OnDialog("frmMaintenanceEdit") = Sub(f)
                                             Ctl(f, "txtComments").Text = "Oiled and greased"
                                             Ctl(f, "txtCost").Text = "15"
                                             Item(f, "Maintenance", "Save")
                                         End Sub
        Dim shown As List(Of String) = Nothing
        EditAsset(view, "H" & b.u, Sub(f)
                                       ' The row is found by its original comment, before the edit
                                       ' changes it.
                                       Pick(f, "dgMaintenanceHistory", "TransactionComments", "Oiled")
                                       DoubleClick(f, "dgMaintenanceHistory")
                                       ' Column 8 is TransactionComments.
                                       shown = ContactUi.GridColumn(f, "dgMaintenanceHistory", 8)
                                       Item(f, "Asset", "Cancel")
                                   End Sub)
        ' The grid shows only the edited comment, so the edit changed the row rather than adding
        ' one.
        Assert.Equal({"Oiled and greased"}, shown)
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eaTransaction WHERE TransactionID = @p0 AND TransactionComments = 'Oiled and greased' AND TransactionCost = 15 AND AssetID = @p1", tr, id)))
        ' A contact passed to the update is the one stored.
        Assert.True(clsDatabaseFunctions.TransactionUpdate(tr, 1, #1/5/2026#, 0, 0, id, 1, 1, "Oiled and greased", 15, 0, "", "", "", 7))
        Assert.Equal(7L, CLng(Scalar("SELECT ContactID FROM eaTransaction WHERE TransactionID = @p0", tr)))
        Assert.Empty(Messages)
        view.Close()
    End Sub

End Class

''' <summary>The printed maintenance and transaction histories: the preview opens on the grid's rows.</summary>
Public Class AssetHistoryPrintTests

    <Fact>
    Public Sub PreviewHistories()
        Dim b As New Basics
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Answer()
        Dim id As Long = AddAsset(view, b, "P" & b.u)
        ' Two transactions of type number 1 and one of type number 2. The expected counts say the
        ' maintenance history lists two rows and the transaction history all three.
        For Each intType As Integer In New Integer() {1, 1, 2}
            Insert("INSERT INTO eaTransaction (TransactionTypeID, TransactionDate, AssetID, UserID, ReasonID, TransactionComments) SELECT TransactionTypeID, NOW(), @p0, 1, 1, 'x' FROM eaTransactionTypes WHERE TransactionTypeNo = @p1", id, intType)
        Next
        Dim shown As New List(Of Object)
        ' Reads the preview's document late-bound and counts the grid's rows and the page controls
        ' in its one FlowLayoutPanel. Single throws if there is not exactly one such panel.
        OnDialog("UltraPrintPreviewDialog") = Sub(f)
                                                  Dim doc As UltraGridPrintDocument = CType(f, Object).Document
                                                  Dim pages As Control = f.Controls.OfType(Of FlowLayoutPanel).Single
                                                  shown.Add(f.Text & " " & doc.Grid.Rows.Count & " rows, " & pages.Controls.Count & " page")
                                              End Sub
        ' Both print items are clicked within one edit dialog. Each preview is answered and closed
        ' in turn, adding one entry to shown.
        EditAsset(view, "P" & b.u, Sub(f)
                                       Item(f, "Maintenance", "Print History")
                                       Item(f, "Transaction History", "Print Transactions")
                                       Item(f, "Asset", "Cancel")
                                   End Sub)
        Assert.Equal(New Object() {"Maintenance History 2 rows, 1 page", "Transaction History 3 rows, 1 page"}, shown.ToArray)
        Assert.Empty(Messages)
        view.Close()
    End Sub

End Class

''' <summary>An attachment added to the asset (copied to the file share under the asset's ID), viewed through the desktop's opener, and deleted (row and file).</summary>
Public Class AssetAttachmentTests

    <Fact>
    Public Sub AddDeleteAttachment()
        Dim b As New Basics
        ' An attachment type of the test's own, so the attachment row can be found by its
        ' description.
        Dim lngType As Long = Insert("INSERT INTO xAttachmentType (AttachmentTypeDescription) VALUES (@p0)", "Manual" & b.u)
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "manual-" & b.u & ".txt")
        IO.File.WriteAllText(strFile, "manual")
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Answer()
        Dim id As Long = AddAsset(view, b, "F" & b.u)
        ' The file dialog opened by btnBrowse is answered with the text file.
        OnDialog("DialogForm") = Sub(f) ChooseFile(f, strFile)
        OnDialog("frmAssetAttachmentEdit") = Sub(f)
                                                 Press(f, "btnBrowse")
                                                 Ctl(f, "cmdType").Value = lngType
                                                 Press(f, "btnSaveExit")
                                             End Sub
        ' The expected share path is the FileShare setting's text, the asset ID, a backslash and
        ' the file name, with no separator added after the setting.
        Dim strShared As String = System.Configuration.ConfigurationManager.AppSettings("FileShare") & id & "\" & IO.Path.GetFileName(strFile)
        ' Set up before the View click, because the viewer must already be the default for text
        ' files when the file is opened.
        Dim strOpened As String = DesktopViewer(b.u)
        Dim shown As New List(Of Object)
        EditAsset(view, "F" & b.u, Sub(f)
                                       Item(f, "Attachment", "Add")
                                       Dim row As UltraGridRow = Pick(f, "dgAttachment", "AttachmentTypeDescription", "Manual" & b.u)
                                       shown.Add(row.Cells("AssetAttachmentFileName").Text)
                                       shown.Add(IO.File.ReadAllText(strShared))
                                       Item(f, "Attachment", "View")
                                       ' Waits for the viewer's copy. Its text equals the
                                       ' attachment's, which shows the shared file was the one
                                       ' opened.
                                       shown.Add(Opened(strOpened))
                                       Pick(f, "dgAttachment", "AttachmentTypeDescription", "Manual" & b.u)
                                       Item(f, "Attachment", "Delete")
                                       shown.Add(CType(Ctl(f, "dgAttachment"), UltraGrid).Rows.Count)
                                       Item(f, "Asset", "Cancel")
                                   End Sub)
        ' Expected values: the file-name cell holds the share path, the share and the viewer's
        ' copy both read "manual", and no rows remain after the delete.
        Assert.Equal(New Object() {strShared, "manual", "manual", 0}, shown.ToArray)
        Assert.False(IO.File.Exists(strShared))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM eaAssetAttachment WHERE AssetID = @p0", id)))
        ' The delete asks for confirmation, and that is the only message the whole test shows.
        Assert.Equal(New String() {"Deleting Attachment: Are you sure you want to delete Attachment?"}, Messages)
        view.Close()
        ' The attachment form leaves its share folder in gstrSavePath; the contact attachment test expects the default.
        gstrSavePath = "/"
    End Sub

    ''' <summary>Makes a desktop default viewer for text files (through xdg-open's own settings) that copies the
    ''' file it is given; returns where the copy appears.</summary>
    Private Shared Function DesktopViewer(u As String) As String
        ' A folder of this run's own, named with u, holding both the settings file and the
        ' applications folder.
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "viewer-" & u)
        IO.Directory.CreateDirectory(IO.Path.Combine(strDir, "applications"))
        ' mimeapps.list makes assetview.desktop the default application for text/plain.
        IO.File.WriteAllText(IO.Path.Combine(strDir, "mimeapps.list"), "[Default Applications]" & vbLf & "text/plain=assetview.desktop" & vbLf)
        ' The desktop entry's Exec copies the file it is given (%f) to opened.txt in the same
        ' folder.
        IO.File.WriteAllText(IO.Path.Combine(strDir, "applications/assetview.desktop"), "[Desktop Entry]" & vbLf & "Type=Application" & vbLf & "Name=View" & vbLf & "Exec=cp %f " & strDir & "/opened.txt" & vbLf)
        ' Both variables point at the one folder, because mimeapps.list is looked up under the
        ' config home and applications/ under the data home. They are set for the whole process,
        ' stay set after the test, and only processes started afterwards see them.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", strDir)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", strDir)
        Return IO.Path.Combine(strDir, "opened.txt")
    End Function

    Private Shared Function Opened(strPath As String) As String
        ' Polls 100 times at 100 ms, about ten seconds, because the viewer runs as a separate
        ' process. Nothing is returned if the copy never appears, so the assertion fails rather
        ' than the test waiting forever.
        For i As Integer = 1 To 100
            If IO.File.Exists(strPath) Then Return IO.File.ReadAllText(strPath)
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

End Class

''' <summary>The depreciation run from frmAssetView: straight-line current values from each asset's purchase data.</summary>
Public Class AssetDepreciationTests

    <Fact>
    Public Sub CalculateDepreciation()
        Dim b As New Basics
        ' Bought exactly 24 months before today, so 24 months of the period have passed whatever
        ' the current date is.
        Dim bought As Date = Today.AddMonths(-24)
        ' The start value 12000 equals the cost, so any change shows the run touched this row.
        Dim running As Long = Insert("INSERT INTO eaDepreciation (AssetID, DepreciationPurchaseDate, DepreciationPurchaseCost, DepreciationSalvageValue, DepreciationPeriod, DepreciationCurrentValue) VALUES (@p0, @p1, 12000, 2000, 60, 12000)", NewAsset(b, "D1" & b.u, b.Location, 1), bought)
        ' A 12-month period is over after 24 months. Straight-line depreciation would have reached
        ' the 600 salvage value, so a value still at 777, unlike either figure, shows the row was
        ' skipped.
        Dim ended As Long = Insert("INSERT INTO eaDepreciation (AssetID, DepreciationPurchaseDate, DepreciationPurchaseCost, DepreciationSalvageValue, DepreciationPeriod, DepreciationCurrentValue) VALUES (@p0, @p1, 3000, 600, 12, 777)", NewAsset(b, "D2" & b.u, b.Location, 1), bought)
        Dim view As Form = New frmMain().OpenItem("Assets")
        view.Show()
        Answer()
        ' The confirmation is answered Yes so the run goes ahead. The Finally restores the OK
        ' answer the other tests expect, even if the click throws.
        MessageAnswer = DialogResult.Yes
        Try
            Item(view, "Asset", "Calculate Depreciation")
        Finally
            MessageAnswer = DialogResult.OK
        End Try
        Assert.Equal({"Depreciation Level Adjustment: You are about to update the depreciation values for all assets... Are you sure you want to proceed?"}, Messages)
        ' 10000 to depreciate over 60 months, 24 of them gone: 12000 - 24 * 10000 / 60.
        Assert.Equal(8000D, CDec(Scalar("SELECT DepreciationCurrentValue FROM eaDepreciation WHERE DepreciationID = @p0", running)))
        ' The run also records today as the running row's last depreciation date.
        Assert.Equal(Today, CDate(Scalar("SELECT DepreciationLastDepreciationDate FROM eaDepreciation WHERE DepreciationID = @p0", running)).Date)
        ' Past its period the value is left as it was.
        Assert.Equal(777D, CDec(Scalar("SELECT DepreciationCurrentValue FROM eaDepreciation WHERE DepreciationID = @p0", ended)))
        view.Close()
    End Sub

End Class
