' The form finds assets that need maintenance, lets the user tick grid rows, and records a
' maintenance transaction for each ticked asset before recomputing that asset's next due date.
' Filter combos and the asset box feed PopulateDG, which builds a SQL query, adds a "Selected"
' tick column at index 11 and binds the table to dg. Save in the explorer bar runs validateform,
' then for each ticked row inserts a transaction, updates the asset's condition and maintenance
' start date, calls CalculateMaintenance, and finally reloads the grid. A BackgroundWorker reads
' an RFiD tag off the UI thread into txtAsset. The picker dialogs hand their choice back through
' shared ApplicationVariables fields, where 0 means nothing was chosen.
Imports System.Data
Imports System.Windows.Forms
Imports System.ComponentModel
Imports ValtatiaAsset

Public Class frmMaintenanceEntry
#Region "RFiD"
    ''' <summary>
    ''' One worker instance, created with the form, serves every tag read; WithEvents lets the
    ''' DoWork and RunWorkerCompleted handlers below attach to it.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Starts a tag read. The button's caption doubles as the read state that btnReadTag_Click
    ''' checks, so it is changed before the worker starts and restored only in RunWorkerCompleted.
    ''' </summary>
    Private Sub CallRFiDMonitor()
        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."

            ' Lets the disabled button and its new caption repaint before the worker is started.
            Application.DoEvents()

            ' No argument is passed, so DoWork's e.Argument is Nothing and WaitForRFiDData
            ' receives no tag data from here.
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called from FormClosing; it disposes the worker object but does not wait for a read that is
    ''' still blocking.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread. Whatever WaitForRFiDData returns becomes e.Result for
    ''' RunWorkerCompleted, and an exception thrown here arrives there as e.Error instead of
    ''' crashing the form.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        e.Result = WaitForRFiDData(CStr(e.Argument), worker, e)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Completion is raised back on the UI thread; if the form was closed while the read was
        ' blocking, its controls are gone, so the handler leaves before touching them.
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub
        Dim strTag As String

        ' A read error is shown to the user; a cancelled read shows nothing; only a normal finish
        ' writes into the asset box.
        If Not e.Error Is Nothing Then
            MsgBox(e.Error.Message)

        ElseIf e.Cancelled Then

        Else
            ' The raw tag is trimmed and then cut to its first intRFiDCodeLength characters. For
            ' example, " ABC123456 " with a length of 6 becomes "ABC123"; a tag shorter than the
            ' length is kept whole.
            strTag = Trim(CStr(e.Result))
            txtAsset.Text = Mid(strTag, 1, intRFiDCodeLength)
        End If

        ' Reached on error, cancel and success alike, so the button always returns to the "Read
        ' Tag" state that lets the next click start a new read.
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and blocks inside clsReadRFiD.MonitorSerialPort until it returns a
    ''' tag string, which is passed straight back as the result. Because it runs off the UI thread,
    ''' nothing in it may touch form controls.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As String
        Dim objRead As New clsReadRFiD

        Dim strTag As String
        strTag = objRead.MonitorSerialPort()
        Return strTag


    End Function

