' Lists checked-out, undisposed assets whose due-back date has already passed, and lets the user
' check selected ones back in. Filter combos and selection dialogs narrow the list, and PopulateDG
' rebuilds the grid from a fresh query each time. The selection dialogs hand their choice back
' through ApplicationVariables globals, where 0 means nothing was chosen. An RFID read runs on a
' BackgroundWorker and writes the tag code into the asset box, which then acts as an asset-number
' prefix filter. Check In walks the ticked grid rows, updates each asset, logs a transaction and
' then re-queries the grid.
Imports ValtatiaAsset

Public Class frmCheckOutWarning

    ''' <summary>
    ''' Created with the form and started by CallRFiDMonitor; its DoWork and RunWorkerCompleted
    ''' handlers below carry a tag read from start to the asset text box.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

#Region "Read Tag"
    ''' <summary>
    ''' Puts the Read Tag button into its busy state, then starts the worker with no argument. The
    ''' button text doubles as state: btnReadTag_Click and RunWorkerCompleted both rely on it being
    ''' "Waiting..." while a read runs and "Read Tag" otherwise.
    ''' </summary>
    Private Sub CallRFiDMonitor()
        Try

            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            ' Lets the disabled button and its new text repaint before the read begins.
            Application.DoEvents()

            ' Start the asynchronous operation.

            BackgroundWorker1.RunWorkerAsync()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Called from FormClosing so the worker is released with the form; RunWorkerCompleted
    ''' separately checks IsDisposed in case a read finishes after that.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub
#Region "Thread Control"

    ''' <summary>
    ''' Runs off the UI thread, so it must not touch controls; the tag code travels back only
    ''' through e.Result.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork _
        (ByVal sender As Object, _
        ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork

        ' Do some time-consuming work on this thread.
        Dim worker As System.ComponentModel.BackgroundWorker
        worker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' e.Argument is Nothing here because RunWorkerAsync is called without one, and
        ' WaitForRFiDData does not use it.
        e.Result = WaitForRFiDData(CType(e.Argument, String), worker, e)

    End Sub
    ''' <summary>
    ''' Runs on the UI thread once the read ends, whether it succeeded, failed or was cancelled, and
    ''' always restores the button afterwards.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted _
        (ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackgroundWorker1.RunWorkerCompleted

        ' A read can finish after the form has closed; touching its controls then would fail, so
        ' the handler stops here.
        If Me.IsDisposed OrElse Me.Disposing Then
            Exit Sub
        End If
        ' An exception thrown inside MonitorSerialPort arrives here as e.Error rather than being
        ' raised on the UI thread.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
            ' Next, handle the case where the user canceled the operation.
            ' Note that due to a race condition in the DoWork event handler,
            ' the Cancelled flag may not have been set, even though CancelAsync was called.
        Else
            ' Finally, handle the case where the operation succeeded.
            txtAsset.Text = Mid(Trim(CStr(e.Result)), 1, mdlStartUp.intRFiDCodeLength)
        End If

        ' Enable the Read Tag button.
        btnReadTag.Enabled = True
        ' Restoring this exact text is what lets btnReadTag_Click start a new read on the next
        ' click.
        btnReadTag.Text = "Read Tag"
    End Sub
#End Region

    ''' <summary>
    ''' Blocks for as long as MonitorSerialPort takes to return a code; strRFiDData, Worker and e
    ''' are not read, so nothing inside this call checks for cancellation.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        'Start Monitoring the Serial Port

        Dim clsReadRFiDObj As New clsReadRFiD
        Dim RFiDCode As String

        RFiDCode = clsReadRFiDObj.MonitorSerialPort()

        Return RFiDCode
    End Function

#End Region

#Region "Populate"
    ''' <summary>
    ''' Rebuilds the grid from the database, filtering on the given text values. Each one becomes a
    ''' LIKE prefix, so an empty value matches every row. boolSelected sets the extra Selected
    ''' column on every row, which is what Check In reads later.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, ByVal strSiteName As String, ByVal strSerialNo As String, ByVal strDepartmentName As String, ByVal strCategoryDescription As String, ByVal strAssetNo As String, ByVal strAssetTypeDescription As String, ByVal boolIsChecked As Boolean, ByVal boolSelected As Boolean)

        Dim TransactionStatus As String
        Dim selectString As String
        Dim dsGeneral As DataSet

        dg.Visible = True

        ' Assigning 1 to a String stores "1"; the variable is not used by the query.
        TransactionStatus = 1

        ' The due date must lie between 2000-01-01 and 23:59:59 on yesterday, so an asset due back
        ' today is not yet listed; when run on any day D, the upper bound is D-1 23:59:59. Quotes
        ' in the filters are doubled so they stay inside the SQL literal: "Ward 'A'" becomes "Ward
        ' ''A''". The join on eaTransaction with TransactionIsCurrent = 1 adds the current
        ' contact's names.
        selectString = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAssetType.AssetTypeDescription, eaSite.SiteDescription, eaLocation.LocationDescription, xDepartment.DepartmentName, eaAssetCategory.AssetCategoryDescription, eaAsset.AssetSerialNo, xContacts.ContactFirstName, xContacts.ContactLastName FROM eaAsset INNER JOIN eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID INNER JOIN xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN eaAssetCategory ON eaAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID INNER JOIN eaTransaction ON eaAsset.AssetID = eaTransaction.AssetID INNER JOIN xContacts ON eaTransaction.ContactID = xContacts.ContactID WHERE (eaAsset.AssetIsCheckedOut = 1) AND (eaAsset.AssetIsDisposed = 0) AND (eaAsset.AssetDueBackDate BETWEEN CONVERT(DATETIME, '2000-01-01 00:00:00', 102) AND CONVERT(DATETIME, '" & Format(Now.AddDays(-1), "yyyy-MM-dd") & " 23:59:59', 102)) AND (eaLocation.LocationDescription LIKE '" & Replace(strLocationName, "'", "''") & "%') AND (eaSite.SiteDescription LIKE '" & Replace(strSiteName, "'", "''") & "%') AND (eaAsset.AssetSerialNo LIKE '" & Replace(strSerialNo, "'", "''") & "%') AND (xDepartment.DepartmentName LIKE '" & Replace(strDepartmentName, "'", "''") & "%') AND (eaAssetCategory.AssetCategoryDescription LIKE '" & Replace(strCategoryDescription, "'", "''") & "%') AND (eaAsset.AssetNo LIKE '" & Replace(strAssetNo, "'", "''") & "%') AND (eaAssetType.AssetTypeDescription LIKE '" & Replace(strAssetTypeDescription, "'", "''") & "%') AND (eaTransaction.TransactionIsCurrent = 1)"

        Try


            dsGeneral = clsGeneralMethods.returnSQLDataset(selectString, "table1")

            ' The Selected column is appended after the query's ten columns, so it sits at index
            ' 10 and is left editable by dg_InitializeLayout.
            dsGeneral.Tables(0).Columns.Add("Selected", boolSelected.GetType)

            For Each dr As DataRow In dsGeneral.Tables(0).Rows
                dr("Selected") = boolSelected
            Next

            ' Binding triggers dg_InitializeLayout, which expects the query's column order:
            ' AssetID at index 0, contact names at 8 and 9.
            dg.DataSource = dsGeneral.Tables(0)

            ' With no rows, txtGridLocation shows "0 of 0".
            If dsGeneral.Tables(0).Rows.Count = 0 Then
                ' The empty case exits here because there is no first row to activate.
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            Else
                ' Activating the first row makes the counter start at "1 of N", matching what the
                ' navigation buttons then update.
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)

                'give the UI time to update
                Application.DoEvents()

                ' Example: with 7 rows the counter reads "1 of 7".
                txtGridLocation.Text = 1 & " of " & dg.Rows.Count

            End If

        Catch exErr As Exception
            ' Any failure in the query or binding is shown and leaves the grid as it was.
            MessageBox.Show("PopulateDG:" & exErr.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sets up the grid by column position, so the query's column order in PopulateDG has to stay
    ''' in step with these indexes.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' Updates are allowed for the band, but every query column is set to NoEdit below, so only
        ' the added Selected column can be ticked.
        dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True

        ' hide some columns
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        ' Columns 1 to 9 follow the SELECT list in PopulateDG; column 0 is the AssetID that Check
        ' In reads.
        dg.DisplayLayout.Bands(0).Columns(1).Width = 50
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset No"
        dg.DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns(2).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(3).Width = 50
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Site"
        dg.DisplayLayout.Bands(0).Columns(3).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(4).Width = 50
        dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Location"
        dg.DisplayLayout.Bands(0).Columns(4).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(5).Width = 50
        dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Department"
        dg.DisplayLayout.Bands(0).Columns(5).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


        dg.DisplayLayout.Bands(0).Columns(6).Width = 100
        dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Category"
        dg.DisplayLayout.Bands(0).Columns(6).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(7).Width = 50
        dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Serial No"
        dg.DisplayLayout.Bands(0).Columns(7).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(8).Width = 50
        dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "First Name"
        dg.DisplayLayout.Bands(0).Columns(8).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns(9).Width = 50
        dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Last Name"
        dg.DisplayLayout.Bands(0).Columns(9).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    End Sub

    ''' <summary>
    ''' Moving focus back to the asset box keeps it ready for typed or scanned input after the user
    ''' leaves the grid.
    ''' </summary>
    Private Sub dg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.MouseLeave
        txtAsset.Focus()
    End Sub
    ''' <summary>
    ''' Location stays disabled until a site is chosen, because the locations list depends on the
    ''' site ID.
    ''' </summary>
    Private Sub PopulateComboBoxes()

        PopulateDepartmentCode()
        PopulateAssetType()
        PopulateSite()
        DisableLocation()


    End Sub
    ''' <summary>
    ''' The Site combo's value is the SiteID, which cbSite_ValueChanged and btnLocation_Click
    ''' convert to a number.
    ''' </summary>
    Private Sub PopulateSite()

        'Able to use Columns Collection to hide columns and so on.
        Dim dsGeneral As DataSet

        Try
            dsGeneral = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = dsGeneral.Tables(0)
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"

            cbSite.DataBind()

        Catch exErr As Exception
            MessageBox.Show("Error Populating PopulateSite :" & exErr.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the first and fourth columns of the site list, leaving columns 1 and 2 visible.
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
    ''' Any change to the site, including clearing it, reloads locations for that site and clears
    ''' the location text, so a location from another site cannot stay in the filter.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged

        ' if site selected, then enable locations
        EnableLocation()

        ' A cleared site, or typed text that is no site, gives 0.
        Dim lngSiteID As Long
        ' If the value does not parse, TryParse leaves lngSiteID at 0, and locations are loaded
        ' for site 0.
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)

        cbLocation.Text = ""

    End Sub
    ''' <summary>
    ''' Reloads the location list for one site; strLocationName is passed straight to
    ''' LocationGetDataset.
    ''' </summary>
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)

        'Able to use Columns Collection to hide columns and so on.
        Dim dsGeneral As DataSet

        Try

            dsGeneral = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)
            cbLocation.DataSource = dsGeneral.Tables(0)
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"

            cbLocation.DataBind()

        Catch exErr As Exception
            MessageBox.Show("Error Populating Category " & exErr.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Of the location columns, only columns 2 and 3 remain visible.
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
    ''' Unlike the other combos, this binds the whole DataSet rather than Tables(0).
    ''' </summary>
    Private Sub PopulateDepartmentCode()

        'Able to use Columns Collection to hide columns and so on.
        Dim dsGeneral As DataSet

        Try
            dsGeneral = clsDatabaseFunctions.DepartmentGetDataset("")
            cbDepartment.DataSource = dsGeneral
            cbDepartment.ValueMember = "DepartmentID"
            cbDepartment.DisplayMember = "DepartmentName"

            cbDepartment.DataBind()

        Catch exErr As Exception
            MessageBox.Show("Error Populating PopulateDepartmentCode :" & exErr.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Hides the ID column and shows the next two.
    ''' </summary>
    Private Sub cbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDepartment.InitializeLayout

        cbDepartment.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True

        cbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 100


    End Sub
    ''' <summary>
    ''' Empty arguments are passed for both filters when loading asset types.
    ''' </summary>
    Private Sub PopulateAssetType()

        Dim dsGeneral As DataSet

        Try
            dsGeneral = clsDatabaseFunctions.AssetTypeGetDataset("", "")
            cbType.DataSource = dsGeneral.Tables(0)
            cbType.ValueMember = "AssetTypeID"
            cbType.DisplayMember = "AssetTypeName"

            cbType.DataBind()

        Catch exErr As Exception
            MessageBox.Show("Error Populating PopulateAssetType :" & exErr.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only columns 1 and 2 of the asset-type list are shown; the ID and columns 3 to 11 are
    ''' hidden.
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
#End Region

#Region "Disable"
    ''' <summary>
    ''' Used at load, before any site is chosen.
    ''' </summary>
    Private Sub DisableLocation()
        ' if site not selected, then disable locations
        cbLocation.Enabled = False
        btnLocation.Enabled = False
    End Sub
#End Region

#Region "Enable"
    ''' <summary>
    ''' Called both when the site combo value changes and after the site dialog returns a site.
    ''' </summary>
    Private Sub EnableLocation()
        'if site selected, then enable locations
        cbLocation.Enabled = True
        btnLocation.Enabled = True
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' Navigation only acts when there is more than one row; the counter shows the 1-based position
    ''' of the active row.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' At the first row, PrevRow leaves the active row in place and the counter is rewritten with
    ''' the same value.
    ''' </summary>
    Private Sub btnGridPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The empty Catch also covers ActiveRow being Nothing, leaving the counter unchanged.
    ''' </summary>
    Private Sub btnGridNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Example: with 7 rows, this sets the counter to "7 of 7".
    ''' </summary>
    Private Sub btnGridFinalRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Buttons Click"

    ''' <summary>
    ''' Serial number and category are always passed empty, so they never narrow the list; each
    ''' Selected tick is reset to False.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)

        lblStatus.Visible = False

    End Sub
    ''' <summary>
    ''' The dialog reports its choice through ApplicationVariables.gAssetID; 0 means nothing was
    ''' picked.
    ''' </summary>
    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsset.Click

        Try
            lblStatus.Visible = False

            Dim frmAsset As New frmAssetSelect

            frmAsset.ShowDialog()

            ' frmCheckOutWarning_Load sets gAssetID to 0, so a dialog closed without a choice
            ' leaves it at 0 and stops here.
            If ApplicationVariables.gAssetID = 0 Then
                Exit Sub
            End If

            PopulateAfterAssetSelect()

        Catch exErr As Exception
            MessageBox.Show("Error btnAsset_Click " & exErr.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The asset-type dialog returns its choice in gAssetTypeID; a non-zero ID selects the matching
    ''' row in cbType.
    ''' </summary>
    Private Sub btnAssetType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssetType.Click

        Dim fmr As New frmAssetTypeSelect
        fmr.ShowDialog()

        If ApplicationVariables.gAssetTypeID = 0 Then
            Exit Sub
        Else
            cbType.Value = ApplicationVariables.gAssetTypeID
        End If

    End Sub
    ''' <summary>
    ''' Setting cbSite.Value fires cbSite_ValueChanged, which reloads locations and clears the
    ''' location text.
    ''' </summary>
    Private Sub btnSite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSite.Click

        Dim fmrSelect As New frmSiteSelect
        fmrSelect.ShowDialog()
        If ApplicationVariables.gSiteID = 0 Then
            Exit Sub
        Else
            cbSite.Value = ApplicationVariables.gSiteID


            ' if site selected, then enable locations
            EnableLocation()

        End If

    End Sub
    ''' <summary>
    ''' The chosen site is written into gSiteID before the location dialog opens; an empty site
    ''' gives 0 and asks the user to pick one.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLocation.Click

        ApplicationVariables.gSiteID = CLng(cbSite.Value)
        If ApplicationVariables.gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        Else
            Dim fmrSelect As New frmLocationSelect
            fmrSelect.ShowDialog()
            If ApplicationVariables.gLocationID = 0 Then
                Exit Sub
            Else
                cbLocation.Value = ApplicationVariables.gLocationID

            End If
        End If

    End Sub
    ''' <summary>
    ''' Like the other pickers, 0 in gDepartmentID means no department was chosen.
    ''' </summary>
    Private Sub btnDeptCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeptCode.Click

        Dim fmr As New frmDepartmentSelect
        fmr.ShowDialog()

        If ApplicationVariables.gDepartmentID = 0 Then
            Exit Sub
        Else
            cbDepartment.Value = ApplicationVariables.gDepartmentID
        End If
    End Sub

    ''' <summary>
    ''' Runs the same query as Search, with every row unticked.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
        lblStatus.Visible = False
    End Sub

    ''' <summary>
    ''' Same query, but every row comes back ticked, so a following Check In acts on the whole list.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, True)
        lblStatus.Visible = False
    End Sub
