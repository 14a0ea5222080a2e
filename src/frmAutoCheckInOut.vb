' Runs a hands-free check-in and check-out screen in which a BackgroundWorker waits on a serial
' scanner and hands each scanned code to DataCapture. DataCapture either switches mode on the
' command codes "check out" and "check in", or adds the code to a list and requeries the asset
' grid. That list, kept in strSearcAssetNo between scans, is what PopulateDG turns into an OR'd
' WHERE clause, and btnClear resets it. Checking out walks the grid's Selected column, validates
' the borrower and due date, and writes one transaction per ticked row through doCheckOut. The
' scanner loop restarts itself from the completion handler while the form is visible, and
' FormClosing closes the port.
Imports ValtatiaAsset

Public Class frmAutoCheckInOut

#Region "Variables"
    ''' <summary>
    ''' -1 means no action has been chosen, 1 is check out and 2 is check in; DataCapture refuses
    ''' asset codes while it is -1.
    ''' </summary>
    Private intMode As Integer = -1
    ''' <summary>
    ''' Codes scanned since the last reset, joined with "::", e.g. "A1::A2"; PopulateDG both grows
    ''' and reads it.
    ''' </summary>
    Private strSearcAssetNo As String
    ''' <summary>
    ''' Passed as boolIsChecked to PopulateDG: False in check-out mode lists assets not checked out,
    ''' True in check-in mode lists checked-out ones.
    ''' </summary>
    Private boolDisplayStatuse As Boolean
    ''' <summary>
    ''' Replaced with a new port object at the start of every read cycle, so it always refers to the
    ''' current cycle's port.
    ''' </summary>
    Private scanner As clsScannerSerialPort
#End Region