#End Region

    ''' <summary>
    ''' Doubles every single quote so a typed value stays inside its SQL string literal: O'Brien
    ''' becomes O''Brien. Only quotes change, so % and _ typed into a filter still act as LIKE
    ''' wildcards.
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Loads the grid. When every filter string is empty it lists overdue maintained assets;
    ''' otherwise it lists all non-disposed assets whose fields start with the given prefixes. Both
    ''' queries sort by next maintenance date, and the select-list order must stay fixed because the
    ''' layout, row colouring and Save code address the columns by index 0 to 10.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, ByVal strSiteName As String, ByVal strSerialNo As String, ByVal strDepartmentName As String, ByVal strCategoryDescription As String, ByVal strAssetNo As String, ByVal strAssetTypeDescription As String, ByVal boolIsChecked As Boolean, ByVal boolSelected As Boolean, ByVal boolDoDate As Boolean)
        Try
            Dim dsTemp As DataSet
            Dim strSQL As String
            Dim rowX As DataRow

            Dim boolDefaultSelection As Boolean
            ' This value becomes the initial tick for every row; every call in this form passes
            ' False, so rows start unticked.
            boolDefaultSelection = boolSelected

            ' The overdue list is chosen only when all seven filter strings are null or empty; a
            ' single non-empty filter, even one naming no real record, switches to the plain
            ' prefix search.
            If String.IsNullOrEmpty(strLocationName) And String.IsNullOrEmpty(strSiteName) And String.IsNullOrEmpty(strSerialNo) And String.IsNullOrEmpty(strDepartmentName) And String.IsNullOrEmpty(strCategoryDescription) And String.IsNullOrEmpty(strAssetNo) And String.IsNullOrEmpty(strAssetTypeDescription) Then ' If No Paramaters Were Entered Then Display The Forgotten Assets
                ' Overdue means maintained, not disposed, and due between the fixed lower bound
                ' and 23:59:59 yesterday, so an asset due today is not listed yet. The LIKE
                ' filters here all reduce to LIKE '%', which still drops rows whose value in that
                ' column is NULL.
                strSQL = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAsset.AssetSerialNo, eaAssetType.AssetTypeDescription, eaSite.SiteDescription, eaLocation.LocationDescription, eaCondition.ConditionDescription, xDepartment.DepartmentName, eaAssetCategory.AssetCategoryDescription, eaAsset.AssetIsCheckedOut, eaAsset.AssetNextMaintenance" & _
                     " FROM eaAsset INNER JOIN eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID INNER JOIN xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN eaAssetCategory ON eaAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID " & _
                     "WHERE (eaAsset.AssetIsMaintained = 1) AND (eaAsset.AssetNextMaintenance BETWEEN CONVERT(DATETIME, '2000-01-01 00:00:00', 102) AND CONVERT(DATETIME, '" & Format(Now.AddDays(-1), "yyyy-MM-dd") & " 23:59:59', 102)) AND (eaLocation.LocationDescription LIKE '" & SqlText(strLocationName) & "%') AND (eaSite.SiteDescription LIKE '" & SqlText(strSiteName) & "%') AND (eaAsset.AssetSerialNo LIKE '" & SqlText(strSerialNo) & "%') AND (xDepartment.DepartmentName LIKE '" & SqlText(strDepartmentName) & "%') AND (eaAssetCategory.AssetCategoryDescription LIKE '" & SqlText(strCategoryDescription) & "%') AND (eaAsset.AssetNo LIKE '" & SqlText(strAssetNo) & "%') AND (eaAssetType.AssetTypeDescription LIKE '" & SqlText(strAssetTypeDescription) & "%') AND (eaAsset.AssetIsDisposed = 0)" & _
                     " ORDER BY eaAsset.AssetNextMaintenance"

            Else
                ' Each filter is a prefix match: site text "Lon" matches "London" and "Longford".
                ' This branch has no maintained or due-date condition, so assets without scheduled
                ' maintenance appear as well.
                strSQL = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAsset.AssetSerialNo, eaAssetType.AssetTypeDescription, eaSite.SiteDescription, eaLocation.LocationDescription, eaCondition.ConditionDescription, xDepartment.DepartmentName, eaAssetCategory.AssetCategoryDescription, eaAsset.AssetIsCheckedOut, eaAsset.AssetNextMaintenance" & _
                     " FROM eaAsset INNER JOIN eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID INNER JOIN xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN eaAssetCategory ON eaAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID " & _
                     "WHERE (eaLocation.LocationDescription LIKE '" & SqlText(strLocationName) & "%') AND (eaSite.SiteDescription LIKE '" & SqlText(strSiteName) & "%') AND (eaAsset.AssetSerialNo LIKE '" & SqlText(strSerialNo) & "%') AND (xDepartment.DepartmentName LIKE '" & SqlText(strDepartmentName) & "%') AND (eaAssetCategory.AssetCategoryDescription LIKE '" & SqlText(strCategoryDescription) & "%') AND (eaAsset.AssetNo LIKE '" & SqlText(strAssetNo) & "%') AND (eaAssetType.AssetTypeDescription LIKE '" & SqlText(strAssetTypeDescription) & "%') AND (eaAsset.AssetIsDisposed = 0)" & _
                     " ORDER BY eaAsset.AssetNextMaintenance"

            End If
            dsTemp = clsGeneralMethods.returnSQLDataset(strSQL, "table1")
            ' The Boolean column lands after the eleven selected columns at index 11, which is the
            ' only column the grid leaves editable and the one Save reads to find ticked rows.
            dsTemp.Tables(0).Columns.Add("Selected", boolDefaultSelection.GetType())

            For Each rowX In dsTemp.Tables(0).Rows
                rowX("Selected") = boolDefaultSelection
            Next

            ' The grid is bound before the empty check, so a search with no results clears it. The
            ' counter then shows "0 of 0".
            dg.DataSource = dsTemp.Tables(0)

            If dsTemp.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' Makes the first row active so the navigation buttons start from a known position;
            ' DoEvents lets the grid finish before its row count is read for the "1 of N" counter.
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex As Exception
            ' A failure in the query or binding is reported with the method name and leaves the
            ' grid showing whatever it held before.
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Runs when a data source is bound to dg. It sets captions and widths by position, matching
    ''' the select-list order in PopulateDG; columns 1 to 10 are set NoEdit, so with updates allowed
    ''' on the band the Selected tick is the only visible column a user can change.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        ' Column 0 is AssetID: hidden from the user but read by Save to know which asset a ticked
        ' row stands for.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 50
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset No"
        dg.DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(2).Width = 80
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Serial No"
        dg.DisplayLayout.Bands(0).Columns(2).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns(3).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(4).Width = 100
        dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Site"
        dg.DisplayLayout.Bands(0).Columns(4).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(5).Width = 50
        dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Location"
        dg.DisplayLayout.Bands(0).Columns(5).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(6).Width = 50
        dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Condition"
        dg.DisplayLayout.Bands(0).Columns(6).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(7).Width = 80
        dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Department"
        dg.DisplayLayout.Bands(0).Columns(7).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(8).Width = 50
        dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Category"
        dg.DisplayLayout.Bands(0).Columns(8).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(9).Width = 70
        dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Checked Out"
        dg.DisplayLayout.Bands(0).Columns(9).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns(10).Width = 70
        dg.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Due"
        dg.DisplayLayout.Bands(0).Columns(10).Format = "dd/MM/yyyy"
        dg.DisplayLayout.Bands(0).Columns(10).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        ' Only a width is set here, so the tick column keeps the header text "Selected" and stays
        ' editable unless dg_InitializeRow locks it.
        dg.DisplayLayout.Bands(0).Columns(11).Width = 50


    End Sub

    ''' <summary>
    ''' Runs for each row as it is bound. Column 9 is AssetIsCheckedOut; a checked-out asset is
    ''' drawn red on silver and its tick cell is locked, so it cannot be ticked and Save skips it.
    ''' </summary>
    Private Sub dg_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dg.InitializeRow
        If CBool(e.Row.Cells(9).Value) Then
            e.Row.CellAppearance.ForeColor = Color.Red
            e.Row.CellAppearance.BackColor = Color.Silver
            e.Row.Cells(11).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        End If
    End Sub

    ''' <summary>
    ''' Sends focus back to the asset box whenever the pointer leaves the grid, so typed or read
    ''' input lands there.
    ''' </summary>
    Private Sub dg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.MouseLeave
        txtAsset.Focus()
    End Sub


    ''' <summary>
    ''' Fills the four lookup combos; the assigned-to list is filled later by the checked-out-to
    ''' option in Load. DisableLocation runs last, so location stays disabled until a site is
    ''' chosen, whatever the site binding did.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        PopulateDepartmentCode()
        PopulateAssetType()
        PopulateSite()
        PopulateCondition()
        DisableLocation()
    End Sub

#Region "Location"
#Region "Sites"

    Private Sub PopulateSite()
        Try
            Dim dsTemp As DataSet

            dsTemp = clsDatabaseFunctions.SiteGetDataset("", True)

            cbSite.DataSource = dsTemp.Tables(0)

            ' Value carries the SiteID, used by cbSite_ValueChanged and btnLocation_Click, while
            ' Text carries the description that searches send to PopulateDG as a site prefix.
            Me.cbSite.ValueMember = "SiteID"
            Me.cbSite.DisplayMember = "SiteDescription"

            cbSite.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the ID in column 0 and column 3, leaving columns 1 and 2 visible in the drop-down.
    ''' </summary>
    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        Me.cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbSite.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbSite.DisplayLayout.Bands(0).Columns(2).Width = 250
        Me.cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0
        Me.cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    ''' <summary>
    ''' A site change reloads the locations for that site and clears the location text. A cleared
    ''' site, or typed text that is no site, gives 0.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        EnableLocation()
        Dim lngSiteID As Long
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)
        ' Cleared after the reload so the previous site's location name does not remain as a
        ' location filter for the next search.
        cbLocation.Text = ""
    End Sub

#End Region

#Region "Location"
    ''' <summary>
    ''' Loads the locations matching a name and site ID into cbLocation; cbSite_ValueChanged calls
    ''' it with an empty name, so all locations of the chosen site are loaded.
    ''' </summary>
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)
        Try
            Dim dsTemp As DataSet
            dsTemp = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)

            cbLocation.DataSource = dsTemp.Tables(0)

            Me.cbLocation.ValueMember = "LocationID"
            Me.cbLocation.DisplayMember = "LocationName"

            cbLocation.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only columns 2 and 3 of the location list; the ID and columns 1 and 4 are hidden.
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
#End Region
#End Region

#Region "Department"
    ''' <summary>
    ''' Loads all departments; cbDepartment.Text is what searches send as the department prefix, and
    ''' Value holds the DepartmentID set by btnDeptCode_Click.
    ''' </summary>
    Private Sub PopulateDepartmentCode()
        Try
            Dim dsTemp As DataSet
            dsTemp = clsDatabaseFunctions.DepartmentGetDataset("")

            cbDepartment.DataSource = dsTemp

            Me.cbDepartment.ValueMember = "DepartmentID"
            Me.cbDepartment.DisplayMember = "DepartmentName"

            cbDepartment.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateDepartmentCode :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the DepartmentID column and sizes the two visible ones.
    ''' </summary>
    Private Sub cbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDepartment.InitializeLayout
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(0).Width = 0
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 100
    End Sub