#End Region

#Region "Saving Data"
    ''' <summary>
    ''' Marks one asset as no longer checked out and logs the check-in. Failures are caught here, so
    ''' when called in a loop one bad asset does not stop the rest.
    ''' </summary>
    Private Sub doCheckIn(ByVal intCurrentAssetID As Long)
        'Get The Details
        'Update Record in Database

        Dim dataset1 As eaAssetDataSet = New eaAssetDataSet()
        Dim dataadapter1 As eaAssetDataAdapter = New eaAssetDataAdapter()

        Try
            Dim _AssetId As Long = intCurrentAssetID
            Dim _ContactId As Long
            Dim _UserId As Long = ApplicationVariables.gUserID
            Dim _TransactionStatusId As Long = 1
            Dim _Memo As String = txtNotes.Text

            Dim SiteID, _LocationID, PurchaseOrderID As Long

            _ContactId = 0
            _LocationID = 0
            SiteID = 0
            PurchaseOrderID = 0

            ' Loads the asset by ID; if no row comes back, eaAsset(0) below throws and the catch
            ' reports it.
            dataadapter1.Fill(dataset1, _AssetId)

            ' The asset's current location is logged with the transaction.
            _LocationID = dataset1.eaAsset(0).LocationID

            ' The notes are passed through CleanInput and appended after the check-in time.
            _Memo = "Item was Checked In at " & Date.Now & " -" & clsGeneralMethods.CleanInput(txtNotes.Text)

            dataset1.eaAsset(0).AssetIsCheckedOut = False

            ' The asset row is saved before the transaction is written, so a failed save stops the
            ' log entry too.
            dataadapter1.Update(dataset1)

            'Log to eaTransaction
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(4), Date.Now, _LocationID, 0, _AssetId, _UserId, _TransactionStatusId, _Memo, 0, 0, "", "", "", ApplicationVariables.gDefaultContactID)

        Catch exErr As Exception
            MessageBox.Show("Error doCheckIn " & exErr.Message)
        Finally
            ' Only the dataset is disposed here; the adapter is not.
            dataset1.Dispose()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Releases the RFID worker when the form closes.
    ''' </summary>
    Private Sub frmCheckOutWarning_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        StopThread()


    End Sub

    ''' <summary>
    ''' Sets up state in order: clears the shared asset ID, ticks the checked-out box, fills the
    ''' combos, loads the grid with no filters, then starts waiting for a tag.
    ''' </summary>
    Private Sub frmCheckOutWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing this first lets btnAsset_Click detect a dialog closed without a choice.
        ApplicationVariables.gAssetID = 0

        chkIsCheckedOut.Checked = True

        PopulateComboBoxes()

        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)

        lblStatus.Visible = False

        'start monitoring reading the tag

        CallRFiDMonitor()

    End Sub

    ''' <summary>
    ''' Loads the asset picked in the dialog by gAssetID and puts its number in the asset box; the
    ''' grid is not re-queried until Search is pressed.
    ''' </summary>
    Private Sub PopulateAfterAssetSelect()

        Dim _AssetNo As String

        Try

            lblStatus.Visible = False
            dg.Visible = True

            Dim dataset1 As eaAssetDataSet = New eaAssetDataSet()
            Dim dataadapter1 As eaAssetDataAdapter = New eaAssetDataAdapter()

            _AssetNo = ""

            dataadapter1.Fill(dataset1, ApplicationVariables.gAssetID)

            ' Rows(0) assumes the dialog's ID exists; if it does not, the catch shows the error.
            _AssetNo = CStr(dataset1.Tables(0).Rows(0).Item("AssetNo"))

            txtAsset.Text = _AssetNo

        Catch exErr As Exception
            MessageBox.Show("Error btnAsset_Click " & exErr.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only the "Check In" item has an action, but every item click re-queries the grid and clears
    ''' the input boxes afterwards.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try


            Dim strText As String = e.Item.Text

            Select Case strText

                Case "Check In"

                    Dim intCurrentIDGrid As Long
                    Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow

                    intCurrentIDGrid = 0

                    For Each Row In dg.Rows
                        ' Only rows whose Selected cell was ticked, by hand or through Select, are
                        ' checked in; column 0 holds the AssetID.
                        If Row.Cells("Selected").Value = True Then
                            intCurrentIDGrid = CLng(Row.Cells(0).Value)

                            doCheckIn(intCurrentIDGrid)

                        End If

                    Next


            End Select

            ' The refresh runs before the boxes are cleared, so it still filters by the asset
            ' number in use; checked-in assets drop out because the query requires
            ' AssetIsCheckedOut = 1.
            PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)

            lblStatus.Visible = True

            txtNotes.Text = ""
            txtAsset.Text = ""
            txtGridLocation.Text = ""
            txtPurchaseOrder.Text = ""

        Catch exErr As Exception
            MessageBox.Show("Error Action Bar " & exErr.Message)
        End Try


    End Sub

    ''' <summary>
    ''' The button's text shows whether a read is running: "Read Tag" clears the asset box and
    ''' starts one, and any other text asks the worker to cancel.
    ''' </summary>
    Private Sub btnReadTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try


            'Read Tag
            If btnReadTag.Text = "Read Tag" Then
                txtAsset.Text = ""
                CallRFiDMonitor()
            Else
                'If Users Clicks on it and the text is Waiting..
                'Cancel the BackgroundWorker Thread
                BackgroundWorker1.CancelAsync()
            End If

        Catch exErr As Exception
            ' Errors from starting or cancelling the read are shown with the handler name.
            MessageBox.Show("btnReadTag_Click-" & exErr.Message)
        End Try
    End Sub
End Class
