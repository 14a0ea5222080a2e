' A form for choosing filter values for site, location, department code, asset type and category
' from data-bound dropdowns, and for synchronising asset data with a connected mobile device. On
' load it fills the dropdowns, checks the device connection and starts a 3-second timer that keeps
' the filter group enabled or disabled to match that connection. Choosing a site reloads the
' locations for that site. The pick buttons open modal dialogs whose choice comes back through
' ApplicationVariables. The Preview, Recalculate and Synch actions read the dropdowns' display
' text rather than their IDs, and Synch pushes filtered data to the device only after pulling the
' device's data has succeeded.
Imports System.Data.SqlClient

Public Class frmDataTransfer

    ''' <summary>
    ''' Fills the four lists that don't depend on another selection; locations are loaded per site
    ''' in cbSite_ValueChanged instead. Each called method catches and reports its own errors, so
    ''' one failing list does not stop the others from loading.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        Try
            PopulateSite()
            PopulateAssetType()
            PopulateCategory()
            PopulateDepartmentCode()
        Catch ex As Exception
            MessageBox.Show("Error PopulateComboBoxes " & ex.Message)
        Finally

        End Try
    End Sub

    Private Sub PopulateAssetType()
        Try
            Dim DataSet As DataSet = clsDatabaseFunctions.AssetTypeGetDataset("", "")
            ' ValueMember is the ID that code reads through cbType.Value, while DisplayMember is
            ' the text read through cbType.Text, which is what the preview, recount and synch
            ' calls pass on.
            Me.cbType.DataSource = DataSet
            Me.cbType.ValueMember = "AssetTypeID"
            Me.cbType.DisplayMember = "AssetTypeName" 'displays the ID even though youre setting ID
            Me.cbType.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssetType :" + ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Runs when the dropdown builds its grid layout after binding, and works by column position,
    ''' so it relies on the query returning its columns in this order. With fewer than twelve
    ''' columns, the Columns(11) lookup throws. Only columns 1 and 2 stay visible.
    ''' </summary>
    Private Sub cbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbType.InitializeLayout
        '     ID,AssetTypeName,AssetTypeDescription,
        'modifieddate,modifiedby,CreatedByUserID,			
        'modifiedtimestamp,ModifiedByUserID,StatusID,deleted
        Me.cbType.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(0).Hidden = True

        Me.cbType.DisplayLayout.Bands(0).Columns(1).Width = 100 'name
        Me.cbType.DisplayLayout.Bands(0).Columns(2).Width = 150

        Me.cbType.DisplayLayout.Bands(0).Columns(3).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(4).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(5).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(5).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(6).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(6).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(7).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(8).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(8).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(9).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(9).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(10).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(10).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(11).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(11).Hidden = True
    End Sub

    ''' <summary>
    ''' Loads only the locations belonging to intSiteID. cbSite_ValueChanged passes 0 when no site
    ''' value can be parsed.
    ''' </summary>
    Private Sub PopulateLocation(ByVal intSiteID As Long)
        Try
            Dim DataSet As DataSet = clsDatabaseFunctions.LocationGetDataset("", intSiteID)
            Me.cbLocation.DataSource = DataSet
            Me.cbLocation.ValueMember = "LocationID" ' f this is the same as the display member it shows the id instead
            Me.cbLocation.DisplayMember = "LocationName" 'displays the ID even though youre setting ID
            Me.cbLocation.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateLocation :" + ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Touches only columns 0 to 4, hiding 0, 1 and 4 and leaving 2 and 3 visible. Any further
    ''' columns the query returns keep their default layout.
    ''' </summary>
    Private Sub cbLocation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbLocation.InitializeLayout
        '     ID,LocationCode,LocationName,siteid,
        'createddate,createdby,CreatedByUserID,			
        'modifiedtimestamp,Deleted,ModifiedByUserID,StatusID,deleted


        Me.cbLocation.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbLocation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbLocation.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbLocation.DisplayLayout.Bands(0).Columns(1).Hidden = True
        'Name
        Me.cbLocation.DisplayLayout.Bands(0).Columns(2).Width = 100
        'Code
        Me.cbLocation.DisplayLayout.Bands(0).Columns(3).Width = 150
        'sitename
        Me.cbLocation.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.cbLocation.DisplayLayout.Bands(0).Columns(4).Hidden = True
    End Sub

    Private Sub PopulateDepartmentCode()
        Try
            Dim DataSet As DataSet = clsDatabaseFunctions.DepartmentGetDataset("")
            Me.cbDeptCode.DataSource = DataSet
            Me.cbDeptCode.ValueMember = "DepartmentID" 'if this is the same as the display member it shows the id instead
            Me.cbDeptCode.DisplayMember = "DepartmentCode" 'displays the ID even though youre setting ID
            Me.cbDeptCode.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateDepartmentCode :" + ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Hides the ID in column 0 and sizes the next two columns; later columns are left as bound.
    ''' </summary>
    Private Sub cbDeptCode_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDeptCode.InitializeLayout
        Me.cbDeptCode.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbDeptCode.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbDeptCode.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbDeptCode.DisplayLayout.Bands(0).Columns(2).Width = 150
    End Sub

    ''' <summary>
    ''' Same ID-as-value, name-as-text binding as the other lists, so cbSite.Value is the numeric
    ''' site ID used by the location lookup and the location button.
    ''' </summary>
    Private Sub PopulateSite()
        Try
            Dim DataSet As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)
            Me.cbSite.DataSource = DataSet
            Me.cbSite.ValueMember = "SiteID" 'if this is the same as the display member it shows the id instead
            Me.cbSite.DisplayMember = "SiteName" 'displays the ID even though youre setting ID
            Me.cbSite.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" + ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Hides column 0 and column 3, leaving columns 1 and 2 visible at 100 pixels each.
    ''' </summary>
    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        Me.cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbSite.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbSite.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0
        Me.cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True

    End Sub

    Private Sub cbSite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        Dim lngSiteID As Long
        ' TryParse leaves lngSiteID at 0 when the value is empty or not a number, for example
        ' after the list is cleared.
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation(lngSiteID)
        ' Clears the location after the list is reloaded, so a location belonging to the previous
        ' site is not kept against the new one.
        cbLocation.Value = ""
    End Sub

    ''' <summary>
    ''' Unlike the other lists, this binds the first table rather than the whole DataSet, and the
    ''' DataSet is disposed in Finally once binding has run.
    ''' </summary>
    Private Sub PopulateCategory()
        Dim DataSet As DataSet = Nothing
        Try
            DataSet = clsDatabaseFunctions.AssetCategoryGetDataset("", True)
            Me.cbCategory.DataSource = DataSet.Tables(0)
            'columns 
            'Id, Name, TypeID, Desc, ModifiedDate, ModifiedBy, 
            Me.cbCategory.ValueMember = "AssetCategoryID" 'if this is the same as the display member it shows the id instead
            Me.cbCategory.DisplayMember = "AssetCategoryDescription" 'displays the ID even though youre setting ID
            Me.cbCategory.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error PopulateCategory " & ex.Message)
        Finally
            If DataSet IsNot Nothing Then
                DataSet.Dispose()
            End If
        End Try
    End Sub

    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        'showsites
        'set gsiteid
        Dim deviceInformationForm As New frmSiteSelect()
        deviceInformationForm.ShowDialog()
        ' Whatever gSiteID holds when the dialog closes becomes the selected site; when the value
        ' changes, cbSite_ValueChanged reloads the locations.
        cbSite.Value = ApplicationVariables.gSiteID
    End Sub

    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        ' Stores the current site in gSiteID before the location dialog opens. A value of 0 means
        ' no site was chosen, so it stops here with a prompt.
        ApplicationVariables.gSiteID = CLng(cbSite.Value)
        If ApplicationVariables.gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Return
        End If
        Dim deviceInformationForm As New frmLocationSelect()
        deviceInformationForm.ShowDialog()
        ' The chosen location is read back from gLocationID after the modal dialog closes.
        cbLocation.Value = ApplicationVariables.gLocationID
    End Sub

    ''' <summary>
    ''' Adds up the rows in the first table of ten separate queries, giving one combined figure; for
    ''' example, 4 locations, 2 sites and 30 assets, with the other queries empty, shows "Record
    ''' Count:36". Only the asset query is filtered, and only by site, location, department and type
    ''' text, not by category. Any failure shows a generic message and leaves the label as it was.
    ''' </summary>
    Private Sub btnRecalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalculate.Click
        Dim intRecordCount As Long = 0
        Dim DataSet As New DataSet
        Try
            DataSet = clsDatabaseFunctions.CommunicationGetLocations()

            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetSites()

            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetAssetTypes()

            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            ' Passes display text, not IDs, so the filter depends on the names shown in the
            ' dropdowns.
            DataSet = clsDatabaseFunctions.CommunicationGetAsset(cbSite.Text, cbLocation.Text, cbDeptCode.Text, cbType.Text)
            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetContacts()

            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetDepartments()

            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetUsers()
            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetCategory()
            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetCondition()
            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            DataSet = clsDatabaseFunctions.CommunicationGetReason()
            intRecordCount = intRecordCount + DataSet.Tables(0).Rows.Count

            lblRecordCount.Text = "Record Count:" & intRecordCount
        Catch ex As Exception
            MessageBox.Show("Could not Recalculate")
        End Try
    End Sub

    ''' <summary>
    ''' Hands the current filter texts to the preview form through global variables and clears them
    ''' once the modal preview closes, so they hold values only while the preview is open.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ApplicationVariables.gLocationName = cbLocation.Text
            ApplicationVariables.gSiteName = cbSite.Text
            ApplicationVariables.gDeptCode = cbDeptCode.Text
            ApplicationVariables.gCategoryCode = cbCategory.Text
            ApplicationVariables.gAssetTypeCode = cbType.Text

            Dim previewTransferForm As New frmPreviewTransfer()
            previewTransferForm.ShowDialog()

            ApplicationVariables.gLocationName = ""
            ApplicationVariables.gSiteName = ""
            ApplicationVariables.gDeptCode = ""
            ApplicationVariables.gCategoryCode = ""
            ApplicationVariables.gAssetTypeCode = ""
        Catch ex As Exception
            MessageBox.Show("btnPreview_Click " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Refreshes x_Activesync and enables the filter controls when connected; unlike
    ''' CheckConnection, it never disables them.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        x_Activesync = x_rapi.ActiveSync

        If x_rapi.Connected Then
            gbFilters.Enabled = True
            lblDeviceConnected.Enabled = True
            lblFilters.Enabled = True
        End If
    End Sub

    Private Sub frmDataTransfer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disconnect from the mobile device
        x_rapi.Disconnect()
    End Sub

    ''' <summary>
    ''' Dropdowns are filled before the connection check, and the timer starts last with a 3000 ms
    ''' interval, so the controls reflect the device state from the first paint.
    ''' </summary>
    Private Sub frmDataTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        x_Activesync = x_rapi.ActiveSync

        PopulateComboBoxes()
        lblWait.Visible = False
        CheckConnection()
        checkSyncTimer.Interval = 3000
        checkSyncTimer.Start()


    End Sub

    ''' <summary>
    ''' Enables or disables the filter group and its two labels together, so they always show the
    ''' same state as x_rapi.Connected.
    ''' </summary>
    Private Sub CheckConnection()
        Try
            If x_rapi.Connected Then
                gbFilters.Enabled = True
                lblDeviceConnected.Enabled = True
                lblFilters.Enabled = True
            Else
                lblDeviceConnected.Enabled = False
                lblFilters.Enabled = False
                gbFilters.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error: CheckConnection " & ex.Message)
        End Try
    End Sub

    Private Sub checkSyncTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkSyncTimer.Tick
        Try

            ' The timer is stopped while a tick runs so that a slow check or an error box cannot
            ' stack up further ticks; it is restarted at the end.
            checkSyncTimer.Enabled = False

            ' Each of the three listed states runs the same check; any other value of synchronised
            ' leaves the controls unchanged until a later tick.
            If synchronised = connStatus.Connected Then 'Connected
                CheckConnection()

            ElseIf synchronised = connStatus.NewConnection Then 'New Connection
                CheckConnection()

            ElseIf synchronised = connStatus.JustDisconnected Then
                CheckConnection()

            End If

            checkSyncTimer.Enabled = True

        Catch a As Exception
            MsgBox(a.ToString)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strPath As String = ""
        Dim strFile As String = ""
        Dim boolresult As Boolean = True
        Try
            ' Re-read on every click. A missing setting converts to 0, while a non-numeric one
            ' throws and is reported by the Catch below.
            gintLoop = CInt(System.Configuration.ConfigurationManager.AppSettings("DownloadLoop"))
            gintDelay = CInt(System.Configuration.ConfigurationManager.AppSettings("Delay"))

            ' Only the item whose text is exactly "Synch" does anything; other items fall through
            ' with no effect apart from the settings read above.
            Select Case e.Item.Text

                Case "Synch"

                    ' Polling is paused so the timer cannot toggle the filter controls
                    ' mid-transfer. DoEvents lets the wait label and cursor repaint before the
                    ' long blocking calls.
                    checkSyncTimer.Enabled = False
                    lblWait.Visible = True
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()

                    If x_rapi.Connected Then

                        'Synch From
                        Me.ProgressBar1.Value = 10

                        ' Data is pulled from the device first; the push and
                        ' RunAllFromMobileSynchs run only when this returns True. On failure the
                        ' progress bar stays at 50.
                        boolresult = clsGeneralMethods.SynchFromMobileDeviceData()

                        Me.ProgressBar1.Value = 50
                        Application.DoEvents()

                        If boolresult Then
                            'Synch To
                            clsGeneralMethods.SynchToMobileDeviceData(cbSite.Text, cbLocation.Text, cbDeptCode.Text, cbType.Text)

                            clsGeneralMethods.RunAllFromMobileSynchs()

                            Me.ProgressBar1.Value = 100
                            Application.DoEvents()

                        Else
                            MessageBox.Show("Error transferring data")
                        End If
                    Else
                        'if not connected
                        MessageBox.Show("You Have no device Connected")
                    End If

            End Select

        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        Finally
            ' Runs on every path, including the not-connected and error cases, so the cursor, wait
            ' label and connection timer are always restored.
            Cursor.Current = Cursors.Default
            lblWait.Visible = False
            checkSyncTimer.Enabled = True
        End Try
    End Sub


End Class