#End Region

#Region "Asset Type"
    ''' <summary>
    ''' Loads all asset types; btnAssetType_Click sets Value to a type ID, and the resulting Text is
    ''' what searches pass to PopulateDG as the type filter.
    ''' </summary>
    Private Sub PopulateAssetType()
        Try
            Dim dsTemp As DataSet
            dsTemp = clsDatabaseFunctions.AssetTypeGetDataset("", "")

            cbType.DataSource = dsTemp.Tables(0)

            Me.cbType.ValueMember = "AssetTypeID"
            Me.cbType.DisplayMember = "AssetTypeName"

            cbType.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssetType :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only columns 1 and 2 stay visible; the ID and columns 3 to 11 are hidden with zero width.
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
#End Region

#Region "Condition"
    ''' <summary>
    ''' Loads conditions; the chosen ConditionID is written to each saved asset, and validateform
    ''' refuses a Value of 0.
    ''' </summary>
    Private Sub PopulateCondition()
        Try
            Dim dsTemp As DataSet
            dsTemp = clsDatabaseFunctions.ConditionGetDataset("", True)

            cbCondition.DataSource = dsTemp.Tables(0)

            Me.cbCondition.ValueMember = "ConditionID"
            Me.cbCondition.DisplayMember = "ConditionDescription"

            cbCondition.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateCondition :" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Assigned To"
    ''' <summary>
    ''' Picks the assigned-to source from the checked-out-to option: "Employee" loads contacts, any
    ''' other value loads companies, so cbAssignedTo.Value is a ContactID or a CompanyID depending
    ''' on that option.
    ''' </summary>
    Private Sub PopulateAssignedTo()
        Try
            If osCheckedOutTo.Value = "Employee" Then
                PopulateAssignedToEmployee()
            Else
                PopulateAssignedOutToCompany()
            End If

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateCondition :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Employees are the contacts of the company in gInternalCompanyID.
    ''' </summary>
    Private Sub PopulateAssignedToEmployee()
        Try
            Dim dsTemp As DataSet
            dsTemp = clsDatabaseFunctions.ContactGetFromCompanyIDDataset(ApplicationVariables.gInternalCompanyID)

            cbAssignedTo.DataSource = dsTemp.Tables(0)

            Me.cbAssignedTo.ValueMember = "ContactID"
            Me.cbAssignedTo.DisplayMember = "ContactLastName"

            cbAssignedTo.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateEmployees :" & ex.Message)
        End Try
    End Sub


    Private Sub PopulateAssignedOutToCompany()
        Try
            Dim dsTemp As DataSet
            dsTemp = clsDatabaseFunctions.CompanyMaintenanceGetDataset()

            cbAssignedTo.DataSource = dsTemp.Tables(0)

            Me.cbAssignedTo.ValueMember = "CompanyID"
            Me.cbAssignedTo.DisplayMember = "CompanyName"

            cbAssignedTo.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssignedOutToCompany :" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The layout depends on the option value at bind time, so the option must already be set
    ''' before PopulateAssignedTo rebinds, which osCheckedOutTo_ValueChanged guarantees by changing
    ''' the option first.
    ''' </summary>
    Private Sub cbAssignedTo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbAssignedTo.InitializeLayout
        If osCheckedOutTo.Value = "Employee" Then
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(0).Width = 150
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(0).Header.Caption = "First Name"
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(1).Width = 150
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Last Name"
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(2).Width = 0
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(3).Width = 0
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Else
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(0).Width = 150
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(0).Header.Caption = "id"
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(1).Width = 150
            Me.cbAssignedTo.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Name"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Location is only meaningful inside a site, so the combo and its picker button are disabled
    ''' and enabled together; cbSite_ValueChanged and btnSite_Click re-enable them.
    ''' </summary>
    Private Sub DisableLocation()
        cbLocation.Enabled = False
        btnLocation.Enabled = False
    End Sub

    Private Sub EnableLocation()
        cbLocation.Enabled = True
        btnLocation.Enabled = True
    End Sub

#Region "Grid Search"

    ''' <summary>
    ''' Each navigation button acts only when the grid has more than one row, moves the active row,
    ''' and rebuilds the counter from ActiveRow.Index + 1; for example, on row 3 of 5, Next shows "4
    ''' of 5". Errors, such as having no active row, are ignored.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = CInt(dg.ActiveRow.Index) + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = CInt(dg.ActiveRow.Index) + 1 & " of " & dg.Rows.Count

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                txtGridLocation.Text = CInt(dg.ActiveRow.Index) + 1 & " of " & dg.Rows.Count

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = CInt(dg.ActiveRow.Index) + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Filter"
    ''' <summary>
    ''' Passes the combos' display text, not their IDs, as prefix filters; serial number and
    ''' category are always empty here, so if every box is also empty the overdue list is shown
    ''' instead.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False, False)
    End Sub

    Private Sub btnAdvancedFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "Buttons"
    ''' <summary>
    ''' frmAssetSelect returns its choice in gAssetID; a value of 0 is taken to mean nothing was
    ''' chosen and the grid is left alone.
    ''' </summary>
    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsset.Click
        Try
            Dim objASset As New frmAssetSelect
            objASset.ShowDialog()

            If ApplicationVariables.gAssetID = 0 Then
                Exit Sub
            End If

            PopulateAfterAssetSelect()

        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The picker's ID is written to cbType.Value, and the text it then displays is what the next
    ''' search uses as the type filter.
    ''' </summary>
    Private Sub btnAssetType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetType.Click

        Dim objAssetType As New frmAssetTypeSelect
        objAssetType.ShowDialog()
        If ApplicationVariables.gAssetTypeID = 0 Then
            Exit Sub
        End If
        cbType.Value = ApplicationVariables.gAssetTypeID

    End Sub

    ''' <summary>
    ''' Setting cbSite.Value raises cbSite_ValueChanged, which reloads the locations for the new
    ''' site and clears the location text.
    ''' </summary>
    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim objSite As New frmSiteSelect
        objSite.ShowDialog()
        If ApplicationVariables.gSiteID = 0 Then
            Exit Sub
        End If
        cbSite.Value = ApplicationVariables.gSiteID
        EnableLocation()
    End Sub


    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        ' The current site ID is published in gSiteID before the location dialog opens; a site ID
        ' of 0 stops here with a prompt.
        ApplicationVariables.gSiteID = CLng(cbSite.Value)
        If ApplicationVariables.gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        End If

        Dim objLocation As New frmLocationSelect
        objLocation.ShowDialog()
        If ApplicationVariables.gLocationID = 0 Then
            Exit Sub
        End If
        cbLocation.Value = ApplicationVariables.gLocationID
    End Sub


    ''' <summary>
    ''' Same pattern as the other pickers: 0 in gDepartmentID leaves the combo unchanged.
    ''' </summary>
    Private Sub btnDeptCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeptCode.Click
        Dim objDepartment As New frmDepartmentSelect
        objDepartment.ShowDialog()
        If ApplicationVariables.gDepartmentID = 0 Then
            Exit Sub
        End If
        cbDepartment.Value = ApplicationVariables.gDepartmentID
    End Sub

