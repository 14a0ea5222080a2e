' Lets a user find checked-out assets and check them back in. The site, location, department and
' type combos and the asset box are passed as filters to PopulateDG, which binds the query result
' to the grid with an added Boolean "Selected" column. The action bar's "Check In" item walks the
' grid and calls doCheckIn for each ticked row, then reloads the grid. An optional tag read runs
' on a BackgroundWorker started by CallRFiDMonitor, and its text is copied into the asset box when
' it completes. Picker dialogs pass their choice back through shared globals such as gAssetID and
' gSiteID, where 0 means nothing was picked.
Imports System.ComponentModel

Public Class frmCheckIn

    ''' <summary>
    ''' Every asset text searched since the form loaded is kept here, joined with "::". Searching
    ''' "A1" and then "B2" leaves "A1::B2". Load resets it to "".
    ''' </summary>
    Dim strData As String = ""

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach DoWork and RunWorkerCompleted to this
    ''' instance, which is created with the form.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' The caption is set to "Waiting..." before the worker starts, and btnReadTag_Click reads that
    ''' caption to choose between starting and cancelling. DoEvents repaints the button first. If
    ''' the worker is already busy, RunWorkerAsync throws and the empty Catch discards it, so the
    ''' button stays disabled until the running job completes.
    ''' </summary>
    Private Sub CallRFiDMonitor()
        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            System.Windows.Forms.Application.DoEvents()
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Called from FormClosing. RunWorkerCompleted checks IsDisposed and Disposing, so a read that
    ''' finishes after the form is gone does not touch its controls.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread. Whatever WaitForRFiDData returns becomes e.Result for
    ''' RunWorkerCompleted. No argument is passed to RunWorkerAsync, so e.Argument is Nothing here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = WaitForRFiDData(e.Argument, worker, e)
    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so it may update controls. e.Error is tested before e.Result is read,
    ''' because reading Result after a failure throws. The button is re-enabled and its caption
    ''' restored in every branch.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub
        If Not e.Error Is Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
        Else
            ' Trim removes surrounding spaces and Mid keeps at most intRFiDCodeLength characters
            ' from the start. With a length of 10, " 0123456789AB " gives "0123456789", and a
            ' shorter string is kept whole.
            txtAsset.Text = Mid(Trim(e.Result), 1, intRFiDCodeLength)
        End If
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"
    End Sub

    ''' <summary>
    ''' Creates a new reader for each read and returns its MonitorSerialPort string as the worker's
    ''' result. It runs on the worker thread, so it touches no controls.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String
        Dim Rfid As New clsReadRFiD
        Dim strTagData As String = ""
        strTagData = Rfid.MonitorSerialPort
        Return strTagData
    End Function
    ''' <summary>
    ''' The last parameter sets the initial tick of every row. btnSelect passes True to pre-select
    ''' all rows for a bulk check-in, and the other callers pass False. The position box ends at the
    ''' last row, for example "5 of 5", or shows "0 of 0" when nothing matches. Errors are shown
    ''' prefixed with "PopulateDG:".
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, ByVal strSiteName As String, ByVal strSerialNo As String, ByVal strDepartmentName As String, ByVal strCategoryDescription As String, ByVal strAssetNo As String, ByVal strAssetTypeDescription As String, ByVal boolIsChecked As Boolean, ByVal boolSelected As Boolean)
        dg.Visible = True
        Dim sCheckedOutDataSet As New ValtatiaAsset.sCheckedOutDataSet
        Dim sCheckedOutDataAdapter As New ValtatiaAsset.sCheckedOutDataAdapter
        Dim Selected As Boolean = boolSelected
        Try
            ' The arguments are passed in this order: location, site, serial no, department,
            ' category, asset no, type, the checked-out flag and a fixed False.
            sCheckedOutDataAdapter.Fill(sCheckedOutDataSet, strLocationName, strSiteName, strSerialNo, strDepartmentName, strCategoryDescription, strAssetNo, strAssetTypeDescription, boolIsChecked, False)
            ' The column is added to the filled table before the grid is bound, so the grid
            ' receives the checkbox column together with the query columns. Selected.GetType
            ' yields System.Boolean.
            sCheckedOutDataSet.Tables(0).Columns.Add("Selected", Selected.GetType)

            Dim Row As DataRow

            For Each Row In sCheckedOutDataSet.Tables(0).Rows
                Row("Selected") = Selected
            Next
            dg.DataSource = sCheckedOutDataSet.Tables(0)
            ' On an empty result the grid is still bound, and the position text shows "0 of 0".
            If sCheckedOutDataSet.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If
            ' Activating the last row gives ActiveRow a value before its index is read. DoEvents
            ' lets the grid finish the move first.
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            System.Windows.Forms.Application.DoEvents()
            txtGridLocation.Text = CStr(Me.dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Column positions follow the query's column order, and column 0 is hidden because "Check In"
    ''' reads the asset ID from cell 0. Columns 1 to 7 are disabled, so the band-level AllowUpdate
    ''' leaves the remaining columns, such as Selected, as the ones the user can edit.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2
        Me.dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True

        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(1).Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset No"
        Me.dg.DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"
        Me.dg.DisplayLayout.Bands(0).Columns(2).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Site"
        Me.dg.DisplayLayout.Bands(0).Columns(3).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dg.DisplayLayout.Bands(0).Columns(4).Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Location"
        Me.dg.DisplayLayout.Bands(0).Columns(4).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dg.DisplayLayout.Bands(0).Columns(5).Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Condition"
        Me.dg.DisplayLayout.Bands(0).Columns(5).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dg.DisplayLayout.Bands(0).Columns(6).Width = 80
        Me.dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Department"
        Me.dg.DisplayLayout.Bands(0).Columns(6).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dg.DisplayLayout.Bands(0).Columns(7).Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Category"
        Me.dg.DisplayLayout.Bands(0).Columns(7).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

        ' When gCheckedOutWarning is set, columns 8 and 9 show "Checked Out" and "DueDate" and
        ' column 10 is hidden. Otherwise column 8 is hidden and column 9 shows "Checked Out". The
        ' flag is cleared after use, so the next layout takes the Else branch unless something
        ' sets it again.
        If gCheckedOutWarning Then
            Me.dg.DisplayLayout.Bands(0).Columns(8).Width = 50
            Me.dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Checked Out"
            Me.dg.DisplayLayout.Bands(0).Columns(8).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            Me.dg.DisplayLayout.Bands(0).Columns(9).Width = 70

            Me.dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "DueDate"
            Me.dg.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Me.dg.DisplayLayout.Bands(0).Columns(11).Width = 70
            gCheckedOutWarning = False
        Else
            Me.dg.DisplayLayout.Bands(0).Columns(8).Hidden = True

            Me.dg.DisplayLayout.Bands(0).Columns(9).Width = 50
            Me.dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Checked Out"
            Me.dg.DisplayLayout.Bands(0).Columns(9).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            Me.dg.DisplayLayout.Bands(0).Columns(10).Width = 50

        End If
    End Sub

    ''' <summary>
    ''' Returns keyboard focus to the asset box once the pointer leaves the grid.
    ''' </summary>
    Private Sub dg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.MouseLeave
        txtAsset.Focus()
    End Sub

    ''' <summary>
    ''' DisableLocation comes after the lists are filled, so location input stays off until a site
    ''' is chosen, either through cbSite_ValueChanged or btnSite.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        PopulateDepartmentCode()

        PopulateAssetType()
        PopulateSite()
        DisableLocation()

    End Sub
    Private Sub PopulateSite()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = ds.Tables(0)
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Shows only columns 1 and 2 of the site list. Columns 0 and 3 are given zero width and are
    ''' hidden.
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
    ''' TryParse leaves 0 when the value is Nothing or not numeric, because
    ''' Convert.ToString(Nothing) gives "", so PopulateLocation then gets site 0. The location text
    ''' is cleared so a location from the previous site does not carry into the filters.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        EnableLocation()
        Dim lngSiteID As Long
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)
        Me.cbLocation.Text = ""
    End Sub
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)
        Try

            Dim ds As DataSet = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)
            cbLocation.DataSource = ds.Tables(0)
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"
            cbLocation.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows location columns 2 and 3 and hides columns 0, 1 and 4.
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
    ''' Binds the DataSet itself, while the other combos bind Tables(0).
    ''' </summary>
    Private Sub PopulateDepartmentCode()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.DepartmentGetDataset("")
            cbDepartment.DataSource = ds
            cbDepartment.ValueMember = "DepartmentID"
            cbDepartment.DisplayMember = "DepartmentName"
            cbDepartment.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateDepartmentCode :" & ex.Message)
        End Try
    End Sub
    Private Sub cbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDepartment.InitializeLayout
        cbDepartment.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 100
    End Sub

    ''' <summary>
    ''' Both filters are passed as empty strings.
    ''' </summary>
    Private Sub PopulateAssetType()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.AssetTypeGetDataset("", "")
            cbType.DataSource = ds.Tables(0)
            cbType.ValueMember = "AssetTypeID"
            cbType.DisplayMember = "AssetTypeName"
            cbType.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssetType :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only columns 1 and 2 of the asset type list stay visible. Columns 0 and 3 to 11 are set to
    ''' zero width and hidden.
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


    ''' <summary>
    ''' Together with EnableLocation, this keeps the location combo and its picker button in step.
    ''' </summary>
    Private Sub DisableLocation()
        cbLocation.Enabled = False
        btnLocation.Enabled = False
    End Sub


    Private Sub EnableLocation()
        cbLocation.Enabled = True
        btnLocation.Enabled = True
    End Sub


    ''' <summary>
    ''' The four navigation buttons act only when the grid has more than one row, and each refreshes
    ''' the position text. Moving Next from row 3 of 7 shows "4 of 7". Any error, such as a missing
    ''' active row, is discarded by the empty Catch.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = CStr(Me.dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = CStr(Me.dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                txtGridLocation.Text = CStr(Me.dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = CStr(Me.dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Records the asset text in strData and then reloads the grid with the current filters, with
    ''' serial and category left empty and no rows ticked.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If String.IsNullOrEmpty(strData) Then
                strData = txtAsset.Text
            Else
                strData = strData & "::" & txtAsset.Text
            End If
            PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
            lblStatus.Visible = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' gAssetID is read after the dialog closes, and 0 ends the handler without loading anything.
    ''' Load resets it to 0.
    ''' </summary>
    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsset.Click
        Try
            lblStatus.Visible = False
            Dim frm As New frmAssetSelect
            frm.ShowDialog()

            If gAssetID = 0 Then Exit Sub

            PopulateAfterAssetSelect()
        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The asset type, site, location and department pickers follow the same pattern: open the
    ''' dialog, stop if the matching global is 0, otherwise set the combo's Value.
    ''' </summary>
    Private Sub btnAssetType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetType.Click
        Dim frm As New frmAssetTypeSelect
        frm.ShowDialog()
        If gAssetTypeID = 0 Then Exit Sub
        Me.cbType.Value = gAssetTypeID
    End Sub
    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim frm As New frmSiteSelect
        frm.ShowDialog()
        If gSiteID = 0 Then Exit Sub
        ' Assigning a different Value raises cbSite_ValueChanged, which reloads the locations for
        ' that site.
        Me.cbSite.Value = gSiteID
        EnableLocation()
    End Sub
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        ' The current site is copied into gSiteID before the location picker opens. A site of 0
        ' stops with a prompt instead.
        gSiteID = Me.cbSite.Value
        If gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        End If

        Dim frm As New frmLocationSelect
        frm.ShowDialog()
        If gLocationID = 0 Then Exit Sub
        Me.cbLocation.Value = gLocationID
    End Sub
    Private Sub btnDeptCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeptCode.Click
        Dim frm As New frmDepartmentSelect
        frm.ShowDialog()
        If gDepartmentID = 0 Then Exit Sub
        Me.cbDepartment.Value = gDepartmentID
    End Sub
    ''' <summary>
    ''' Runs the same query as btnSearch with no rows ticked, but leaves strData and the filter
    ''' controls unchanged.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
        lblStatus.Visible = False
    End Sub
    ''' <summary>
    ''' Passing True ticks every returned row, so the next "Check In" processes all of them.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, True)
        lblStatus.Visible = False
    End Sub
    ''' <summary>
    ''' Loads the asset row by ID and takes its LocationID. It then saves AssetIsCheckedOut as False
    ''' through the adapter and only after that inserts the transaction, so if the insert throws,
    ''' the flag remains cleared and the error is shown. An ID with no row makes eaAsset(0) throw,
    ''' and that is caught and shown too. The dataset is disposed in Finally whatever the outcome.
    ''' </summary>
    Private Sub doCheckIn(ByVal intCurrentAssetID As Long)
        Dim eaAssetDataSet As New ValtatiaAsset.eaAssetDataSet
        Dim eaAssetDataAdapter As New ValtatiaAsset.eaAssetDataAdapter

        Try
            Dim lngAssetID As Long = intCurrentAssetID
            Dim lngContactID As Long = gUserID
            Dim lngTransactionTypeID As Long = 1
            Dim strTransactionNotes As String = txtNotes.Text
            Dim lngSiteID As Long = 0, lngLocationID As Long = 0, lngDepartmentID As Long = 0, lngDefaultContactID As Long = 0

            eaAssetDataAdapter.Fill(eaAssetDataSet, lngAssetID)
            lngLocationID = eaAssetDataSet.eaAsset(0).LocationID
            ' Replaces the plain notes with "Item was Checked In at <now> -" followed by the notes
            ' passed through CleanInput.
            strTransactionNotes = "Item was Checked In at " & Date.Now & " -" & clsGeneralMethods.CleanInput(txtNotes.Text)

            eaAssetDataSet.eaAsset(0).AssetIsCheckedOut = False
            eaAssetDataAdapter.Update(eaAssetDataSet)
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(4), Date.Now, lngLocationID, 0, lngAssetID, lngContactID, lngTransactionTypeID, strTransactionNotes, 0, 0, "", "", "", gDefaultContactID)
        Catch ex As Exception
            MessageBox.Show("Error doCheckIn " & ex.Message)
        Finally
            eaAssetDataSet.Dispose()
        End Try
    End Sub

    Private Sub frmCheckIn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub

    ''' <summary>
    ''' Loading order: reset shared state, tick the checked-out filter, fill the combos, then run
    ''' the first grid load with the literal location "Show Nothing". The tag reader starts only
    ''' when blnRFiDIsEnable is set; otherwise its button is hidden.
    ''' </summary>
    Private Sub frmCheckIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gAssetID = 0
        strData = ""
        Me.chkIsCheckedOut.Checked = True
        PopulateComboBoxes()
        PopulateDG("Show Nothing", cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
        txtAsset.Focus()
        lblStatus.Visible = False
        If blnRFiDIsEnable Then
            CallRFiDMonitor()
        Else
            btnReadTag.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Looks up the picked asset by gAssetID and copies its AssetNo into the asset box. It then
    ''' reloads the grid filtered only by that number and the checked-out flag. If the asset is
    ''' missing, Rows(0) throws and the error is shown.
    ''' </summary>
    Private Sub PopulateAfterAssetSelect()
        Try
            lblStatus.Visible = False
            dg.Visible = True
            Dim strAssetNo As String = ""
            Dim eaAssetDataSet As New ValtatiaAsset.eaAssetDataSet
            Dim eaAssetDataAdapter As New ValtatiaAsset.eaAssetDataAdapter
            eaAssetDataAdapter.Fill(eaAssetDataSet, gAssetID)
            strAssetNo = eaAssetDataSet.Tables(0).Rows(0).Item("AssetNo")
            txtAsset.Text = strAssetNo
            PopulateDG("", "", "", "", "", txtAsset.Text, "", chkIsCheckedOut.Checked, False)
        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a maintenance-overdue query to the same grid with every row unticked. Errors are
    ''' discarded.
    ''' </summary>
    Private Sub PopulateWarning()
        Try
            Dim vwMaintenanceOverdueDataSet As New ValtatiaAsset.vwMaintenanceOverdueDataSet
            Dim vwMaintenanceOverdueDataAdapter As New ValtatiaAsset.vwMaintenanceOverdueDataAdapter
            Dim Selected As Boolean = False

            vwMaintenanceOverdueDataAdapter.Fill(vwMaintenanceOverdueDataSet)

            dg.Visible = True
            vwMaintenanceOverdueDataSet.Tables(0).Columns.Add("Selected", Selected.GetType)

            Dim Row As DataRow

            For Each Row In vwMaintenanceOverdueDataSet.Tables(0).Rows
                Row("Selected") = Selected
            Next

            dg.DataSource = vwMaintenanceOverdueDataSet.Tables(0)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the item captioned "Check In" triggers check-ins, but after any item the grid is
    ''' reloaded, the status label is shown and the notes are cleared. doCheckIn catches its own
    ''' errors, so a failing row shows a message and the loop moves on to the next ticked row.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim strKey As String
            strKey = e.Item.Text


            Select Case strKey
                Case "Check In"


                    Dim intAssetID As Long = 0
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In dg.Rows
                        If row.Cells.Item("Selected").Value = True Then
                            ' Cell 0 is the hidden first column, read here as the asset ID.
                            intAssetID = row.Cells.Item(0).Value
                            doCheckIn(intAssetID)
                        End If
                    Next
            End Select
            PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False)
            lblStatus.Visible = True
            txtNotes.Text = ""
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The caption acts as the state. "Read Tag" clears the asset box and starts a read; any other
    ''' caption calls CancelAsync on the running worker.
    ''' </summary>
    Private Sub btnReadTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try
            If btnReadTag.Text = "Read Tag" Then
                txtAsset.Text = ""
                CallRFiDMonitor()
            Else
                BackgroundWorker1.CancelAsync()
            End If
        Catch ex As Exception
            MessageBox.Show("btnReadTag_Click-" & ex.Message)
        End Try
    End Sub
End Class
