' Lets a user find assets, tick the ones to move, and move them to a chosen target site and
' location. Picker buttons and combo boxes set the search filters, and asset numbers typed,
' scanned or read from an RFiD tag are collected in strSearchData. PopulateDG then builds a SQL
' query from these and binds the results to the grid with an extra "Selected" checkbox column. The
' "Move" action calls doMovement for each ticked row, which updates the asset's site and location
' and writes two transaction records. The picker dialogs pass their choice back through shared
' globals such as gSiteID, gLocationID and gAssetID, where 0 means nothing was chosen.
Imports Infragistics.Win.UltraWinGrid
Imports OpenNETCF.Desktop.Communication
Imports ValtatiaAsset

Public Class frmMove
    ''' <summary>
    ''' Holds the asset numbers searched so far, joined with "::", for example "A1::A2". btnSearch
    ''' appends to it, and only btnClearSearch empties it, so later searches and refreshes keep
    ''' narrowing to the same list.
    ''' </summary>
    Dim strSearchData As String
    ''' <summary>
    ''' Runs the blocking serial-port read off the UI thread so the form stays responsive while it
    ''' waits for a tag.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

#Region " Subs & Functions for RFiD"

    ''' <summary>
    ''' The caption becomes "Waiting..." here and btnReadTag_Click decides what a click does by
    ''' comparing the caption with "Read Tag", so the caption doubles as the reader state. DoEvents
    ''' repaints the button before the worker starts. If RunWorkerAsync throws, for example because
    ''' the worker is still busy, the exception is dropped.
    ''' </summary>
    Private Sub CallRFiDMonitor()
        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            Application.DoEvents()
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called from FormClosing, so the worker is disposed as the form goes away.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
    ByVal e As System.ComponentModel.DoWorkEventArgs) _
   Handles BackgroundWorker1.DoWork
        ' Runs on a thread-pool thread. No argument is passed to RunWorkerAsync, so e.Argument is
        ' Nothing here, and whatever is put in e.Result is handed to RunWorkerCompleted.
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = WaitForRFiDData(e.Argument, worker, e)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackgroundWorker1.RunWorkerCompleted
        ' Completion can arrive after the form has closed, and touching its controls then would
        ' fail, so the handler returns early.
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
        Else
            ' The reading is trimmed and cut to its first intRFiDCodeLength characters. For
            ' example, " ABC123XYZ " with a length of 6 gives "ABC123", and a shorter reading is
            ' kept whole.
            Me.txtAsset.Text = Mid(Trim(e.Result), 1, intRFiDCodeLength)
        End If
        ' The caption must go back to exactly "Read Tag", or btnReadTag_Click would take the
        ' cancel branch on the next click.
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"
    End Sub

    ''' <summary>
    ''' The parameters are not read. The call blocks until clsReadRFiD.MonitorSerialPort returns,
    ''' and that value becomes the worker's result.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, _
                    ByVal e As System.ComponentModel.DoWorkEventArgs) As String

        Dim Rfid As New clsReadRFiD
        Dim strRFiDCode As String
        strRFiDCode = Rfid.MonitorSerialPort
        Return strRFiDCode
    End Function

#End Region

#Region "Loading & Initialize"

    ''' <summary>
    ''' Builds one SELECT from the filter values, runs it and binds the first table to dg. A
    ''' client-side "Selected" column is added and every row gets boolChecked. On an error a message
    ''' box is shown and the grid keeps its previous data.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, _
                           ByVal strSiteName As String, _
                    ByVal strSerialNo As String, _
                    ByVal strDepartmentName As String, _
                     ByVal strCategoryDescription As String, _
                     ByVal strAssetNo As String, _
                     ByVal strAssetTypeDescription As String, _
                     ByVal boolChecked As Boolean)

        Me.dg.Visible = True
        Dim spiltString() As String
        Dim ds As DataSet, strSQL2 As String
        Dim Checked As Boolean = boolChecked
        Dim strFilter As String = ""
        Dim strAssetNoFilter As String = ""
        Dim i As Integer

        Try
            'For Asset Number seperates each asset select for Search purpose 
            strFilter = "(eaLocation.LocationDescription LIKE N'" & Replace(strLocationName, "'", "''") & "%') AND (eaSite.SiteDescription LIKE N'" & Replace(strSiteName, "'", "''") & "%') AND (eaAsset.AssetSerialNo LIKE N'" & Replace(strSerialNo, "'", "''") & "%') AND (xDepartment.DepartmentName LIKE N'" & Replace(strDepartmentName, "'", "''") & "%') AND (eaAssetCategory.AssetCategoryDescription LIKE N'" & Replace(strCategoryDescription, "'", "''") & "%') AND (eaAssetType.AssetTypeDescription LIKE N'" & Replace(strAssetTypeDescription, "'", "''") & "%') AND (eaAsset.AssetIsDisposed = 0)"
            If Not String.IsNullOrEmpty(strAssetNo) Then
                ' The asset-number list is joined with "::". For "A1::A2" the clause becomes
                ' "WHERE (AssetNo = N'A1') AND <filter> OR (AssetNo = N'A2') AND <filter>".
                ' AND binds tighter than OR, so each number must carry its own copy of the common
                ' filter. Each number matches exactly.
                spiltString = Split(strAssetNo, "::")
                For i = 0 To spiltString.Length - 1
                    If String.IsNullOrEmpty(strAssetNoFilter) Then
                        strAssetNoFilter = "WHERE (eaAsset.AssetNo = N'" & Replace(spiltString(i), "'", "''") & "') AND " & strFilter
                    Else
                        strAssetNoFilter = strAssetNoFilter & " OR (eaAsset.AssetNo = N'" & Replace(spiltString(i), "'", "''") & "') AND " & strFilter
                    End If
                Next i
            Else
                ' With no asset numbers, only the common filter applies, so the result can be many
                ' assets.
                strAssetNoFilter = "WHERE " & strFilter
            End If
            ' The joins are all INNER JOINs, so an asset with no matching type, location, site,
            ' condition, department or category row is not returned. AssetID must stay the first
            ' column, because the Move action reads it by index 0.
            strSQL2 = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAsset.AssetSerialNo, eaAssetType.AssetTypeDescription, eaSite.SiteDescription, eaLocation.LocationDescription, eaCondition.ConditionDescription, xDepartment.DepartmentName, eaAssetCategory.AssetCategoryDescription, eaAsset.AssetIsDisposed, eaAsset.AssetIsCheckedOut " & _
            "FROM eaAsset INNER JOIN eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID INNER JOIN xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN eaAssetCategory ON eaAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID " & strAssetNoFilter
            ds = clsGeneralMethods.returnSQLDataset(strSQL2, "Move")
            ' The column is typed Boolean through Checked.GetType. It exists only in the DataTable
            ' and is never written back to the database.
            ds.Tables(0).Columns.Add("Selected", Checked.GetType)
            For Each row As DataRow In ds.Tables(0).Rows
                row.Item("Selected") = Checked
            Next
            ' Binding fires dg_InitializeLayout, which looks up these column names, so the SELECT
            ' list and the layout code must change together.
            Me.dg.DataSource = ds.Tables(0)

            ' With no rows, the position box shows "0 of 0".
            If ds.Tables(0).Rows.Count = 0 Then
                Me.txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If
            ' The first row is made active so the navigation buttons start from a known row, and
            ' the position text reads "1 of N".
            Me.dg.PerformAction(UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            Me.txtGridLocation.Text = 1 & " of " & Me.dg.Rows.Count
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are found by name. A column missing from the SELECT list, or the Selected column,
    ''' would throw here. ResetCellActivation and AllowUpdate keep the Selected checkbox editable so
    ''' rows can be ticked for a move.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.dg.DisplayLayout.Bands(0).Columns("AssetID").Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns("AssetNo").Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns("AssetNo").Header.Caption = "Asset No"
        Me.dg.DisplayLayout.Bands(0).Columns("AssetSerialNo").Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns("AssetSerialNo").Header.Caption = "Serial No"
        Me.dg.DisplayLayout.Bands(0).Columns("AssetTypeDescription").Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns("AssetTypeDescription").Header.Caption = "Description"
        Me.dg.DisplayLayout.Bands(0).Columns("SiteDescription").Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns("SiteDescription").Header.Caption = "Site"
        Me.dg.DisplayLayout.Bands(0).Columns("LocationDescription").Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns("LocationDescription").Header.Caption = "Location"
        Me.dg.DisplayLayout.Bands(0).Columns("ConditionDescription").Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns("ConditionDescription").Header.Caption = "Condition"
        Me.dg.DisplayLayout.Bands(0).Columns("DepartmentName").Width = 80
        Me.dg.DisplayLayout.Bands(0).Columns("DepartmentName").Header.Caption = "Department"
        Me.dg.DisplayLayout.Bands(0).Columns("AssetCategoryDescription").Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns("AssetCategoryDescription").Header.Caption = "Category"
        Me.dg.DisplayLayout.Bands(0).Columns("AssetIsDisposed").Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns("AssetIsCheckedOut").Width = 70
        Me.dg.DisplayLayout.Bands(0).Columns("AssetIsCheckedOut").Header.Caption = "Checked Out"
        Me.dg.DisplayLayout.Bands(0).Columns("Selected").Width = 50
        Me.dg.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = "Selected"
        Me.dg.DisplayLayout.Bands(0).Columns("Selected").ResetCellActivation()
        Me.dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
    End Sub

    ''' <summary>
    ''' Focus goes back to txtAsset whenever the mouse leaves the grid, so the next typed or scanned
    ''' asset number lands in the search box.
    ''' </summary>
    Private Sub dg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.MouseLeave
        Me.txtAsset.Focus()
    End Sub

    ''' <summary>
    ''' Both location combos start disabled. They are only enabled once a site is picked, because
    ''' their lists are loaded per site.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        PopulateDepartmentCode()
        PopulateAssetType()

        PopulateSite()
        PopulateSiteTo()

        DisableLocation()
        DisableLocationTo()
    End Sub

    Private Sub PopulateSite()
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.SiteGetDataset("", True)

            ' The combo's value is the SiteID and its text is SiteName. The search filter uses the
            ' text, and moves use the value.
            cbSite.DataSource = ds.Tables(0)
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" & ex.Message)
        End Try
    End Sub

    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        ' Columns are set by position, so this relies on the column order from SiteGetDataset.
        ' Columns 0 and 3 are hidden, leaving columns 1 and 2 visible.
        Me.cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbSite.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbSite.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0
        Me.cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    ''' <summary>
    ''' Picking a source site reloads its locations. TryParse leaves lngSiteID at 0 when the value
    ''' is empty or not numeric. Clearing the text stops a location from the previous site staying
    ''' in the filter.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        EnableLocation()
        Dim lngSiteID As Long
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)
        cbLocation.Text = ""
    End Sub

    ''' <summary>
    ''' Same loading as PopulateSite, but for the target-site combo that doMovement reads.
    ''' </summary>
    Private Sub PopulateSiteTo()
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.SiteGetDataset("", True)

            cbSiteTo.DataSource = ds.Tables(0)
            cbSiteTo.ValueMember = "SiteID"
            cbSiteTo.DisplayMember = "SiteName"
            cbSiteTo.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSiteTo :" & ex.Message)
        End Try
    End Sub

    Private Sub cbSiteTo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSiteTo.InitializeLayout
        Me.cbSiteTo.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbSiteTo.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbSiteTo.DisplayLayout.Bands(0).Columns(1).Width = 150
        Me.cbSiteTo.DisplayLayout.Bands(0).Columns(2).Width = 300
        Me.cbSiteTo.DisplayLayout.Bands(0).Columns(3).Width = 0
        Me.cbSiteTo.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    ''' <summary>
    ''' The target location list is reloaded for the new target site. The location text is
    ''' cleared here.
    ''' </summary>
    Private Sub cbSiteTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSiteTo.ValueChanged
        EnableLocationTo()
        Dim lngSiteID As Long
        Long.TryParse(Convert.ToString(cbSiteTo.Value), lngSiteID)
        PopulateLocationTo("", lngSiteID)
        cbLocationTo.Text = ""

    End Sub

    ''' <summary>
    ''' Reloads the source location list for one site. A failure shows a message and leaves the
    ''' previous list bound.
    ''' </summary>
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)

            cbLocation.DataSource = ds.Tables(0)
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"
            cbLocation.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The positional layout hides columns 0, 1 and 4, leaving columns 2 and 3 visible. It depends
    ''' on the column order from LocationGetDataset.
    ''' </summary>
    Private Sub cbLocation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbLocation.InitializeLayout
        Me.cbLocation.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbLocation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbLocation.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbLocation.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Me.cbLocation.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.cbLocation.DisplayLayout.Bands(0).Columns(3).Width = 150
        Me.cbLocation.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.cbLocation.DisplayLayout.Bands(0).Columns(4).Hidden = True
    End Sub

    ''' <summary>
    ''' Target counterpart of PopulateLocation. Its value becomes the LocationID written by
    ''' doMovement.
    ''' </summary>
    Private Sub PopulateLocationTo(ByVal strLocationName As String, ByVal intSiteID As Long)
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)

            cbLocationTo.DataSource = ds.Tables(0)
            cbLocationTo.ValueMember = "LocationID"
            cbLocationTo.DisplayMember = "LocationName"
            cbLocationTo.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error PopulateLocationTo " & ex.Message)
        End Try
    End Sub

    Private Sub cbLocationTo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbLocationTo.InitializeLayout
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(3).Width = 150
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.cbLocationTo.DisplayLayout.Bands(0).Columns(4).Hidden = True
    End Sub

    ''' <summary>
    ''' Unlike the other combos, this one is bound to the whole DataSet rather than to Tables(0).
    ''' </summary>
    Private Sub PopulateDepartmentCode()
        Try

            Dim ds As DataSet
            ds = clsDatabaseFunctions.DepartmentGetDataset("")

            cbDepartment.DataSource = ds
            cbDepartment.ValueMember = "DepartmentID"
            cbDepartment.DisplayMember = "DepartmentName"
            cbDepartment.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateDepartmentCode :" & ex.Message)
        End Try
    End Sub

    Private Sub cbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDepartment.InitializeLayout
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 100
    End Sub

    Private Sub PopulateAssetType()
        Try

            Dim ds As DataSet
            ds = clsDatabaseFunctions.AssetTypeGetDataset("", "")

            cbType.DataSource = ds.Tables(0)
            cbType.ValueMember = "AssetTypeID"
            cbType.DisplayMember = "AssetTypeName"
            cbType.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssetType :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only columns 1 and 2 stay visible. Columns 0 and 3 to 11 are hidden by index, so the
    ''' asset-type dataset must have at least 12 columns or this throws.
    ''' </summary>
    Private Sub cbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbType.InitializeLayout
        Me.cbType.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbType.DisplayLayout.Bands(0).Columns(1).Width = 100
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
    ''' Each pair below turns a location combo on or off together with its picker button.
    ''' </summary>
    Private Sub DisableLocation()
        Me.cbLocation.Enabled = False
        Me.btnLocation.Enabled = False
    End Sub

    Private Sub EnableLocation()
        Me.cbLocation.Enabled = True
        Me.btnLocation.Enabled = True
    End Sub

    Private Sub DisableLocationTo()
        Me.cbLocationTo.Enabled = False
        Me.btnLocationTo.Enabled = False
    End Sub

    Private Sub EnableLocationTo()
        Me.cbLocationTo.Enabled = True
        Me.btnLocationTo.Enabled = True
    End Sub

    ''' <summary>
    ''' Navigation only acts when there is more than one row. The position shown is ActiveRow.Index
    ''' + 1, so index 4 of 10 rows reads "5 of 10". Errors, such as having no active row, are
    ''' ignored.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If Me.dg.Rows.Count > 1 Then
                Me.dg.PerformAction(UltraGridAction.FirstRowInGrid)
                Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as btnGridStart_Click, moving one row back.
    ''' </summary>
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If Me.dg.Rows.Count > 1 Then
                Me.dg.PerformAction(UltraGridAction.PrevRow)
                Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, moving one row forward.
    ''' </summary>
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If Me.dg.Rows.Count > 1 Then
                Me.dg.PerformAction(UltraGridAction.NextRow)
                Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, jumping to the last row.
    ''' </summary>
    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If Me.dg.Rows.Count > 1 Then
                Me.dg.PerformAction(UltraGridAction.LastRowInGrid)
                Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "RightSide Search"

    ''' <summary>
    ''' A non-empty txtAsset is appended to the running list. Entering A1 and then A2 gives
    ''' "A1::A2", and the box is cleared for the next entry. With an empty box the search just
    ''' reruns with the list and the current combo texts. Rows always come back unticked.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        lblStatus.Visible = False
        If Not String.IsNullOrEmpty(Me.txtAsset.Text) Then
            If String.IsNullOrEmpty(strSearchData) Then
                strSearchData = Me.txtAsset.Text
            Else
                strSearchData = strSearchData & "::" & Me.txtAsset.Text
            End If
            Me.txtAsset.Text = ""
        End If
        PopulateDG(Me.cbLocation.Text, Me.cbSite.Text, "", Me.cbDepartment.Text, "", strSearchData, Me.cbType.Text, False)
    End Sub

    ''' <summary>
    ''' The picker reports its choice through gAssetID. A value of 0 means it was closed without a
    ''' choice, so the grid is left alone.
    ''' </summary>
    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsset.Click
        Try
            Dim frm As New frmAssetSelect
            frm.ShowDialog()
            If gAssetID = 0 Then
                Exit Sub
            End If
            PopulateAfterAssetSelect()
        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub

    Private Sub btnAssetType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetType.Click
        Dim frm As New frmAssetTypeSelect
        frm.ShowDialog()
        If gAssetTypeID = 0 Then
            Exit Sub
        End If
        ' Assigning the value selects the matching row in the type combo, and the search uses that
        ' row's text.
        Me.cbType.Value = gAssetTypeID

    End Sub

    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim frm As New frmSiteSelect
        frm.ShowDialog()
        If gSiteID = 0 Then
            Exit Sub
        End If

        ' Setting the value fires cbSite_ValueChanged, which loads this site's locations and
        ' clears the location text.
        Me.cbSite.Value = gSiteID
        Me.EnableLocation()

    End Sub

    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click

        ' The global is set from the source-site combo before the location picker opens. This
        ' overwrites any value left by an earlier site pick.
        gSiteID = Me.cbSite.Value
        If gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        Else
            Dim frm As New frmLocationSelect
            frm.ShowDialog()
            If gLocationID = 0 Then
                Exit Sub
            End If

            Me.cbLocation.Value = gLocationID
        End If
    End Sub

    Private Sub btnDeptCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeptCode.Click
        Dim frm As New frmDepartmentSelect
        frm.ShowDialog()
        If gDepartmentID = 0 Then
            Exit Sub
        End If

        ' Selects the picked department, and its text becomes part of the next search filter.
        Me.cbDepartment.Value = gDepartmentID

    End Sub

#End Region

#Region "RightSide Select Move"
    ''' <summary>
    ''' Target-side twin of btnSite_Click. It shares gSiteID with the source pickers, so the last
    ''' pick from either side is what the global holds.
    ''' </summary>
    Private Sub btnSiteTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiteTo.Click
        Dim frm As New frmSiteSelect
        frm.ShowDialog()
        If gSiteID = 0 Then
            Exit Sub
        End If
        Me.cbSiteTo.Value = gSiteID
        Me.EnableLocationTo()
    End Sub

    Private Sub btnLocationTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocationTo.Click
        ' Same as btnLocation_Click, but the global is taken from the target-site combo, so the
        ' picker works on the target site.
        gSiteID = cbSiteTo.Value
        If gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        Else
            Dim frm As New frmLocationSelect
            frm.ShowDialog()
            If gLocationID = 0 Then
                Exit Sub
            End If
            Me.cbLocationTo.Value = gLocationID
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Reruns the query with whatever is in txtAsset as the asset list instead of
        ' strSearchData, with every row unticked.
        PopulateDG(Me.cbLocation.Text, Me.cbSite.Text, "", Me.cbDepartment.Text, "", Me.txtAsset.Text, Me.cbType.Text, False)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Reruns the current search with every row pre-ticked, so the next Move applies to every
        ' row shown.
        PopulateDG(Me.cbLocation.Text, Me.cbSite.Text, "", Me.cbDepartment.Text, "", strSearchData, Me.cbType.Text, True)
    End Sub

    ''' <summary>
    ''' Moves one asset. The asset row is loaded by ID and its old site and location are kept. The
    ''' target combo values are written, the row is saved, and then two transaction records are
    ''' added: "Move from &lt;old site&gt; at &lt;old location&gt; -&lt;notes&gt;" and "Move To
    ''' &lt;new site&gt; at &lt;new location&gt; -&lt;notes&gt;". Both use the transaction type
    ''' returned for 2 and reason 1. The save happens before the inserts, so if an insert fails the
    ''' asset has already moved.
    ''' </summary>
    Private Sub doMovement(ByVal intCurrentAssetId As Long)
        Dim ds As New ValtatiaAsset.eaAssetDataSet
        Dim da As New ValtatiaAsset.eaAssetDataAdapter
        Try
            Dim AssetID As Long
            Dim CreatedBy As Long
            Dim Description As String
            Dim ReasonID As Long
            Dim CurrentLocationID As Long
            Dim CurrentSiteID As Long
            Dim SiteID As Long
            Dim LocationID As Long
            AssetID = intCurrentAssetId
            CreatedBy = ApplicationVariables.gUserID
            ReasonID = 1
            Description = Me.txtNotes.Text
            CurrentLocationID = 0
            CurrentSiteID = 0
            SiteID = 0
            SiteID = Me.cbSiteTo.Value
            LocationID = Me.cbLocationTo.Value

            da.Fill(ds, AssetID)
            ' eaAsset(0) requires the fill to return a row. If it returns none, an exception goes
            ' to the Catch and nothing is saved or logged.
            CurrentLocationID = ds.eaAsset(0).LocationID
            CurrentSiteID = ds.eaAsset(0).SiteID
            ds.eaAsset(0).LocationID = LocationID
            ds.eaAsset(0).SiteID = SiteID
            da.Update(ds)

            Description = "Move from " & clsDatabaseFunctions.getSiteName(CurrentSiteID) & " at " & clsDatabaseFunctions.getLocationName(CurrentLocationID) & " -" & Me.txtNotes.Text
            ' Both inserts pass the same new and old location IDs; only the description text
            ' differs between the two records.
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(2), Date.Now, LocationID, CurrentLocationID, AssetID, CreatedBy, ReasonID, Description, 0, 0, "", "", "", gDefaultContactID)

            Description = "Move To " & clsDatabaseFunctions.getSiteName(SiteID) & " at " & clsDatabaseFunctions.getLocationName(LocationID) & " -" & Me.txtNotes.Text
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(2), Date.Now, LocationID, CurrentLocationID, AssetID, CreatedBy, ReasonID, Description, 0, 0, "", "", "", gDefaultContactID)

            ' The status label is shown after each successful move and hidden again by the next
            ' search or asset pick.
            lblStatus.Visible = True
        Catch ex As Exception
            MessageBox.Show("Error doMovement " & ex.Message)
        Finally
            ds.Dispose()
        End Try
    End Sub

#End Region

#Region "Action"

    ''' <summary>
    ''' Closing the form disposes the RFiD worker through StopThread.
    ''' </summary>
    Private Sub frmMove_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub

    ''' <summary>
    ''' Clears any asset left in gAssetID from an earlier pick, empties the target fields and loads
    ''' every combo. It then fills the grid using a fixed location-name prefix. The tag reader
    ''' starts at once when RFiD is enabled, and the Read Tag button is hidden otherwise.
    ''' </summary>
    Private Sub frmMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        gAssetID = 0
        Clearfields()
        PopulateComboBoxes()
        Me.dg.Visible = False
        PopulateDG("CyrofenSystem", "", "", "", "", "", "", False)
        If blnRFiDIsEnable = True Then
            CallRFiDMonitor()
        Else
            Me.btnReadTag.Visible = False
        End If
        Me.txtAsset.Focus()

    End Sub

    ''' <summary>
    ''' Loads the asset picked in the dialog by gAssetID and shows its number. The grid is filtered
    ''' to that one number, with all other filters empty and strSearchData left unchanged. A missing
    ''' row makes Rows(0) throw, which is reported in a message box.
    ''' </summary>
    Private Sub PopulateAfterAssetSelect()
        Try
            Me.dg.Visible = True
            Dim AssetNo As String = ""
            Dim ds As New ValtatiaAsset.eaAssetDataSet
            Dim da As New ValtatiaAsset.eaAssetDataAdapter
            da.Fill(ds, gAssetID)
            AssetNo = ds.Tables(0).Rows(0)("AssetNo")
            Me.txtAsset.Text = AssetNo
            PopulateDG("", "", "", "", "", AssetNo, "", False)
            Me.lblStatus.Visible = False
        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For "Move", every ticked row's AssetID (cell 0) goes to doMovement, one asset at a time.
    ''' After any item click the grid is refreshed from strSearchData with all rows unticked, and
    ''' the target fields are cleared, so the next move needs a new target.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        'Work Out what Item was clicked
        Dim intAssetID As Long
        Try
            Select Case e.Item.Text
                Case "Move"
                    intAssetID = 0
                    For Each row As UltraGridRow In Me.dg.Rows
                        If row.Cells("Selected").Value = True Then
                            intAssetID = row.Cells(0).Value
                            doMovement(intAssetID)
                        End If
                    Next
            End Select
            PopulateDG(Me.cbLocation.Text, Me.cbSite.Text, "", Me.cbDepartment.Text, "", strSearchData, Me.cbType.Text, False)
            Clearfields()
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties only the target site and location texts; the source filters and the asset list stay
    ''' as they are.
    ''' </summary>
    Private Sub Clearfields()
        Try
            Me.cbSiteTo.Text = ""
            Me.cbLocationTo.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The caption decides the action: "Read Tag" clears the asset box and starts a read, and any
    ''' other caption asks the worker to cancel.
    ''' </summary>
    Private Sub btnReadTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try
            If btnReadTag.Text = "Read Tag" Then
                Me.txtAsset.Text = ""
                CallRFiDMonitor()
            Else
                BackgroundWorker1.CancelAsync()
            End If
        Catch ex As Exception
            MessageBox.Show("btnReadTag_Click-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the collected asset numbers and reloads the grid with the same fixed location prefix
    ''' used on load.
    ''' </summary>
    Private Sub btnClearSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearSearch.Click
        strSearchData = ""
        PopulateDG("CyrofenSystem", "", "", "", "", "", "", False)
    End Sub

#End Region

End Class