#End Region

    ''' <summary>
    ''' Disposes the RFiD worker as the form closes.
    ''' </summary>
    Private Sub frmMaintenanceEntry_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub


    ''' <summary>
    ''' Order matters here: combos are filled first; setting the option to "Employee" raises its
    ''' ValueChanged event, which loads the assigned-to list; ClearFields then resets the new
    ''' bindings to 0 before the grid is loaded.
    ''' </summary>
    Private Sub frmMaintenanceEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.chkIsCheckedOut.Visible = False
        ' Cleared so the first asset dialog is not compared against an ID left over from
        ' elsewhere.
        ApplicationVariables.gAssetID = 0
        PopulateComboBoxes()
        osCheckedOutTo.Value = "Employee"
        ClearFields()

        ' The warning flag is consumed once: after the ClearFields call txtAsset is empty, so with
        ' empty combos this shows the overdue list, and the flag is reset so later opens of the
        ' form skip it.
        If ApplicationVariables.gMaintenanceWarning = True Then
            PopulateDG("", cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False, True)
            ApplicationVariables.gMaintenanceWarning = False
        Else
            ' "CyrofenAssetSystem" is a non-empty location prefix, so this runs the full query,
            ' not the overdue list.
            PopulateDG("CyrofenAssetSystem", "", "", "", "", txtAsset.Text, "", chkIsCheckedOut.Checked, False, False)
        End If

        ' When RFiD is enabled a tag read starts as soon as the form opens; otherwise the read
        ' button is hidden.
        If blnRFiDIsEnable Then
            CallRFiDMonitor()
        Else
            btnReadTag.Visible = False
        End If
        txtAsset.Focus()
    End Sub

    ''' <summary>
    ''' Loads the asset chosen in gAssetID, copies its AssetNo into the asset box and searches on
    ''' that number alone. Because the match is a prefix, AssetNo "A10" also lists "A100". An ID
    ''' with no asset row throws at Rows(0), which the Catch reports.
    ''' </summary>
    Private Sub PopulateAfterAssetSelect()
        Try

            Dim strName As String
            strName = ""
            Dim objAssetDataSet As New eaAssetDataSet
            Dim objAssetAdapter As New eaAssetDataAdapter
            objAssetAdapter.Fill(objAssetDataSet, ApplicationVariables.gAssetID)
            strName = CStr(objAssetDataSet.Tables(0).Rows(0).Item("AssetNo"))
            txtAsset.Text = strName

            PopulateDG("", "", "", "", "", txtAsset.Text, "", chkIsCheckedOut.Checked, False, False)

        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Rebinds the list for the new kind and clears the text, because an ID from the old list names
    ''' a different kind of record.
    ''' </summary>
    Private Sub osCheckedOutTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles osCheckedOutTo.ValueChanged
        PopulateAssignedTo()
        cbAssignedTo.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the employee or company picker according to the option and copies the returned ID into
    ''' cbAssignedTo. Each shared ID is reset to 0 after use, so a later cancelled pick reads 0 and
    ''' leaves the combo unchanged; the company ID is also reset before its dialog opens.
    ''' </summary>
    Private Sub btnAssignedTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignedTo.Click

        If osCheckedOutTo.Value = "Employee" Then
            Dim objEmployee As New frmEmployeeSelect
            objEmployee.ShowDialog()

            If ApplicationVariables.gEmployeeID = 0 Then
                Exit Sub
            End If
            cbAssignedTo.Value = ApplicationVariables.gEmployeeID
            ApplicationVariables.gEmployeeID = 0

        Else
            ApplicationVariables.gCompanyID = 0
            Dim objCompany As New frmCompanySelect
            objCompany.ShowDialog()
            If ApplicationVariables.gCompanyID = 0 Then
                Exit Sub
            End If
            cbAssignedTo.Value = ApplicationVariables.gCompanyID
            ApplicationVariables.gCompanyID = 0

        End If


    End Sub

    ''' <summary>
    ''' Explorer-bar items are matched by their caption text, and only "Save" has an action.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim strAction As String
            strAction = e.Item.Text

            Select Case strAction
                Case "Save"
                    If validateform() = True Then
                        Dim lngAssetID As Long
                        Dim lngTransationTypeID As Long
                        Dim lngSiteID As Long
                        Dim strTransactionDescription As String
                        Dim i As Integer
                        Dim lngEmployeeID As Long
                        Dim boolSaved As Boolean = False
                        ' Every grid row is visited and only rows whose Selected cell, index 11,
                        ' is ticked are saved; locked checked-out rows cannot be ticked.
                        For i = 0 To dg.Rows.Count - 1
                            If CBool(dg.Rows(i).Cells(11).Value) Then
                                ' Cell 0 is the hidden AssetID column.
                                lngAssetID = CLng(dg.Rows(i).Cells(0).Value)
                                ' The logged-in user is recorded against the transaction.
                                lngEmployeeID = ApplicationVariables.gUserID

                                lngTransationTypeID = 1
                                strTransactionDescription = "Maintenance Performed :" & DateTime.Now & " - " & txtDescription.Text
                                ' lngSiteID here holds the chosen condition ID, which is written
                                ' to the asset's ConditionID below.
                                lngSiteID = CLng(cbCondition.Value)

                                ' An empty cost box becomes 0 before CLng runs. CLng rounds, so a
                                ' cost typed as 12.6 is stored as 13.
                                If txtCost.Text = "" Then
                                    txtCost.Text = CStr(0)
                                End If

                                ' CDate and CLng throw on values they cannot convert; the outer
                                ' Catch then reports the error and ends the loop, and rows saved
                                ' before that point stay saved.
                                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(1), CDate(calCompletionDate.Value), 0, 0, lngAssetID, lngEmployeeID, lngTransationTypeID, strTransactionDescription, CLng(txtCost.Text), CLng(cbAssignedTo.Value), txtPO.Text, "", CStr(osCheckedOutTo.Value), CLng(cbAssignedTo.Value))

                                Dim objAssetDataSet As New eaAssetDataSet
                                Dim objAssetAdapter As New eaAssetDataAdapter

                                ' The asset row is reloaded so its condition can change and its
                                ' MaintenanceID can be read; the maintenance start date is set to
                                ' now before the asset row is written back.
                                objAssetAdapter.Fill(objAssetDataSet, lngAssetID)
                                objAssetDataSet.eaAsset(0).ConditionID = lngSiteID
                                clsDatabaseFunctions.MaintenanceUpdateStartDate(objAssetDataSet.eaAsset(0).MaintenanceID, DateTime.Now)


                                objAssetAdapter.Update(objAssetDataSet)
                                objAssetDataSet.Dispose()
                                boolSaved = True
                                ' Runs after the asset is written, so the new due date is computed
                                ' from a record that already holds the updated condition.
                                CalculateMaintenance(lngAssetID)

                            End If

                        Next

                        ' Inputs are cleared only when at least one row was saved, so a Save with
                        ' nothing ticked keeps what the user typed.
                        If boolSaved Then
                            ClearFields()
                        End If

                    End If

                    ' Runs whether or not validation passed, so the grid is always reloaded with
                    ' the current filters and every tick is reset.
                    PopulateDG(cbLocation.Text, cbSite.Text, "", cbDepartment.Text, "", txtAsset.Text, cbType.Text, chkIsCheckedOut.Checked, False, False)

            End Select
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try




    End Sub

    ''' <summary>
    ''' Checks the inputs in order and shows only the first failure. An empty cost is set to 0 and
    ''' returns True at once, skipping the numeric check; the 0 comparisons treat an unset combo
    ''' Value as empty.
    ''' </summary>
    Private Function validateform() As Boolean
        validateform = True

        Try
            If IsDBNull(calCompletionDate.Value) = True Then
                validateform = False
                MessageBox.Show("Completion Date must not be empty")
                Exit Function
            End If


            If cbAssignedTo.Value = 0 Then
                validateform = False
                MessageBox.Show("Assigned To must not be empty")
                Exit Function
            End If

            If cbCondition.Value = 0 Then
                validateform = False
                MessageBox.Show("Condition must not be empty")
                Exit Function
            End If


            If txtCost.Text = "" Then
                txtCost.Text = CStr(0)
                Exit Function
            End If



            If IsNumeric(txtCost.Text) = False Then
                validateform = False
                MessageBox.Show("Cost must be numeric")
            End If

        Catch ex As Exception
            MessageBox.Show("Error Validate Form" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Restores the input defaults; 0 in the two combos is the "nothing chosen" value that
    ''' validateform rejects, and the completion date defaults to now.
    ''' </summary>
    Private Sub ClearFields()
        Try

            calCompletionDate.Value = DateTime.Now
            cbAssignedTo.Value = 0
            cbCondition.Value = 0
            txtCost.Text = CStr(0)
            txtDescription.Text = ""
            txtAsset.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button caption is the read state: "Read Tag" clears the asset box and starts a read,
    ''' while any other caption, the "Waiting..." set by CallRFiDMonitor, asks the worker to cancel.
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