#Region "ScannerMonitor Thread"
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below wire its DoWork and RunWorkerCompleted
    ''' events.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Starts one read cycle; it is called once at load and then again after every completed read,
    ''' which forms the scan loop.
    ''' </summary>
    Private Sub CallScannerMonitor()
        Try
            Application.DoEvents()
            ' The port object is made here, on the form's thread, so StopThread always closes
            ' the one the next read uses.
            scanner = New clsScannerSerialPort()
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()

        Catch ex As Exception
            ' RunWorkerAsync throws if the worker is still busy; that case ends up here and is
            ' only logged.
            LogError("frmCheckOut - CallScannerMonitor:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the current port before disposing the worker so no read is left holding the port;
    ''' called when the form closes.
    ''' </summary>
    Private Sub StopThread()
        If scanner IsNot Nothing Then scanner.Close()
        BackgroundWorker1.Dispose()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Do some time-consuming work on this thread.
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' RunWorkerAsync is called with no argument, so e.Argument is Nothing and CStr turns it
        ' into an empty string.
        e.Result = Me.WaitForSerialData(CStr(e.Argument), worker, e)
    End Sub

    ''' <summary>
    ''' Raised back on the form's thread, so unlike DoWork it can update txtAsset and the grid.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If Not (e.Error Is Nothing) Then
                ' A read error is shown to the user, and the loop still restarts below.
                MsgBox(e.Error.Message)
            ElseIf e.Cancelled Then
                ' Next, handle the case where the user canceled   
                ' the operation.   
                ' Note that due to a race condition in   
                ' the DoWork event handler, the Cancelled  
                ' flag may not have been set, even though  
                ' CancelAsync was called.  
            Else
                Dim strAssetNo = CStr(e.Result)
                If Not String.IsNullOrEmpty(strAssetNo) Then
                    ' Control characters from the scanner are stripped before the code reaches the
                    ' text box and DataCapture.
                    txtAsset.Text = clsGeneralMethods.StripControlChars(strAssetNo, False)
                    DataCapture(txtAsset.Text)
                End If
            End If

            ' Restarts the scan loop after every outcome; once the form is hidden no new read is
            ' started. Exceptions here are swallowed.
            If Me.Visible Then CallScannerMonitor()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This runs on the worker thread and must not touch controls. Its return value becomes
    ''' e.Result. Both parameters are unused; the port object is the one CallScannerMonitor made.
    ''' </summary>
    Public Function WaitForSerialData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String
        Dim c As clsScannerSerialPort = scanner
        ' Whatever MonitorSerialPort returns is passed straight through; an empty or Nothing
        ' result makes the completion handler skip DataCapture.
        Dim strValue = c.MonitorSerialPort()
        Return strValue
    End Function
#End Region

#Region "Grid Events"
    ''' <summary>
    ''' Column indexes follow the SELECT order in PopulateDG: 0 is AssetID and 8 is AssetIsDisposed,
    ''' both hidden, and 10 is the appended Selected column, which is left editable so rows can be
    ''' ticked.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Try
            dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
            dg.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
            dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
            dg.DisplayLayout.Bands(0).Columns(1).Width = 50
            dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset No"
            dg.DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(2).Width = 100
            dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"
            dg.DisplayLayout.Bands(0).Columns(2).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(3).Width = 100
            dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Site"
            dg.DisplayLayout.Bands(0).Columns(3).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(4).Width = 60
            dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Location"
            dg.DisplayLayout.Bands(0).Columns(4).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(5).Width = 60
            dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Condition"
            dg.DisplayLayout.Bands(0).Columns(5).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(6).Width = 80
            dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Department"
            dg.DisplayLayout.Bands(0).Columns(6).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(7).Width = 50
            dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Category"
            dg.DisplayLayout.Bands(0).Columns(7).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(8).Hidden = True
            dg.DisplayLayout.Bands(0).Columns(9).Width = 50
            dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Checked Out"
            dg.DisplayLayout.Bands(0).Columns(9).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            dg.DisplayLayout.Bands(0).Columns(10).Width = 50
        Catch ex As Exception
            ' Any layout failure shows only this fixed message and is not logged.
            MessageBox.Show("init")
        End Try
    End Sub


#End Region

#Region "Population"
    ''' <summary>
    ''' Adds strAssetNo to the scanned list, builds one query for every listed code, filtered to
    ''' non-disposed assets with the requested checked-out state, and binds the result to dg with
    ''' each row's Selected set to boolSelected.
    ''' </summary>
    Private Sub PopulateDG(ByVal strAssetNo As String, ByVal boolIsChecked As Boolean, ByVal boolSelected As Boolean)
        Dim blnSelection As Boolean = boolSelected
        Dim strFilter As String
        Dim strWhereStatement As String = ""
        strFilter = ""
        Try
            ' CInt(True) is -1 in VB, so Math.Abs gives 1; True yields "AssetIsCheckedOut = 1" and
            ' False yields "= 0".
            strFilter = "(eaAsset.AssetIsDisposed = 0) AND (eaAsset.AssetIsCheckedOut = " & Math.Abs(CInt(boolIsChecked)) & ")"
            ' The first code is stored without a separator, so the list never starts with "::".
            If String.IsNullOrEmpty(strSearcAssetNo) Then
                strSearcAssetNo = strAssetNo
            Else
                ' The match needs the leading "::", so only entries after the first are tested, and
                ' the trailing "::" keeps a code from matching a longer one that it begins.
                ' Text compare ignores case. On a repeat the method returns without querying
                ' again.
                If InStr(strSearcAssetNo & "::", "::" & strAssetNo & "::", CompareMethod.Text) > 0 Then
                    Return
                Else
                    strSearcAssetNo &= "::" & strAssetNo
                End If

            End If
            If Not String.IsNullOrEmpty(strSearcAssetNo) Then
                Dim strAssets() As String
                ' Every listed code becomes its own clause, so the grid shows all assets scanned
                ' since the last reset, not just the newest one.
                strAssets = Split(strSearcAssetNo, "::")
                For intCount = 0 To strAssets.Length - 1

                    If String.IsNullOrEmpty(strWhereStatement) Then
                        ' Quotes are doubled so the code stays inside the SQL literal, and the
                        ' code is matched exactly.
                        strWhereStatement = "WHERE (eaAsset.AssetNo = N'" + Replace(strAssets(intCount), "'", "''") + "') AND " & strFilter
                    Else
                        ' SQL binds AND tighter than OR, so the status filter is repeated after
                        ' each code to keep every "(code) AND filter" group separate. Two codes A1
                        ' and A2 give "WHERE (AssetNo = N'A1') AND f OR (AssetNo = N'A2')
                        ' AND f".
                        strWhereStatement &= " OR (eaAsset.AssetNo = N'" + Replace(strAssets(intCount), "'", "''") + "') AND " & strFilter
                    End If

                Next
            Else
                ' Reached only when both the list and strAssetNo are empty; the grid then shows
                ' every asset matching the status filter.
                strWhereStatement = "WHERE " & strFilter
            End If


            ' The inner joins drop any asset that lacks a matching type, location, site,
            ' condition, department or category row.
            Dim strSQL As String = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAssetType.AssetTypeDescription, eaSite.SiteDescription, eaLocation.LocationDescription, eaCondition.ConditionDescription, xDepartment.DepartmentName," & _
                 " eaAssetCategory.AssetCategoryDescription, eaAsset.AssetIsDisposed, eaAsset.AssetIsCheckedOut FROM eaAsset INNER JOIN " & _
                 "eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN " & _
                 "eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN " & _
                 "eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN " & _
                 "eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID INNER JOIN " & _
                 "xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN " & _
                 "eaAssetCategory ON eaAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID " & strWhereStatement

            ' Runs after the WHERE clause is built, so the query still uses the code; the list is
            ' then emptied and the next scan starts a fresh one. The test is a case-insensitive
            ' substring match.
            If InStr(strSearcAssetNo, "CyrofenAssetSystem", CompareMethod.Text) > 0 Then
                strSearcAssetNo = ""
            End If
            Dim dataset = clsGeneralMethods.returnSQLDataset(strSQL, "table")
            Application.DoEvents()
            Threading.Thread.Sleep(100)
            ' Selected is appended after the query, so it lands at column index 10; ItemClick
            ' reads it by name to decide which rows to check out.
            dataset.Tables(0).Columns.Add("Selected", blnSelection.GetType)
            For Each dr As DataRow In dataset.Tables(0).Rows()
                dr("Selected") = blnSelection
            Next
            dg.DataSource = dataset.Tables(0)
            Threading.Thread.Sleep(100)
        Catch ex As Exception
            ' On failure the grid keeps whatever it showed before.
            LogError("frmAutoCheckInOut - PopulateDG:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the contact source from the option set's text: "Employee" loads employees and any
    ''' other value loads customers.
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
            ' Empty strings are passed for all three arguments of the customer lookup.
            Dim dataset = clsDatabaseFunctions.ContactGetCustomerContactDataset("", "", "")
            cbCheckedOutTo.DataSource = dataset.Tables(0)
            cbCheckedOutTo.ValueMember = "ContactID"
            cbCheckedOutTo.DisplayMember = "ContactLastName"
            cbCheckedOutTo.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateCustomers:" & ex.Message)
        End Try
    End Sub

    Private Sub PopulateEmployees()
        Try
            Dim dataset = clsDatabaseFunctions.ContactGetEmployees()
            cbCheckedOutTo.DataSource = dataset.Tables(0)
            cbCheckedOutTo.ValueMember = "ContactID"
            cbCheckedOutTo.DisplayMember = "ContactLastName"
            cbCheckedOutTo.DataBind()
        Catch ex As Exception
            LogError("frmCheckOut - PopulateEmployees:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first two contact columns stay visible; doCheckOut reads the first one by index to
    ''' build the borrower's name.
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
#End Region

#Region "Buttons"
    ''' <summary>
    ''' The selection dialogs return their choice through shared ApplicationVariables IDs; a
    ''' non-zero ID is copied into the combo and then reset to 0 so it is not reused.
    ''' </summary>
    Private Sub btnAssignedTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignedTo.Click
        If osCheckedOutTo.Value = "Employee" Then
            Dim frmSelect As New frmEmployeeSelect
            frmSelect.ShowDialog()
            If Not ApplicationVariables.gEmployeeID = 0 Then
                cbCheckedOutTo.Value = ApplicationVariables.gEmployeeID
                ApplicationVariables.gEmployeeID = 0
            End If
        Else
            ' Cleared before the dialog, so only an ID set during this dialog is copied into the
            ' combo.
            ApplicationVariables.gCustomerID = 0
            Dim frmSelect As New frmCustomerSelect
            frmSelect.ShowDialog()
            If Not ApplicationVariables.gCustomerID = 0 Then
                cbCheckedOutTo.Value = ApplicationVariables.gCustomerID
                ApplicationVariables.gCustomerID = 0
            End If
        End If

    End Sub

#Region "Grid Navigation"
    ''' <summary>
    ''' These navigation buttons act only when the grid has two or more rows; the position text is
    ''' 1-based, e.g. ActiveRow index 0 of 5 rows reads "1 of 5".
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then

                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridStart_Click:" & ex.Message)
        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridPrevious_Click:" & ex.Message)
        End Try
    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridNext_Click:" & ex.Message)
        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmCheckOut - btnGridFinalRecord_Click:" & ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Goes down the same path as a scan, so typing "check out", "check in" or "setup" works too.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        DataCapture(txtAsset.Text)
    End Sub

    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Empties the list, then PopulateDG stores the passed code as the new first entry and queries
    ''' for not-checked-out assets with no rows ticked.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        strSearcAssetNo = ""
        PopulateDG("WelledorAssetSystem", False, False)
    End Sub
#End Region

#Region "CheckOut Methods"
    ''' <summary>
    ''' Records one check-out for a single asset: it saves the due date and inserts a transaction,
    ''' asking for confirmation first when the due date is past the asset type's allowed length.
    ''' </summary>
    Private Sub doCheckOut(ByVal intCurrentAssetId As Long)

        Try
            'UPDATE Asset Table
            Dim intAssetID As Long = intCurrentAssetId
            Dim intUserId As Long = ApplicationVariables.gUserID
            Dim strOtherData As String = txtNotes.Text
            Dim intEmployeeID As Long = 0
            Dim intCustomerID As Long = 0
            Dim intLocationID As Long = 0
            Dim intSiteID As Long = 0
            Dim strCheckedOutTo As String = ""
            Dim strCheckInOutUnitYearMonth As String = ""
            Dim intCheckOutPeriod As Long = 1
            ' Joins the selected row's first column with the combo's displayed text, e.g. "Ann"
            ' and "Lee" give "Ann Lee", for the transaction note.
            Dim strCheckedOutToExtra As String = cbCheckedOutTo.SelectedRow.Cells(0).Text & " " & cbCheckedOutTo.Text
            Dim dateCheckedOutTill As Date = calDateDue.Value
            strOtherData = "Item was Checked Out To " & strCheckedOutToExtra & _
                        "-Until " & dateCheckedOutTill & " -" & clsGeneralMethods.CleanInput(txtNotes.Text)
            ' Within the allowed length the save and insert happen with no prompt; otherwise the
            ' same two calls run only after the user clicks OK.
            If CheckIfAmountOfDaysAllowed(intAssetID, dateCheckedOutTill) Then
                clsGeneralMethods.SaveDateCheckedOut(intAssetID, dateCheckedOutTill)

                ' Employee, customer, site and location IDs are passed as 0 and the period as 1;
                ' the borrower goes in through the option-set value and the combo value in the
                ' last two arguments.
                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(3), System.DateTime.Now, intSiteID, intLocationID, intAssetID, _
                                                        intUserId, intCheckOutPeriod, strOtherData, intEmployeeID, intCustomerID, _
                                                            strCheckInOutUnitYearMonth, strCheckedOutTo, _
                                                        osCheckedOutTo.Value, cbCheckedOutTo.Value)
            Else
                'ask the user if they want to continue then continue
                Dim intresult As Long = CLng(MsgBox("This exceeds the normal Checkout for this Asset. Proceed?", MsgBoxStyle.OkCancel, "Checking Out Asset"))
                ' Cancel writes nothing and throws nothing, so the caller counts the row as done.
                Select Case intresult
                    Case MsgBoxResult.Ok
                        clsGeneralMethods.SaveDateCheckedOut(intAssetID, dateCheckedOutTill)

                        clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(3), System.DateTime.Now, intSiteID, intLocationID, intAssetID, _
                                                                        intUserId, intCheckOutPeriod, strOtherData, intEmployeeID, intCustomerID, _
                                                                            strCheckInOutUnitYearMonth, strCheckedOutTo, _
                                                                        osCheckedOutTo.Value, cbCheckedOutTo.Value)
                End Select
            End If
        Catch ex As Exception

            LogError("frmCheckOut - doCheckOut:" & ex.Message)
            ' Rethrown after logging so the ItemClick loop can mark the batch as failed.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Compares the days from now to the due date with the asset type's AssetTypeCheckoutLength,
    ''' e.g. a length of 7 with a due date 10 days away returns False, while exactly 7 days returns
    ''' True.
    ''' </summary>
    Private Function CheckIfAmountOfDaysAllowed(ByVal intAssetID As Long, ByVal dateCheckedOutTill As Date) As Boolean
        ' True is the default, so if the lookups below fail the check passes and only a log entry
        ' is left.
        CheckIfAmountOfDaysAllowed = True
        Dim datasetAsset As New eaAssetDataSet
        Dim dataadapterAsset As New eaAssetDataAdapter
        Dim datasetAssetType As New eaAssetTypeDataSet
        Dim dataadapterAssetType As New eaAssetTypeDataAdapter
        Dim lngAssetTypeID As Long = 0
        Dim lngAssetCheckoutLength As Long = 0
        Dim lngAssetCheckedOutDays As Long = 0
        Try
            dataadapterAsset.Fill(datasetAsset, intAssetID)
            ' Both fills expect at least one row; an empty result throws and falls to the catch
            ' with the default True.
            lngAssetTypeID = datasetAsset.eaAsset(0).AssetTypeID

            dataadapterAssetType.Fill(datasetAssetType, lngAssetTypeID)
            lngAssetCheckoutLength = datasetAssetType.eaAssetType(0).AssetTypeCheckoutLength

            lngAssetCheckedOutDays = clsGeneralMethods.GetNumberOfDaysBetween(Date.Now, dateCheckedOutTill)
            If lngAssetCheckoutLength < lngAssetCheckedOutDays Then
                CheckIfAmountOfDaysAllowed = False
            Else
                CheckIfAmountOfDaysAllowed = True
            End If
        Catch ex As Exception
            ' Errors are logged only; the result stays at whatever was last assigned.
            LogError("frmCheckOut - CheckIfAmountOfDaysAllowed:" & ex.Message)
        Finally
            datasetAsset.Dispose()
            datasetAssetType.Dispose()
        End Try
    End Function
#End Region

#Region "Form Events"
    ''' <summary>
    ''' Closes the scanner port when the form shuts so the next read cycle cannot keep it open.
    ''' </summary>
    Private Sub frmAutoCheckInOut_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub

    ''' <summary>
    ''' Resets the shared asset ID, defaults to employees and today's date, loads the grid, and only
    ''' then starts the scanner loop.
    ''' </summary>
    Private Sub frmAutoCheckInOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'SET UP FORM
        lblStatus.Visible = False
        txtAsset.Focus()
        ApplicationVariables.gAssetID = 0
        osCheckedOutTo.Value = "Employee"
        calDateDue.Value = Date.Now
        ' The list is empty at load, so this code becomes the query's only clause; PopulateDG then
        ' empties the list again because the code matches its reset text.
        PopulateDG("CyrofenAssetSystem", True, True)
        CallScannerMonitor()
    End Sub

    ''' <summary>
    ''' Reloads the combo from the other contact source and clears the typed text so no name from
    ''' the previous source is left in it.
    ''' </summary>
    Private Sub osCheckedOutTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles osCheckedOutTo.ValueChanged
        PopulateCheckedOutTo()
        cbCheckedOutTo.Text = ""

    End Sub

