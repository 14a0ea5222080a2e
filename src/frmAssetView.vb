Imports ValtatiaAsset

Partial Public Class frmAssetView

    'Flag used to reset the combo from a few different events
    Public boolResetLocationFlag As Boolean

#Region "Background Worker code"

    ''' <summary>
    ''' DoWork runs on a thread-pool thread. RunWorkerCompleted comes back on the UI thread because
    ''' the worker is started from the UI thread.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Starts one tag read. If the worker is still busy, RunWorkerAsync throws. That error is
    ''' logged here and the button stays disabled until the running read completes.
    ''' </summary>
    Private Sub CallRFiDMonitor()

        Try

            'Disable button
            btnReadTag.Enabled = False

            ' btnReadTag_Click compares the button text with "Read Tag", so this caption is how
            ' the form knows a read is in progress.
            btnReadTag.Text = "Waiting..."

            ' Lets the disabled button repaint with its new caption before the worker starts.
            Application.DoEvents()

            'Call Worker
            BackgroundWorker1.RunWorkerAsync()

        Catch ex As Exception

            LogError("frmAssetView - CallRFiDMonitor:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Called from FormClosing to release the worker along with the form.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it must not touch controls. The string goes back only through
    ''' e.Result. RunWorkerAsync is called with no argument, so e.Argument is Nothing here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim MyWorker As System.ComponentModel.BackgroundWorker
        MyWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        e.Result = WaitForRFiDData(CType(e.Argument, String), MyWorker, e)

    End Sub

    ''' <summary>
    ''' Every branch ends by restoring the button, so the caption is "Read Tag" again after an
    ''' error, a cancel or a result.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub

        If Not e.Error Is Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then

        Else
            ' Keeps the first intRFiDCodeLength characters of the trimmed response. With a length
            ' of 10, " 1234567890AB " becomes "1234567890"; a shorter response is kept whole, and
            ' Nothing becomes "".
            txtAsset.Text = Mid(Trim(CType(e.Result, String)), 1, intRFiDCodeLength)
        End If

        'Enable button
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"

    End Sub

    ''' <summary>
    ''' WaitForRFiDData - Call our RFiD reader module
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        Dim objReadRFiD As New clsReadRFiD
        Dim strRFiDResponse As String

        strRFiDResponse = objReadRFiD.MonitorSerialPort()

        Return strRFiDResponse

    End Function

#End Region

#Region "Populating the datagrid"

    ''' <summary>
    ''' Filters are passed as display text, not ids. On any error the grid keeps its previous data
    ''' source. When zero rows come back the grid is rebound but the position text is left as it
    ''' was.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, ByVal strSiteName As String, ByVal strConditionDescription As String, ByVal strSerialNo As String, ByVal strDepartmentName As String, ByVal strCategoryDescription As String, ByVal strAssetNo As String)

        Dim objdsAssetView As New sAssetViewDataSet
        Dim objtaAssetView As New sAssetViewDataAdapter

        Try

            objtaAssetView.Fill(objdsAssetView, strLocationName, strSiteName, strConditionDescription, strSerialNo, strDepartmentName, strCategoryDescription, strAssetNo, False)

            If Not objdsAssetView Is Nothing Then

                'Bind data to Grid
                dg.DataSource = objdsAssetView

                'Check if datatable contains data
                If (objdsAssetView.Tables(0).Rows.Count <> 0) Then

                    'Set grid as active control
                    dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)

                    ' Lets the grid finish activating the first row before the row count is read.
                    Application.DoEvents()

                    ' After every refill the position text restarts at "1 of N", e.g. "1 of 37".
                    txtGridLocation.Text = 1 & " of " & dg.Rows.Count

                End If

            End If

        Catch ex As Exception

            LogError("frmAssetView - PopulateDG:" & ex.Message)

        End Try

    End Sub

    'Adjust the datagrid display settings
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        'Set selection style
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        'Set to avoid binding error
        dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True

        'Hide asset id
        dg.DisplayLayout.Bands(0).Columns.Item("AssetID").Hidden = True

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("AssetNo").Width = 50
        dg.DisplayLayout.Bands(0).Columns.Item("AssetNo").Header.Caption = "Asset No"
        ' ActivateOnly lets a cell be selected and copied but not edited, even though the band
        ' allows updates. Each visible column repeats this setting.
        dg.DisplayLayout.Bands(0).Columns.Item("AssetNo").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("AssetSerialNo").Width = 50
        dg.DisplayLayout.Bands(0).Columns.Item("AssetSerialNo").Header.Caption = "Serial No"
        dg.DisplayLayout.Bands(0).Columns.Item("AssetSerialNo").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("AssetTypeDescription").Width = 100
        dg.DisplayLayout.Bands(0).Columns.Item("AssetTypeDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns.Item("AssetTypeDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("SiteDescription").Width = 100
        dg.DisplayLayout.Bands(0).Columns.Item("SiteDescription").Header.Caption = "Site"
        dg.DisplayLayout.Bands(0).Columns.Item("SiteDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("LocationDescription").Width = 50
        dg.DisplayLayout.Bands(0).Columns.Item("LocationDescription").Header.Caption = "Location"
        dg.DisplayLayout.Bands(0).Columns.Item("LocationDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("ConditionDescription").Width = 50
        dg.DisplayLayout.Bands(0).Columns.Item("ConditionDescription").Header.Caption = "Condition"
        dg.DisplayLayout.Bands(0).Columns.Item("ConditionDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("DepartmentName").Width = 80
        dg.DisplayLayout.Bands(0).Columns.Item("DepartmentName").Header.Caption = "Department"
        dg.DisplayLayout.Bands(0).Columns.Item("DepartmentName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("AssetCategoryDescription").Width = 50
        dg.DisplayLayout.Bands(0).Columns.Item("AssetCategoryDescription").Header.Caption = "Category"
        dg.DisplayLayout.Bands(0).Columns.Item("AssetCategoryDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        'Hide - Asset Disposed
        dg.DisplayLayout.Bands(0).Columns.Item("AssetIsDisposed").Hidden = True

        'Resize columns
        dg.DisplayLayout.Bands(0).Columns.Item("AssetIsCheckedOut").Width = 70
        dg.DisplayLayout.Bands(0).Columns.Item("AssetIsCheckedOut").Header.Caption = "Checked Out"
        dg.DisplayLayout.Bands(0).Columns.Item("AssetIsCheckedOut").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

    End Sub

    ''' <summary>
    ''' Shows the edit form with selected row
    ''' </summary>
    Private Sub dg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick

        ' Cells(0) is read as the asset id, so AssetID must stay the first column of the result
        ' set even while hidden.
        Dim frmAssetEdit As frmAssetEdit
        Dim objvalue As Object

        'Check if row is selected
        If dg.ActiveRow IsNot Nothing AndAlso dg.ActiveRow.Cells(0).Value IsNot Nothing Then

            'Get database record id
            objvalue = dg.ActiveRow.Cells(0).Value

            'Set edit application variable
            Try
                ' A value that cannot convert, such as DBNull, falls back to 0, the same id the
                ' Add item uses.
                ApplicationVariables.gAssetID = objvalue
            Catch ex As Exception
                ApplicationVariables.gAssetID = 0
            End Try

            ' ShowDialog blocks until the dialog closes; the grid is then refilled with the
            ' current filter values.
            frmAssetEdit = New frmAssetEdit
            frmAssetEdit.ShowDialog()
            frmAssetEdit.Dispose()

            'Populate grid
            PopulateDG(cbLocation.Text, cbSite.Text, cbCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text)

            ' Set focus - In Edit window, i am displayng messagebox while clicking the save button.
            'So, when it closes, it is tryin to set the focus in the Grid. Which is throwing an error.
            'That is why i have moved the focus to Asset no Text box
            txtAsset.Focus()

            Application.DoEvents()

        Else

            ' Either button only dismisses the message.
            MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")

        End If

    End Sub

