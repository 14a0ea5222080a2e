' Lets the user find assets, tick them in a grid and check each ticked one out to an employee or a
' customer until a due date, with an optional RFID tag read filling the asset box. Filter combos
' are filled from clsDatabaseFunctions, and PopulateDG reloads the grid from those filters and
' adds a Boolean "Selected" column that drives which rows the "Check Out" action handles. Picker
' dialogs hand their choice back through shared ApplicationVariables fields, which this form reads
' after ShowDialog returns and in some cases resets to 0. Each checkout is validated, compared
' against the asset type's checkout length and written with SaveDateCheckedOut and
' TransactionInsert. The tag read runs on a BackgroundWorker, and the Read Tag button's caption
' marks whether a read is in progress.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaAsset
Public Class frmCheckOut
    ''' <summary>
    ''' Worker that runs the blocking serial-port read off the UI thread; its DoWork and
    ''' RunWorkerCompleted handlers below are wired through WithEvents.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Starts one background tag read: the button is disabled and relabelled first so the user
    ''' cannot start a second read. RunWorkerAsync throws if the worker is already busy.
    ''' </summary>
    Private Sub CallRFiDMonitor()
        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            ' Lets the button's new caption and disabled state paint before the worker starts.
            Application.DoEvents()
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            LogError("frmCheckOut - CallRFiDMonitor:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Called from FormClosing. It disposes the worker and does not request cancellation.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on a pool thread; whatever string the read returns becomes e.Result for
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
      ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = WaitForRFiDData(e.Argument, worker, e)
    End Sub
    ''' <summary>
    ''' Raised on the UI thread once DoWork returns or throws. An exception thrown by the read
    ''' arrives here as e.Error and is shown in a message box.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
     ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A read that finishes after the form is gone has no controls left to update.
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub

        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
        Else
            ' Trims the raw read, then keeps at most intRFiDCodeLength characters: with a length
            ' of 10, "  ABCDEFGHIJKL " becomes "ABCDEFGHIJ".
            txtAsset.Text = Mid(Trim(e.Result), 1, intRFiDCodeLength)
        End If
        ' Restores the idle caption, which btnReadTag_Click checks to decide between starting a
        ' read and cancelling one.
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"
    End Sub
    ''' <summary>
    ''' Blocks on clsReadRFiD.MonitorSerialPort until it returns and passes its string straight
    ''' back; strRFiDData, Worker and e are not read here.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String
        Dim oclsReadRFiD As New clsReadRFiD
        Dim strTempRFiDData As String
        strTempRFiDData = oclsReadRFiD.MonitorSerialPort()
        Return strTempRFiDData
    End Function
    ''' <summary>
    ''' Reloads the grid from sCheckedOutDataAdapter using the filter values, and ticks or clears
    ''' every row's Selected cell according to boolSelected. Any error is logged and the grid keeps
    ''' its previous source.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, _
               ByVal strSiteName As String, _
               ByVal strSerialNo As String, _
               ByVal strDepartmentName As String, _
               ByVal strCategoryDescription As String, _
                ByVal strAssetNo As String, _
               ByVal strAssetTypeDescription As String, _
               ByVal boolIsChecked As Boolean, _
               ByVal boolSelected As Boolean)
        lblStatus.Visible = False
        dg.Visible = True

        Dim dsAsset As New sCheckedOutDataSet
        Dim taAsset As New sCheckedOutDataAdapter
        Dim objSelected As Object

        ' Boxing the Boolean lets its runtime type, System.Boolean, be used as the new column's
        ' type.
        objSelected = boolSelected
        Try
            taAsset.Fill(dsAsset, strLocationName, strSiteName, strSerialNo, strDepartmentName, strCategoryDescription, strAssetNo, strAssetTypeDescription, boolIsChecked, False)

            ' The Selected column exists only in this in-memory table. Every row gets the same
            ' value, so passing True ticks all rows for checkout.
            dsAsset.Tables(0).Columns.Add("Selected", objSelected.GetType())
            For Each dr As DataRow In dsAsset.Tables(0).Rows
                dr.Item("Selected") = objSelected
            Next

            dg.DataSource = dsAsset.Tables(0)
            ' An empty result stops here and shows "0 of 0" in the position box.
            If dsAsset.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If


            ' Activates the first row so the navigation buttons and "1 of N" start from a known
            ' position.
            dg.PerformAction(UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            ' With 5 rows this shows "1 of 5".
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex As Exception
            LogError("frmCheckOut - PopulateDG:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Columns are addressed by position, so the layout depends on the column order the adapter's
    ''' query returns. Column 0, hidden here, is read by the Check Out action as the asset ID.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        ' Updates are allowed band-wide, but every captioned column below is set to NoEdit. Only
        ' columns without that setting, such as column 10, stay editable by the user.
        dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Width = 50
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset No"
        dg.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Site"
        dg.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(4).Width = 60
        dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Location"
        dg.DisplayLayout.Bands(0).Columns(4).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(5).Width = 60
        dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Condition"
        dg.DisplayLayout.Bands(0).Columns(5).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(6).Width = 80
        dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Department"
        dg.DisplayLayout.Bands(0).Columns(6).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(7).Width = 50
        dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Category"
        dg.DisplayLayout.Bands(0).Columns(7).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(8).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(9).Width = 50
        dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Checked Out"
        dg.DisplayLayout.Bands(0).Columns(9).CellActivation = Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(10).Width = 50

    End Sub
    ''' <summary>
    ''' Puts focus back in the asset box whenever the pointer leaves the grid, so typed or scanned
    ''' input lands there.
    ''' </summary>
    Private Sub dg_MouseLeave(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles dg.MouseLeave
        txtAsset.Focus()
    End Sub
    ''' <summary>
    ''' Fills the department, type and site lists and starts with the location controls disabled.
    ''' cbSite_ValueChanged or btnSite_Click enables them once a site is chosen.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        PopulateDepartmentCode()
        PopulateAssetType()
        PopulateSite()
        DisableLocation()

    End Sub

    ''' <summary>
    ''' Binds the site combo with SiteID as value and SiteName as display; errors are logged and
    ''' leave the combo unbound.
    ''' </summary>
    Private Sub PopulateSite()
        Try
            Dim dsSite As DataSet
            dsSite = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = dsSite.Tables(0)
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateSite:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first and fourth site columns by position; columns 1 and 2 are shown at 100 pixels
    ''' each.
    ''' </summary>
    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cbSite.DisplayLayout.Bands(0).Columns(1).Width = 100

        cbSite.DisplayLayout.Bands(0).Columns(2).Width = 100

        cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0
        cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub
    ''' <summary>
    ''' Every site change re-enables the location controls and reloads locations for that site.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        EnableLocation()
        Dim lngSiteID As Long
        ' TryParse leaves lngSiteID at 0 when the value is empty or not numeric, so the location
        ' query then runs with site 0.
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)
        ' Clears any location text left over from the previous site.
        cbLocation.Text = ""
    End Sub

    ''' <summary>
    ''' Binds cbLocation to the locations matching the name and site, with LocationID as value and
    ''' LocationName as display.
    ''' </summary>
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)
        Try
            Dim dsLocation As DataSet
            dsLocation = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)
            cbLocation.DataSource = dsLocation.Tables(0)
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"
            cbLocation.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateLocation:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Only columns 2 and 3 stay visible in the location drop-down; 0, 1 and 4 are hidden by
    ''' position.
    ''' </summary>
    Private Sub cbLocation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbLocation.InitializeLayout
        cbLocation.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbLocation.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cbLocation.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbLocation.DisplayLayout.Bands(0).Columns(1).Hidden = True

        cbLocation.DisplayLayout.Bands(0).Columns(2).Width = 100

        cbLocation.DisplayLayout.Bands(0).Columns(3).Width = 150

        cbLocation.DisplayLayout.Bands(0).Columns(4).Width = 100
        cbLocation.DisplayLayout.Bands(0).Columns(4).Hidden = True

    End Sub
    ''' <summary>
    ''' Binds the whole DataSet rather than its first table, unlike the other combos.
    ''' </summary>
    Private Sub PopulateDepartmentCode()
        Try
            Dim dsDepartment As DataSet
            dsDepartment = clsDatabaseFunctions.DepartmentGetDataset("")
            cbDepartment.DataSource = dsDepartment
            cbDepartment.ValueMember = "DepartmentID"
            cbDepartment.DisplayMember = "DepartmentName"
            cbDepartment.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateDepartmentCode:" & ex.Message)
        End Try

    End Sub
    Private Sub cbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDepartment.InitializeLayout
        cbDepartment.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100

        cbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 100

    End Sub
    Private Sub PopulateAssetType()
        Try
            Dim dsAssetType As DataSet
            dsAssetType = clsDatabaseFunctions.AssetTypeGetDataset("", "")
            cbType.DataSource = dsAssetType.Tables(0)
            cbType.ValueMember = "AssetTypeID"
            cbType.DisplayMember = "AssetTypeName"
            cbType.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateAssetType:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Of the asset-type columns only 1 and 2 are shown; 0 and 3 to 11 are hidden, so the query
    ''' must return at least 12 columns or this index access throws.
    ''' </summary>
    Private Sub cbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbType.InitializeLayout
        cbType.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(1).Width = 100

        cbType.DisplayLayout.Bands(0).Columns(2).Width = 150

        cbType.DisplayLayout.Bands(0).Columns(3).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(3).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(4).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(4).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(5).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(5).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(6).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(6).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(7).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(7).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(8).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(8).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(9).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(9).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(10).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(10).Hidden = True

        cbType.DisplayLayout.Bands(0).Columns(11).Width = 0
        cbType.DisplayLayout.Bands(0).Columns(11).Hidden = True

    End Sub
    Private Sub DisableLocation()
        cbLocation.Enabled = False
        btnLocation.Enabled = False
    End Sub
    Private Sub EnableLocation()
        cbLocation.Enabled = True
        btnLocation.Enabled = True
    End Sub
    ''' <summary>
    ''' The option set's text picks the list: "Employee" loads employees, and any other value loads
    ''' customer contacts.
    ''' </summary>
    Private Sub PopulateCheckedOutTo()
        Try
            If osCheckedOutTo.Text = "Employee" Then
                PopulateEmployees()
            Else
                PopulateCustomers()
            End If
        Catch ex As Exception
            LogError("frmCheckOut - PopulateCheckedOutTo:" & ex.Message)
        End Try

    End Sub
    Private Sub PopulateCustomers()
        Try
            Dim dsContact As DataSet
            dsContact = clsDatabaseFunctions.ContactGetCustomerContactDataset("", "", "")
            cbCheckedOutTo.DataSource = dsContact.Tables(0)
            cbCheckedOutTo.ValueMember = "ContactID"
            cbCheckedOutTo.DisplayMember = "ContactLastName"
            cbCheckedOutTo.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateCustomers:" & ex.Message)
        End Try

    End Sub
    Private Sub PopulateEmployees()
        Try
            Dim dsContact As DataSet
            dsContact = clsDatabaseFunctions.ContactGetEmployees()
            cbCheckedOutTo.DataSource = dsContact.Tables(0)
            cbCheckedOutTo.ValueMember = "ContactID"
            cbCheckedOutTo.DisplayMember = "ContactLastName"
            cbCheckedOutTo.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateEmployees:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Columns 0 and 1 get the first and last name captions; doCheckOut reads column 0 of the
    ''' selected row as the first name.
    ''' </summary>
    Private Sub cbCheckedOutTo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbCheckedOutTo.InitializeLayout
        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(0).Width = 150
        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(0).Header.Caption = "First Name"

        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(1).Width = 150
        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Last Name"

        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(2).Width = 0
        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(2).Hidden = True

        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(3).Width = 0
        cbCheckedOutTo.DisplayLayout.Bands(0).Columns(3).Hidden = True

    End Sub
    ''' <summary>
    ''' Picker dialogs report their choice through shared ApplicationVariables; a nonzero ID means
    ''' something was picked and is copied into cbCheckedOutTo.
    ''' </summary>
    Private Sub btnAssignedTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignedTo.Click
        Dim frmEmployeeSelect As frmEmployeeSelect
        Dim frmCustomerSelect As frmCustomerSelect
        If osCheckedOutTo.Value = "Employee" Then
            frmEmployeeSelect = New frmEmployeeSelect
            frmEmployeeSelect.ShowDialog()
            If ApplicationVariables.gEmployeeID <> 0 Then
                cbCheckedOutTo.Value = ApplicationVariables.gEmployeeID
                ' Reset after use so a later dialog closed without a pick does not reapply this
                ' ID.
                ApplicationVariables.gEmployeeID = 0
            End If
        Else
            ' The customer ID is cleared before the dialog opens, so only a pick made in this
            ' dialog can pass the check below.
            ApplicationVariables.gCustomerID = 0
            frmCustomerSelect = New frmCustomerSelect
            frmCustomerSelect.ShowDialog()
            If ApplicationVariables.gCustomerID <> 0 Then
                cbCheckedOutTo.Value = ApplicationVariables.gCustomerID
                ApplicationVariables.gCustomerID = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The four navigation handlers act only when there are at least two rows. Each shows the
    ''' active row's zero-based index plus one, so index 2 of 5 rows reads "3 of 5".
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridStart_Click:" & ex.Message)
        End Try


    End Sub
    Private Sub btnGridPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.PrevRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridPrevious_Click:" & ex.Message)
        End Try


    End Sub
    Private Sub btnGridNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.NextRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridNext_Click:" & ex.Message)
        End Try

    End Sub
    Private Sub btnGridFinalRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridFinalRecord_Click:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Searches with the current filter texts; serial number and category are always passed empty
    ''' and the rows start unticked.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
        If dg.Rows.Count > 0 Then
            ' Recomputes the position text from the active row PopulateDG set.
            txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
        End If

    End Sub
    Private Sub btnAdvancedFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' After the asset picker closes, an asset ID of 0 means nothing was chosen and the grid is
    ''' left alone.
    ''' </summary>
    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsset.Click
        Try
            Dim frmAssetSel As New frmAssetSelect
            frmAssetSel.ShowDialog()
            If ApplicationVariables.gAssetID = 0 Then Exit Sub
            PopulateAfterAssetSelect()
        Catch ex As Exception
            LogError("frmCheckOut - btnAsset_Click:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' A nonzero gAssetTypeID left by the type picker becomes the combo's value.
    ''' </summary>
    Private Sub btnAssetType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetType.Click
        Dim frmATS As New frmAssetTypeSelect

        frmATS.ShowDialog()
        If ApplicationVariables.gAssetTypeID <> 0 Then
            cbType.Value = ApplicationVariables.gAssetTypeID
        End If

    End Sub
    ''' <summary>
    ''' Choosing a site here enables the location controls directly, in addition to
    ''' cbSite_ValueChanged.
    ''' </summary>
    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim frmSiteSelect As New frmSiteSelect
        frmSiteSelect.ShowDialog()
        If ApplicationVariables.gSiteID <> 0 Then
            cbSite.Value = ApplicationVariables.gSiteID
            EnableLocation()
        End If


    End Sub
    ''' <summary>
    ''' Publishes the current site in gSiteID before the location picker opens. A site of 0 stops
    ''' with a prompt and the picker never opens.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        ApplicationVariables.gSiteID = cbSite.Value
        If ApplicationVariables.gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        End If
        Dim frmLocationSelect As New frmLocationSelect
        frmLocationSelect.ShowDialog()
        If ApplicationVariables.gLocationID <> 0 Then
            cbLocation.Value = ApplicationVariables.gLocationID
        End If

    End Sub
    Private Sub btnDeptCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeptCode.Click
        Dim frmDC As New frmDepartmentSelect
        frmDC.ShowDialog()
        If ApplicationVariables.gDepartmentID <> 0 Then
            cbDepartment.Value = ApplicationVariables.gDepartmentID
        End If


    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
    End Sub
    ''' <summary>
    ''' Same query as Search, but every returned row is ticked for checkout.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, True)

    End Sub
    ''' <summary>
    ''' Checks out one asset: builds the transaction note, compares the due date with the asset
    ''' type's limit, then saves the due date and inserts a transaction. Errors are logged and
    ''' rethrown so the caller can count this asset as failed.
    ''' </summary>
    Private Sub doCheckOut(ByVal intCurrentAssetId As Long)
        Try
            Dim intAssetID As Long = intCurrentAssetId
            Dim intUserID As Long = ApplicationVariables.gUserID
            Dim intTransactionTypeID As Long = 1
            Dim strTransactionNotes As String = txtNotes.Text
            ' The from and to location and site IDs are all sent as 0 for a checkout.
            Dim intTransactionFromLocationID As Long = 0
            Dim intTransactionFromSiteID As Long = 0
            Dim intTransactionToLocationID As Long = 0
            Dim intTransactionToSiteID As Long = 0

            ' Joins column 0 of the selected contact row (first name) with the combo's display
            ' text (last name). If no row is selected, SelectedRow is Nothing and this line
            ' throws.
            Dim strCheckedOutToString As String = cbCheckedOutTo.SelectedRow.Cells(0).Text & " " & cbCheckedOutTo.Text
            Dim dateCheckedOutTill As Date = calDateDue.Value
            ' Produces text of the form "Item was Checked Out To <first> <last>-Until <due date>
            ' -<cleaned notes>".
            strTransactionNotes = "Item was Checked Out To " & strCheckedOutToString & "-" & "Until " & dateCheckedOutTill & " -" & clsGeneralMethods.CleanInput(txtNotes.Text)

            ' Within the type's limit, the due date and transaction are saved without a prompt;
            ' otherwise the user is asked to confirm the same two writes.
            If CheckIfAmountOfDaysAllowed(intAssetID, dateCheckedOutTill) Then
                clsGeneralMethods.SaveDateCheckedOut(intAssetID, dateCheckedOutTill)
                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(3), _
                                       Date.Now, _
                                      intTransactionToLocationID, _
                                      intTransactionToSiteID, _
                                       intAssetID, _
                                       intUserID, _
                                      intTransactionTypeID, _
                                       strTransactionNotes, _
                                       intTransactionFromLocationID, _
                                       intTransactionFromSiteID, "", "", osCheckedOutTo.Value, cbCheckedOutTo.Value)
            Else
                Dim intMsgVariable As Long
                ' Only OK proceeds; Cancel raises no error, so the caller still counts this asset
                ' as handled.
                intMsgVariable = MsgBox("This exceeds the normal Checkout for this Asset. Proceed?", vbOKCancel, "Checking Out Asset")
                Select Case intMsgVariable
                    ' Cancel leaves this asset unchanged, and the caller's loop moves on.
                    Case MsgBoxResult.Ok
                        clsGeneralMethods.SaveDateCheckedOut(intAssetID, dateCheckedOutTill)

                        clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(3), _
                                                               Date.Now, _
                                                              intTransactionToLocationID, _
                                                              intTransactionToSiteID, _
                                                               intAssetID, _
                                                               intUserID, _
                                                              intTransactionTypeID, _
                                                               strTransactionNotes, _
                                                               intTransactionFromLocationID, _
                                                               intTransactionFromSiteID, "", "", osCheckedOutTo.Value, cbCheckedOutTo.Value)

                    Case Else

                End Select
            End If

        Catch ex As Exception
            LogError("frmCheckOut - doCheckOut:" & ex.Message)
            ' Rethrowing lets the "Check Out" loop set its failure flag while the other ticked
            ' assets still run.
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Looks up the asset's type, reads that type's checkout length and compares it with the days
    ''' from now to the due date. If either lookup throws, the error is logged and the result stays
    ''' True.
    ''' </summary>
    Private Function CheckIfAmountOfDaysAllowed(ByVal intAssetID As Long, ByVal dateCheckedOutTill As Date) As Boolean
        Dim boolAmountOfDaysAllowed As Boolean = True
        Dim dsAsset As New eaAssetDataSet
        Dim daAsset As New eaAssetDataAdapter
        Dim dsAssetType As New eaAssetTypeDataSet
        Dim daAssetType As New eaAssetTypeDataAdapter
        Dim intAssetTypeID As Long = 0
        Dim intAssetTypeCheckOutLength As Long = 0
        Dim intNumberOfDaysBetween As Long = 0
        Try
            daAsset.Fill(dsAsset, intAssetID)
            intAssetTypeID = dsAsset.eaAsset(0).AssetTypeID
            daAssetType.Fill(dsAssetType, intAssetTypeID)
            intAssetTypeCheckOutLength = dsAssetType.eaAssetType(0).AssetTypeCheckoutLength
            ' The day count comes from clsGeneralMethods.GetNumberOfDaysBetween.
            intNumberOfDaysBetween = clsGeneralMethods.GetNumberOfDaysBetween(Date.Now, dateCheckedOutTill)
            ' With a checkout length of 7, a count of 10 gives False and triggers the confirmation
            ' prompt, while a count of 7 passes because it is not greater than the limit.
            If intAssetTypeCheckOutLength < intNumberOfDaysBetween Then
                boolAmountOfDaysAllowed = False
            Else
                boolAmountOfDaysAllowed = True
            End If
        Catch ex As Exception
            LogError("frmCheckOut - CheckIfAmountOfDaysAllowed:" & ex.Message)
        Finally
            dsAsset.Dispose()
            dsAssetType.Dispose()
        End Try

        Return boolAmountOfDaysAllowed
    End Function
    Private Sub frmCheckOut_FormClosing(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub
    ''' <summary>
    ''' Load order matters: combos are filled before osCheckedOutTo is set, so a ValueChanged raised
    ''' by that assignment can fill cbCheckedOutTo with employees.
    ''' </summary>
    Private Sub frmCheckOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblStatus.Visible = False
        txtAsset.Focus()
        ' Clears any asset ID left in the shared field by an earlier dialog.
        ApplicationVariables.gAssetID = 0
        PopulateComboBoxes()
        osCheckedOutTo.Value = "Employee"
        calDateDue.Value = Date.Now
        ' Initial grid load with these fixed filter values and every row ticked.
        PopulateDG("CyrofenAssetSystem", "", "", "", "", "", "", True, True)
        ' With RFID enabled, a tag read starts as soon as the form loads; otherwise the Read Tag
        ' button is hidden.
        If blnRFiDIsEnable Then
            CallRFiDMonitor()
        Else
            btnReadTag.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Looks up the asset number for gAssetID, puts it in the asset box and reloads the grid
    ''' filtered only by that number. An empty result makes Rows(0) throw, which is logged.
    ''' </summary>
    Private Sub PopulateAfterAssetSelect()
        Try
            Dim strAssetNo As String = ""
            Dim dsAsset As New eaAssetDataSet
            Dim daAsset As New eaAssetDataAdapter
            daAsset.Fill(dsAsset, ApplicationVariables.gAssetID)
            strAssetNo = dsAsset.Tables(0).Rows(0).Item("AssetNo")
            txtAsset.Text = strAssetNo

            PopulateDG("", "", "", "", "", txtAsset.Text, "", chkIsCheckedOut.Checked, False)
        Catch ex As Exception
            LogError("frmCheckOut - PopulateAfterAssetSelect:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switching between employee and customer reloads the contact list and clears the typed text.
    ''' </summary>
    Private Sub osCheckedOutTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles osCheckedOutTo.ValueChanged
        PopulateCheckedOutTo()
        cbCheckedOutTo.Text = ""
    End Sub
    ''' <summary>
    ''' Only the "Check Out" item is handled; other items fall through the Select Case and do
    ''' nothing.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try


            Dim strItem As String = e.Item.Text
            Select Case strItem

                Case "Check Out"
                    Dim currentRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
                    Dim intCurrentAssetId As Long
                    Dim boolCheckedOut As Boolean = False
                    Dim boolFailed As Boolean = False
                    intCurrentAssetId = 0
                    ' Nothing is processed unless validateForm finds a contact and a date.
                    If validateForm() Then
                        ' Each ticked row is checked out on its own. doCheckOut logs and rethrows
                        ' its errors; they are caught here, so one failing asset does not stop the rest.
                        For Each currentRow In dg.Rows
                            If currentRow.Cells("Selected").Value = True Then
                                ' Cells(0) is the hidden first grid column, used as the asset ID.
                                intCurrentAssetId = currentRow.Cells(0).Value
                                Try
                                    doCheckOut(intCurrentAssetId)
                                    boolCheckedOut = True
                                Catch exCheckOut As Exception
                                    boolFailed = True
                                End Try
                            End If
                        Next
                        ' The grid is reloaded only when at least one doCheckOut returned without
                        ' throwing. The form is cleared and the status label shown only when none
                        ' of them threw.
                        If boolCheckedOut Then
                            PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
                            If Not boolFailed Then
                                lblStatus.Visible = True
                                ClearFields()
                            End If
                        End If
                    Else
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            LogError("frmCheckOut - UltraExplorerBar1_ItemClick:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Each failed check shows a message and uses Exit Function, which returns the function's
    ''' implicit value, False; the named flag is only returned when both checks pass.
    ''' </summary>
    Private Function validateForm() As Boolean
        Dim boolIsThereEmptyFields As Boolean = True
        Try
            ' A contact value of 0, which ClearFields sets, counts as no one chosen.
            If cbCheckedOutTo.Value = 0 Then
                boolIsThereEmptyFields = False
                MessageBox.Show("Must Select someone to check out to ")
                Exit Function
            End If
            If calDateDue.Value Is DBNull.Value Then
                boolIsThereEmptyFields = False
                MessageBox.Show("Must Select a Date ")
                Exit Function
            End If
        Catch ex As Exception
            LogError("frmCheckOut - validateForm:" & ex.Message)
        End Try

        Return boolIsThereEmptyFields
    End Function
    ''' <summary>
    ''' Resets the checkout inputs; the grid filters and the asset box are left as they are.
    ''' </summary>
    Private Sub ClearFields()
        Try
            cbCheckedOutTo.Value = 0
            calDateDue.Value = Date.Now
            txtNotes.Text = ""
        Catch ex As Exception
            LogError("frmCheckOut - ClearFields:" & ex.Message)
        End Try

    End Sub
    Private Sub btnReadTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try
            ' The button caption acts as the read state: "Read Tag" means idle, so the asset box
            ' is cleared and a read is started.
            If btnReadTag.Text = "Read Tag" Then
                txtAsset.Text = ""
                CallRFiDMonitor()
            Else
                ' Any other caption means a read is running, so this asks the worker to cancel.
                BackgroundWorker1.CancelAsync()
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnReadTag_Click:" & ex.Message)
        End Try
    End Sub

End Class