#End Region

    ''' <summary>
    ''' Only the "Check Out" item is acted on; every other item text falls through the Select Case
    ''' and does nothing.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Text
                Case "Check Out"
                    Dim lngAssetID As Long = 0
                    Dim boolFailed As Boolean = False
                    If validateForm() Then
                        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In dg.Rows
                            ' Each ticked row is checked out on its own, and a failure is caught
                            ' per row so the remaining rows are still processed.
                            If row.Cells.Item("Selected").Value = True Then
                                lngAssetID = CLng(row.Cells.Item(0).Value)
                                Try
                                    doCheckOut(lngAssetID)
                                    ' Shown after any row succeeds, even if a later row fails.
                                    lblStatus.Visible = True
                                Catch exCheckOut As Exception
                                    boolFailed = True
                                End Try

                            End If

                        Next
                        ' The fields are cleared only if no row failed, so after a failure the
                        ' borrower and date stay in place for a retry.
                        If Not boolFailed Then ClearFields()
                    End If
            End Select
        Catch ex As Exception
            LogError("frmCheckOut - UltraExplorerBar1_ItemClick:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a borrower is chosen and a due date is set, showing a message for the
    ''' first check that fails.
    ''' </summary>
    Private Function validateForm() As Boolean
        validateForm = True
        Try
            ' A combo value of 0 means no borrower, which is also the value ClearFields resets it
            ' to.
            If cbCheckedOutTo.Value = 0 Then
                validateForm = False
                MessageBox.Show("Must Select someone to check out to ")
                Exit Function
            End If

            If calDateDue.Value Is System.DBNull.Value Then
                validateForm = False
                MessageBox.Show("Must Select a Date ")
            End If
        Catch ex As Exception
            LogError("frmCheckOut - validateForm:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Resets the borrower, due date and notes after a successful batch; the grid and the scanned
    ''' list are kept.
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

    ''' <summary>
    ''' Interprets one scanned or typed code: "setup" opens the port configuration dialog, "check
    ''' out" and "check in" set the mode, an empty code clears the mode, and any other code is
    ''' treated as an asset to add to the grid.
    ''' </summary>
    Private Sub DataCapture(ByVal strAssetCode As String)
        Try
            ' Compared in lower case, so "SETUP" and "Setup" also open the dialog; this branch
            ' leaves txtAsset as it is.
            If LCase(strAssetCode) = "setup" Then
                Dim ScaanerSerialPortConfiguration As New frmScannerSerialPortConfiguration
                ScaanerSerialPortConfiguration.ShowDialog()
            Else
                If String.IsNullOrEmpty(strAssetCode) Then
                    ' An empty code resets the mode, so the next asset scan asks for an action
                    ' again.
                    intMode = -1
                Else
                    If LCase(strAssetCode) = "check out" Then
                        intMode = 1
                        Me.Text = "Auto Mode : Check Out"
                        boolDisplayStatuse = False
                    ElseIf LCase(strAssetCode) = "check in" Then
                        intMode = 2
                        Me.Text = "Auto Mode : Check In"
                        boolDisplayStatuse = True
                    Else
                        ' No asset is looked up until a mode command has been scanned.
                        If intMode = -1 Then
                            MessageBox.Show("Need to select Action")
                        Else
                            'POPULATE THE GRID
                            PopulateDG(strAssetCode, boolDisplayStatuse, True)
                            ' The position text is set only for a non-empty grid; it always starts
                            ' at the first row.
                            If dg.Rows.Count > 0 Then txtGridLocation.Text = 1 & " of " & dg.Rows.Count
                        End If
                    End If

                    ' Cleared after every non-empty code, commands included, so the box is ready
                    ' for the next scan.
                    txtAsset.Text = ""
                End If
            End If

        Catch ex As Exception
            ' Errors here are shown to the user rather than logged.
            MessageBox.Show("Error--" & ex.Message)

        End Try

    End Sub


End Class