#End Region

#Region "Populating the filter ultra combo boxes"

#Region "Condition"

    ''' <summary>
    ''' ValueMember and DisplayMember are set before DataBind so the combo binds with them in place.
    ''' </summary>
    Private Sub PopulateCondition()

        Dim objConditionDS As DataSet

        Try

            objConditionDS = clsDatabaseFunctions.ConditionGetDataset("", True)

            'Set data source for combo
            cbCondition.DataSource = objConditionDS.Tables(0)

            'Set caption for combo columns
            cbCondition.ValueMember = "ConditionID"
            cbCondition.DisplayMember = "ConditionDescription"

            'Load combo
            cbCondition.DataBind()

        Catch ex As Exception

            LogError("frmAssetView - PopulateCondition:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this layout depends on the column order returned for
    ''' conditions.
    ''' </summary>
    Private Sub cbCondition_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbCondition.InitializeLayout

        'Set location combo properties
        cbCondition.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbCondition.DisplayLayout.Bands(0).Columns(1).Width = 200
        cbCondition.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Condition"
        cbCondition.DisplayLayout.Bands(0).Columns(2).Hidden = True

    End Sub

    Private Sub cbCondition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCondition.ValueChanged

        'Set focus to Asset - so we can use buttons when we press read tag - but button does not activate!!!!
        txtAsset.Focus()
        ' Lets the focus change be processed before further input.
        Application.DoEvents()

    End Sub

#End Region

    ''' <summary>
    ''' Site comes first. Location stays disabled until a site value change enables and reloads it.
    ''' </summary>
    Private Sub PopulateComboBoxes()

        PopulateSite()
        DisableLocation()
        PopulateCondition()

    End Sub