#Region "Maintenance"
#Region "Maintenance - Calculation"
    ''' <summary>
    ''' Recomputes one asset's next maintenance date. The query returns rows only for a maintained
    ''' asset with a schedule, so otherwise nothing is updated. MaintenanceOccursTabSelected picks
    ''' the rule: 0 a fixed date, 1 weekly, 2 monthly, 3 yearly, and the result is stored at 12:00
    ''' on that day.
    ''' </summary>
    Private Sub CalculateMaintenance(ByVal lngID As Long)
        Try
            Dim strSQL As String
            Dim dsTemp As DataSet
            Dim dteTemp As DateTime
            Dim intNumber As Integer
            Dim intDay As Integer
            Dim intMonth As Integer
            Dim intDayDate As Integer
            Dim intDayOfWeek As Integer
            strSQL = "SELECT eaAsset.AssetID, eaMaintenance.MaintenanceStartDate, eaMaintenanceOccurs.MaintenanceOccursDescription, eaMaintenanceOccurs.MaintenanceOccursNoOfWeeks, eaMaintenanceOccurs.MaintenanceOccursDayOfTheWeek, eaMaintenanceOccurs.MaintenanceOccursNoOfDays, eaMaintenanceOccurs.MaintenanceOccursNoOfMonths, eaMaintenanceOccurs.MaintenanceOccursIsActive, eaMaintenanceOccurs.MaintenanceOccursUseMonthMethod1, eaMaintenanceOccurs.MaintenanceOccursTabSelected, eaAsset.AssetNextMaintenance " & _
                    "FROM eaAsset INNER JOIN eaMaintenance ON eaAsset.MaintenanceID = eaMaintenance.MaintenanceID INNER JOIN eaMaintenanceOccurs ON eaMaintenance.MaintenanceOccursID = eaMaintenanceOccurs.MaintenanceOccursID " & _
                    "WHERE (eaAsset.AssetIsMaintained = 1) AND (eaAsset.AssetID = " & lngID & ")"
            dsTemp = clsGeneralMethods.returnSQLDataset(strSQL, "table1")

            Dim i As Integer
            For i = 0 To dsTemp.Tables(0).Rows.Count - 1
                ' Case 0 takes the date from MaintenanceOccursDescription, parsed by CDate under
                ' the current culture.
                Select Case dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursTabSelected")
                    Case 0
                        dteTemp = CDate(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursDescription"))
                    Case 1
                        ' Case 1 adds NoOfWeeks times 7 days to the next Monday. The day table
                        ' gives 2 to 8 days, landing on a Monday after today, where a Sunday jumps
                        ' 8 days, to the Monday after the coming one. Example: on a Wednesday with
                        ' 2 weeks, 5 + 14 = 19 days, a Monday.
                        intNumber = CInt(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursNoOfWeeks") * 7)
                        intDay = CInt(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursDayOfTheWeek"))

                        Select Case Date.Now.DayOfWeek
                            Case DayOfWeek.Sunday
                                intDayDate = 8
                            Case DayOfWeek.Monday
                                intDayDate = 7
                            Case DayOfWeek.Tuesday
                                intDayDate = 6
                            Case DayOfWeek.Wednesday
                                intDayDate = 5
                            Case DayOfWeek.Thursday
                                intDayDate = 4
                            Case DayOfWeek.Friday
                                intDayDate = 3
                            Case DayOfWeek.Saturday
                                intDayDate = 2
                        End Select

                        dteTemp = Date.Now.AddDays(intDayDate + intNumber)

                    Case 2
                        intMonth = CInt(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursNoOfMonths"))
                        intNumber = CInt(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursNoOfDays"))
                        intDay = CInt(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursDayOfTheWeek"))
                        ' intDayDate is NoOfDays times 7 and is used only in the nonzero
                        ' day-of-week rule; any nonzero DayOfTheWeek takes that branch, and its
                        ' stored value is then overwritten.
                        intDayDate = CInt(dsTemp.Tables(0).Rows(i).Item("MaintenanceOccursNoOfDays") * 7)

                        ' Both rules start from the first of the month NoOfMonths ahead. The months
                        ' are added to the first of this month, so a run on the 31st reaches that
                        ' day even when the month ahead is shorter.
                        intDayOfWeek = Now.Day - 1
                        dteTemp = Now.AddDays(-intDayOfWeek).AddMonths(intMonth)
                        ' With DayOfTheWeek 0, the result is day NoOfDays of that month: on the 20th
                        ' or the 31st with 1 month and 5 days, the 5th of next month. A day past the
                        ' month's end gives its last day.
                        If intDay = 0 Then
                            dteTemp = dteTemp.AddDays(Math.Min(intNumber, Date.DaysInMonth(dteTemp.Year, dteTemp.Month)) - 1)
                        Else
                            ' Otherwise the count starts from that first day.

                            Select Case dteTemp.DayOfWeek
                                Case DayOfWeek.Sunday
                                    intDay = 8 + intNumber
                                Case DayOfWeek.Monday
                                    intDay = 7 + intNumber
                                Case DayOfWeek.Tuesday
                                    intDay = 6 + intNumber
                                Case DayOfWeek.Wednesday
                                    intDay = 5 + intNumber
                                Case DayOfWeek.Thursday
                                    intDay = 4 + intNumber
                                Case DayOfWeek.Friday
                                    intDay = 3 + intNumber
                                Case DayOfWeek.Saturday
                                    intDay = 2 + intNumber
                            End Select

                            ' The total added to the first is the Monday offset plus NoOfDays plus
                            ' NoOfDays times 7. Example: a first falling on Thursday with NoOfDays
                            ' 1 gives 4 + 1 + 7 = 12 days, the 13th, a Tuesday.
                            dteTemp = dteTemp.AddDays(intDay + intDayDate)

                        End If

                    ' Case 3 sets the next date one year from the moment of the save.
                    Case 3
                        dteTemp = Now.AddYears(1)
                End Select

                ' Only the date part is kept, stored at 12:00:00; the AssetID comes from the query
                ' row, so the update touches just that asset.
                strSQL = "UPDATE eaAsset SET AssetNextMaintenance = CONVERT(DATETIME, '" & Format(dteTemp, "yyyy-MM-dd") & " 12:00:00', 102) " & _
                    "WHERE(AssetID = " & dsTemp.Tables(0).Rows(i).Item("AssetID") & ")"
                clsGeneralMethods.nonquerySQL(strSQL)
            Next

        Catch ex As Exception

        End Try

    End Sub
#End Region
#End Region

End Class
