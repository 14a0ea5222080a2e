' Windows form that lists assets in an Infragistics grid, lets the user step through the rows, and
' records a dispose or recall against the selected asset. PopulateDG refills the grid from a typed
' data adapter using the filter text boxes, and each action ends by calling it again so the grid
' shows the change. An optional RFID read runs on a BackgroundWorker: CallRFiDMonitor disables the
' button and starts the worker, DoWork calls WaitForRFiDData off the UI thread, and
' RunWorkerCompleted writes the tag into txtAsset and restores the button. The load and navigation
' handlers keep the txtGridLocation counter in step with the active row.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class frmDispose
    ''' <summary>
    ''' A single worker instance is shared by every read. Its DoWork and RunWorkerCompleted handlers
    ''' are wired through WithEvents.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Private Sub CallRFiDMonitor()
        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            ' Lets the button repaint as disabled with "Waiting..." before the worker starts.
            Application.DoEvents()
            ' If the worker is already busy, RunWorkerAsync throws InvalidOperationException, and
            ' the empty Catch swallows it.
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub StopThread()
        ' Runs from FormClosing, so the worker is disposed together with the form.
        BackgroundWorker1.Dispose()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' RunWorkerAsync is called without an argument, so e.Argument is Nothing and CStr turns it
        ' into an empty string. The returned tag becomes e.Result for RunWorkerCompleted.
        e.Result = WaitForRFiDData(CStr(e.Argument), worker, e)

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted( _
    ByVal sender As Object, _
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' This handler runs on the UI thread, so it can set txtAsset directly. The button is reset
        ' whatever the outcome, unless the form has already been disposed.
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub
        ' e.Error is set when WaitForRFiDData threw on the worker thread.
        If (e.Error IsNot Nothing) Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
            ' nothing was read
        Else
            ' The tag is trimmed and then cut to its first intRFiDCodeLength characters. For
            ' example, with a length of 8, " ABCDEFGHIJ " becomes "ABCDEFGH". A Nothing result
            ' becomes an empty string.
            txtAsset.Text = Mid(Trim(CStr(e.Result)), 1, intRFiDCodeLength)

        End If
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"

    End Sub

    Public Function WaitForRFiDData(ByVal strRFiDData As String, _
    ByVal Worker As System.ComponentModel.BackgroundWorker, _
    ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        ' Runs on the worker thread, so it touches no controls. The tag is whatever
        ' MonitorSerialPort returns, and the call blocks the worker until that returns.
        Dim RFiD As New clsReadRFiD
        Dim TagNo As String
        TagNo = RFiD.MonitorSerialPort()
        Return TagNo

    End Function

    Private Sub PopulateDG(ByVal strLocationName As String, ByVal strSiteName As String, ByVal strConditionDescription As String, _
            ByVal strSerialNo As String, ByVal strDepartmentName As String, ByVal strCategoryDescription As String, _
            ByVal strAssetNo As String, ByVal boolIsDisposed As Boolean)

        Dim ds As New ValtatiaAsset.sDisposeDataSet
        Dim da As New ValtatiaAsset.sDisposeDataAdapter
        Try
            ' Each filter value is passed straight to the adapter's Fill. The grid then binds to
            ' the whole typed dataset.
            da.Fill(ds, strLocationName, strSiteName, strConditionDescription, strSerialNo, strDepartmentName, strCategoryDescription, strAssetNo, boolIsDisposed)
            dg.DataSource = ds
            ' An empty result shows the counter as "0 of 0".
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' Makes the first row active so the navigation buttons and the counter start from row
            ' 1.
            dg.PerformAction(UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            txtGridLocation.Text = CStr(1) & " of " & CStr(dg.Rows.Count)
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Updates are allowed at band level, yet every visible column below is set to Disabled, so
        ' no cell can be edited.
        dg.DisplayLayout.Bands.Item(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        ' Column 0 stays hidden, but the action bar reads it as the asset ID for dispose and
        ' recall.
        dg.DisplayLayout.Bands.Item(0).Columns.Item(0).Hidden = True        'AssetNo
        dg.DisplayLayout.Bands.Item(0).Columns.Item(1).Width = 50           'AssetNo
        dg.DisplayLayout.Bands.Item(0).Columns.Item(1).Header.Caption = "Asset No"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(1).CellActivation = Activation.Disabled
        dg.DisplayLayout.Bands.Item(0).Columns.Item(2).Width = 100           'Description
        dg.DisplayLayout.Bands.Item(0).Columns.Item(2).Header.Caption = "Description"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(2).CellActivation = Activation.Disabled
        dg.DisplayLayout.Bands.Item(0).Columns.Item(3).Width = 100           'Site
        dg.DisplayLayout.Bands.Item(0).Columns.Item(3).Header.Caption = "Site"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(3).CellActivation = Activation.Disabled
        dg.DisplayLayout.Bands.Item(0).Columns.Item(4).Width = 50           'Location
        dg.DisplayLayout.Bands.Item(0).Columns.Item(4).Header.Caption = "Location"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(4).CellActivation = Activation.Disabled
        dg.DisplayLayout.Bands.Item(0).Columns.Item(5).Width = 50           'Condition
        dg.DisplayLayout.Bands.Item(0).Columns.Item(5).Header.Caption = "Condition"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(5).CellActivation = Activation.Disabled
        dg.DisplayLayout.Bands.Item(0).Columns.Item(6).Width = 80           'Department
        dg.DisplayLayout.Bands.Item(0).Columns.Item(6).Header.Caption = "Department"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(6).CellActivation = Activation.Disabled
        dg.DisplayLayout.Bands.Item(0).Columns.Item(7).Width = 50           'Category
        dg.DisplayLayout.Bands.Item(0).Columns.Item(7).Header.Caption = "Category"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(7).CellActivation = Activation.Disabled
        ' Column 8 is hidden. Its value still reaches the grid through the isDisposed filter that
        ' PopulateDG passes to Fill.
        dg.DisplayLayout.Bands.Item(0).Columns.Item(8).Hidden = True        'Is Disposed
        dg.DisplayLayout.Bands.Item(0).Columns.Item(9).Width = 70           'Checked Out
        dg.DisplayLayout.Bands.Item(0).Columns.Item(9).Header.Caption = "Checked Out"
        dg.DisplayLayout.Bands.Item(0).Columns.Item(9).CellActivation = Activation.Disabled

    End Sub

    Private Sub PopulateReason(ByVal strReasonDescription As String)
        Try
            ' The description argument is passed through to the reason query; the form always
            ' passes an empty string.
            Dim ds As DataSet = clsDatabaseFunctions.ReasonsGetDataset(strReasonDescription)
            cbReason.DataSource = ds.Tables(0)
            cbReason.ValueMember = "ReasonNo"                                                    'Code
            cbReason.DisplayMember = "ReasonDescription"                                    'Description
            cbReason.DataBind()
            ' Selects the reason whose ReasonNo is 1 as the default choice.
            cbReason.Value = 1

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateReason :" & ex.Message)
        End Try
    End Sub

#Region "Forms"

    Private Sub frmDispose_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the worker before the form closes. RunWorkerCompleted also checks IsDisposed in
        ' case a read finishes afterwards.
        StopThread()
    End Sub

    Private Sub frmDispose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateReason("")
        ' The location is passed as a fixed string on load, while btnSearch uses txtLocation
        ' instead. Asset number, department and category are left empty here.
        PopulateDG("CyrofenAssetSystem", txtSite.Text, txtCondition.Text, txtSerialNo.Text, "", "", "", chkIsDisposed.Checked)
        ' blnRFiDIsEnable is a setting held outside this form. When it is off, the read button is
        ' hidden and no worker is started.
        If blnRFiDIsEnable = True Then
            CallRFiDMonitor()
        Else
            btnReadTag.Visible = False
        End If
        txtAsset.Focus()
    End Sub

#End Region

#Region "Filter Controls"

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Department and category are always empty, and txtAsset (possibly filled by an RFID read)
        ' supplies the asset filter.
        PopulateDG(txtLocation.Text, txtSite.Text, txtCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text, chkIsDisposed.Checked)
    End Sub

    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' Navigation only happens with two or more rows. A single row keeps the "1 of 1"
            ' counter that PopulateDG set.
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.FirstRowInGrid)
                ' ActiveRow.Index is zero-based, so 1 is added. For example, with index 0 of 5
                ' rows, the counter shows "1 of 5".
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                ' At the first row, PrevRowInGrid leaves the grid on that row, and the counter is
                ' recomputed from the actual active row.
                dg.PerformAction(UltraGridAction.PrevRowInGrid)
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                ' At the last row the active row does not move, so the counter stays, for example,
                ' at "5 of 5".
                dg.PerformAction(UltraGridAction.NextRowInGrid)
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                ' Jumps to the last row. The counter then shows "N of N", where N is the row
                ' count.
                dg.PerformAction(UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Actions"

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim lngAssetID As Long
            Dim strTranDescription As String
            Dim strReason As String
            ' A blank reason falls back to ReasonNo 1, so CLng(cbReason.Value) below has a number
            ' to convert.
            If cbReason.Text = "" Then cbReason.Value = 1
            ' The branch is chosen by the clicked item's caption text, so renaming an explorer bar
            ' item changes which branch runs.
            Select Case e.Item.Text
                Case "Dispose"
                    If Not dg.ActiveRow.Cells(0).Value Is Nothing Then
                        ' Reads the hidden column 0 of the active row as the asset ID.
                        lngAssetID = CLng(dg.ActiveRow.Cells(0).Value)
                        clsDatabaseFunctions.AssetDispose(lngAssetID)
                        ' The note text goes through CleanInput before it is stored in the
                        ' transaction description, together with the reason text and the current
                        ' time.
                        strReason = "Asset Disposed on " & CStr(Date.Now) & " Reason: " & cbReason.Text & " - " & clsGeneralMethods.CleanInput(txtNotes.Text)
                        ' The transaction type comes from getTransactionTypeID(6) for a disposal;
                        ' a recall uses 7 below.
                        clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(6), Date.Now, 0, 0, lngAssetID, ApplicationVariables.gUserID, clsDatabaseFunctions.GetReasonID(CLng(cbReason.Value)), strReason, 0, 0, "", "", "", ApplicationVariables.gDefaultContactID)
                    End If
                Case "Recall"
                    If Not dg.ActiveRow.Cells(0).Value Is Nothing Then
                        lngAssetID = CLng(dg.ActiveRow.Cells(0).Value)
                        ' Unlike disposal, the recall description has no reason text, although the
                        ' reason ID is still recorded.
                        strTranDescription = "Asset Recalled on " & CStr(Date.Now) & " - " & clsGeneralMethods.CleanInput(txtNotes.Text)
                        clsDatabaseFunctions.AssetRecall(lngAssetID)
                        clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(7), Date.Now, 0, 0, lngAssetID, ApplicationVariables.gUserID, clsDatabaseFunctions.GetReasonID(CLng(cbReason.Value)), strTranDescription, 0, 0, "", "", "", ApplicationVariables.gDefaultContactID)
                    End If
            End Select

            'Refresh dataset
            PopulateDG(txtLocation.Text, txtSite.Text, txtCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text, chkIsDisposed.Checked)
            ' Reloading the reasons resets the selection to ReasonNo 1, and clearing the notes
            ' readies the form for the next action.
            PopulateReason("")
            txtNotes.Text = ""

        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Button Event"

    Private Sub btnReadTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try
            ' The caption tells the two states apart. "Read Tag" means idle, so a new read starts
            ' with an empty txtAsset.
            If btnReadTag.Text = "Read Tag" Then
                txtAsset.Text = ""
                CallRFiDMonitor()
            Else
                ' Any other caption means a read is pending, so this passes a stop request to the
                ' worker.
                BackgroundWorker1.CancelAsync()
            End If

        Catch ex As Exception
            MessageBox.Show("btnReadTag_Click-" & ex.Message)
        End Try
    End Sub

#End Region

End Class