#Region "Site"

    Private Sub PopulateSite()

        Dim objSiteDS As DataSet

        Try

            objSiteDS = clsDatabaseFunctions.SiteGetDataset("", True)

            'Set data source for combo
            cbSite.DataSource = objSiteDS.Tables(0)

            'Set caption for combo columns
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"

            'Load combo
            cbSite.DataBind()

        Catch ex As Exception

            LogError("frmAssetView - PopulateSite:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Width 0 as well as Hidden keeps the id columns from taking space in the dropdown.
    ''' </summary>
    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout

        'Set location combo properties
        cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbSite.DisplayLayout.Bands(0).Columns(1).Width = 200
        cbSite.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Name"
        cbSite.DisplayLayout.Bands(0).Columns(2).Width = 300
        cbSite.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"
        cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0
        cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True

    End Sub

    ''' <summary>
    ''' Fired when site value is changed - clears and reloads location combo
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged

        ' A cleared site, or typed text that is no site, gives 0.
        EnableLocation()
        Dim lngSiteID As Long
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)

        'Clear location combo
        cbLocation.Text = ""

        'Update location combo flag
        boolResetLocationFlag = True

        'Set focus to Asset - so we can use buttons when we press read tag - but button does not activate!!!!
        txtAsset.Focus()

    End Sub

#End Region

#Region "Location"

    ''' <summary>
    ''' Resets boolResetLocationFlag first. When called from cbSite_ValueChanged, the flag ends True
    ''' only after the list is reloaded and the text cleared.
    ''' </summary>
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)

        Dim objLocationDS As DataSet

        Try

            'Set flag
            boolResetLocationFlag = False

            ' The result is narrowed by strLocationName and intSiteID.
            objLocationDS = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)

            'Set data source for combo
            cbLocation.DataSource = objLocationDS.Tables(0)

            'Set caption for combo columns
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"

            'Load combo
            cbLocation.DataBind()

        Catch ex As Exception

            LogError("frmAssetView - PopulateLocation:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Of five columns only positions 2 and 3 are shown. A change in the returned column order
    ''' moves the visible captions.
    ''' </summary>
    Private Sub cbLocation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbLocation.InitializeLayout

        'Set location combo properties
        cbLocation.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbLocation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbLocation.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbLocation.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cbLocation.DisplayLayout.Bands(0).Columns(2).Width = 100
        cbLocation.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        cbLocation.DisplayLayout.Bands(0).Columns(3).Width = 150
        cbLocation.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Description"
        cbLocation.DisplayLayout.Bands(0).Columns(4).Width = 100
        cbLocation.DisplayLayout.Bands(0).Columns(4).Hidden = True

    End Sub

    Private Sub cbLocation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLocation.ValueChanged

        'Set focus to Asset - so we can use buttons when we press read tag - but button does not activate!!!!
        txtAsset.Focus()

        'pseudo delay
        Threading.Thread.Sleep(100)
        ' The 100 ms sleep blocks the UI thread on every location change.
        Application.DoEvents()

    End Sub

#Region "Visibility"

    Private Sub DisableLocation()

        cbLocation.Enabled = False

    End Sub

    Private Sub EnableLocation()

        cbLocation.Enabled = True

    End Sub

#End Region

#End Region

#End Region

#Region "Form Methods"

    ''' <summary>
    ''' Runs on every close path, including when a read is still waiting.
    ''' </summary>
    Private Sub frmAssetView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Close Background Worker
        StopThread()

    End Sub

    ''' <summary>
    ''' Combos are filled before the first grid load, which uses empty strings for every filter.
    ''' </summary>
    Private Sub frmAssetView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'Populate combo boxes
        PopulateComboBoxes()

        'Populate Data Grid
        PopulateDG("", "", "", "", "", "", "")

        'check RFiD Enable status
        If blnRFiDIsEnable Then

            'Call the background worker thread to monitor the serial port to see if
            'the RFiD emulated keyboard is typing any data
            CallRFiDMonitor()

        Else

            ' With RFiD off the button is hidden, so no read can start from this screen.
            btnReadTag.Visible = False

        End If

        'Set focus to Asset - so we can use buttons when we press read tag - but button does not activate!!!!
        txtAsset.Focus()

    End Sub

#End Region

#Region "Filter"

    ''' <summary>
    ''' btnSearch is the form's AcceptButton, so Enter runs this too. Department and category are
    ''' always passed empty.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        'Populate grid
        PopulateDG(cbLocation.Text, cbSite.Text, cbCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text)
        txtAsset.Focus()

    End Sub

#End Region

#Region "Explorer Bar Buttons"

    ''' <summary>
    ''' Items are matched on their Text, not their Key, so renaming an item caption in the designer
    ''' stops its branch from running. The grid is refilled after every item, including a declined
    ''' depreciation prompt.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim lngAssetID As Long
        Dim objvalue As Object
        Dim frmAssetEdit As frmAssetEdit, frmAssetEdit2 As frmAssetEdit

        Try

            'Set field name
            Select Case e.Item.Text

                Case "Add"

                    'Set edit application variable
                    ApplicationVariables.gAssetID = 0

                    'Set edit application variabl
                    ApplicationVariables.gAssetNo = ""

                    frmAssetEdit = New frmAssetEdit
                    frmAssetEdit.ShowDialog()
                    frmAssetEdit.Dispose()

                Case "Edit"

                    'Check if row is selected
                    If dg.ActiveRow.Cells(0).Value IsNot Nothing Then

                        'Get database record id
                        objvalue = dg.ActiveRow.Cells(0).Value
                        ' A value that cannot convert to Long fails here, outside the inner Try,
                        ' and is handled by the outer Catch.
                        lngAssetID = objvalue

                        'Set edit application variable
                        Try
                            ApplicationVariables.gAssetID = lngAssetID
                        Catch ex As Exception
                            ApplicationVariables.gAssetID = 0
                        End Try

                        frmAssetEdit2 = New frmAssetEdit
                        frmAssetEdit2.ShowDialog()
                        frmAssetEdit2.Dispose()

                    Else

                        MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")

                    End If

                    'Adjust depreciation
                Case "Calculate Depreciation"

                    ' Yes is the default button, so Enter confirms the update for all assets.
                    Dim result As DialogResult = MessageBox.Show("You are about to update the depreciation values for all assets... Are you sure you want to proceed?", "Depreciation Level Adjustment", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                    'Run adjustment only if selected yes in message box
                    If result = Windows.Forms.DialogResult.Yes Then

                        ' Paints the message before CalculateDepreciation runs on the UI thread,
                        ' during which the form cannot repaint.
                        lblInfo.Text = "Please wait adjusting depreciation values...."
                        Application.DoEvents()

                        'Mark as busy
                        Cursor.Current = Cursors.WaitCursor

                        ' Run depreciation update procedure
                        clsGeneralMethods.CalculateDepreciation()

                        lblInfo.Text = "Completed successfully...."
                        Application.DoEvents()
                        ' Keeps the completion text visible for one second; the label is cleared
                        ' after the Try.
                        Threading.Thread.Sleep(1000)

                        'Mark as not busy
                        Cursor.Current = Cursors.Default

                    End If

            End Select

            'Populate grid
            PopulateDG(cbLocation.Text, cbSite.Text, cbCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text)

            txtAsset.Focus()
            Application.DoEvents()


        Catch ex As Exception

            ' Every error in this handler is logged here. A missing active row on Edit shows the
            ' select-record message; other errors show their own message.
            LogError("frmAssetView - UltraExplorerBar1_ItemClick:" & ex.Message)
            If e.Item.Text = "Edit" Then
                MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
            Else
                MsgBox(ex.Message)
            End If

        End Try

        'Reset footer label
        lblInfo.Text = ""

        'Mark as not busy
        Cursor.Current = Cursors.Default

    End Sub

#End Region

    Private Sub btnReadTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReadTag.Click

        Try

            ' Any caption other than "Read Tag" means a read was started by CallRFiDMonitor.
            If btnReadTag.Text = "Read Tag" Then

                ' Cleared before the read, so a cancelled or failed read leaves the box empty.
                txtAsset.Text = ""

                'Call the background worker thread to monitor the serial port to see if
                'the RFiD emulated keyboard is typing any data
                CallRFiDMonitor()

            Else

                BackgroundWorker1.CancelAsync()

            End If

        Catch ex As Exception

            LogError("frmAssetView - btnReadTag_Click:" & ex.Message)

        End Try

    End Sub

    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click

        Try

            ' With exactly one row this button does nothing. If no row is active afterwards,
            ' reading ActiveRow.Index throws and is logged.
            If dg.Rows.Count > 1 Then

                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                ' Index is zero-based. The fifth of 20 rows has index 4 and shows "5 of 20".
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count

            End If

        Catch ex As Exception

            LogError("frmAssetView - btnGridStart_Click:" & ex.Message)

        End Try

    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click

        Try

            If dg.Rows.Count > 1 Then

                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count

            End If

        Catch ex As Exception

            LogError("frmAssetView - btnGridPrevious_Click:" & ex.Message)

        End Try

    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click

        Try

            If dg.Rows.Count > 1 Then

                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count

            End If

        Catch ex As Exception

            LogError("frmAssetView - btnGridNext_Click:" & ex.Message)

        End Try

    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click

        Try

            If dg.Rows.Count > 1 Then

                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count

            End If

        Catch ex As Exception

            LogError("frmAssetView - btnGridFinalRecord_Click:" & ex.Message)

        End Try

    End Sub

End Class
