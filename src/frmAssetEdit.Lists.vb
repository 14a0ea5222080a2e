' Fills the lookup lists and history grids of the asset edit form, and reacts when the user picks
' values in them. PopulateComboBoxes binds every list, then calls PopulateForm with gAssetID. Each
' InitializeLayout handler then sizes, hides or captions columns by position, so it depends on the
' column order its data source returns. Picking a site reloads the location list. Picking a type
' fills the description labels, using a second lookup for the manufacturer. The shared values
' gAssetID, gTransactionID and gInternalCompanyID carry the current asset, the chosen maintenance
' entry and the company filter between this code and the dialogs it opens.
Partial Public Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the maintenance editor for the row the user double-clicks. The chosen id reaches
    ''' frmMaintenanceEdit only through gTransactionID, so it must be set before the dialog is
    ''' created.
    ''' </summary>
    Private Sub dgMaintenanceHistory_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgMaintenanceHistory.MouseDoubleClick
        Try
            ' If no row is active, ActiveRow is Nothing and this line throws; the catch below
            ' turns that into the "Must Select" message. A non-positive id in column 0 resets
            ' gTransactionID to 0.
            If dgMaintenanceHistory.ActiveRow.Cells(0).Value > 0 Then
                gTransactionID = dgMaintenanceHistory.ActiveRow.Cells(0).Value
            Else
                gTransactionID = 0
            End If

            ' Only a positive id opens the editor. ShowDialog blocks until the editor closes, so
            ' the grid is reloaded only after any edit has finished.
            If gTransactionID > 0 Then
                Dim f As New frmMaintenanceEdit
                f.ShowDialog()
                populateMaintenanceHistoryGrid()
            End If
        Catch ex As Exception
            MessageBox.Show("Must Select an entry from the grid.")
        End Try
    End Sub

    ''' <summary>
    ''' Loads every transaction recorded for the current asset into dgTransactionHistory.
    ''' </summary>
    Private Sub populateTransactionHistory()
        Try

            ' With no asset loaded (gAssetID 0), the grid keeps whatever it was showing.
            If gAssetID = 0 Then Exit Sub

            Dim dsTransactionHistory As DataSet
            Dim strSQL1 As String
            ' The SELECT order fixes the column positions that
            ' dgTransactionHistory_InitializeLayout relies on. They are 0 date, 1 to-location, 2
            ' from-location, 3 asset id, 4 user name, 5 comments, 6 reason and 7 type, so
            ' reordering it would mislabel the grid. The inner joins drop any transaction whose
            ' user, reason or type has no matching row.
            strSQL1 = "SELECT eaTransaction.TransactionDate, " _
                & "eaTransaction.TransactionLocationToID, " _
                & "eaTransaction.TransactionLocationFromID, " _
                & "eaTransaction.AssetID, " _
                & "xUsers.UserName, " _
                & "eaTransaction.TransactionComments, " _
                & "eaReason.ReasonDescription, " _
                & "eaTransactionTypes.TransactionTypeDescription " _
                & "FROM eaTransaction INNER JOIN " _
                & "eaAsset ON eaTransaction.AssetID = eaAsset.AssetID INNER JOIN " _
                & "xUsers ON eaTransaction.UserID = xUsers.UserID INNER JOIN " _
                & "eaReason ON eaTransaction.ReasonID = eaReason.ReasonID INNER JOIN " _
                & "eaTransactionTypes ON eaTransaction.TransactionTypeID = eaTransactionTypes.TransactionTypeID " _
                & "WHERE(eaTransaction.AssetID = " & gAssetID & ")"

            dsTransactionHistory = clsGeneralMethods.returnSQLDataset(strSQL1, "table1")
            ' The grid binds to the first table of the result, so the dataset can be disposed
            ' after DataBind while the grid keeps its reference to that table.
            dgTransactionHistory.DataSource = dsTransactionHistory.Tables(0)
            dgTransactionHistory.DataBind()
            dsTransactionHistory.Dispose()

        Catch ex As Exception
            MessageBox.Show("Error Populating populateTransactionHistory :" & ex.Message)
        End Try

    End Sub

    Private Sub dgTransactionHistory_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgTransactionHistory.InitializeLayout

        ' Makes all eight columns read-only, so the history grid is display only.
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(0).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(2).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(3).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(4).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(5).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(6).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(7).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        ' Columns 1 to 3 (the two location ids and the asset id) are hidden. Column 4, the user
        ' name, keeps its default header.
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(0).Width = 100
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Date"
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(1).Hidden = True
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(2).Hidden = True
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(3).Hidden = True
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(5).Width = 350
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Comments"
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(6).Width = 80
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Reason"
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgTransactionHistory.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Type"

    End Sub

    ''' <summary>
    ''' Binds every lookup list first and calls PopulateForm last, so the asset's values are loaded
    ''' only after all lists have their items.
    ''' </summary>
    Private Sub PopulateComboBoxes()

        PopulateDepartmentCode()
        PopulateCondition()
        PopulateSite()
        PopulateAssetType()
        PopulateWeeklyComboBox()
        PopulateMontlyDay1()
        PopulateMontlyDay2()
        PopulateMontlyDay3()
        PopulateMonthlyMonth1()
        PopulateMonthlyMonth2()
        PopulateAssignedTo()

        PopulateForm(gAssetID)
    End Sub

    Private Sub PopulateAssignedTo()
        Try
            ' Uses a typed dataset and adapter. Fill limits the contacts to the company held in
            ' gInternalCompanyID.
            Dim ds As New ValtatiaAsset.vwContactAssignedToDataSet
            Dim da As New ValtatiaAsset.vwContactAssignedToDataAdapter

            da.Fill(ds, gInternalCompanyID)

            cbAssignedTo.DataSource = ds
            cbAssignedTo.ValueMember = "ContactID"
            cbAssignedTo.DisplayMember = "ContactLastName"
            cbAssignedTo.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssignedTo :" & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Shows only the first two columns of the contact list. Columns 2 and 3 are hidden and given
    ''' zero width.
    ''' </summary>
    Private Sub cbAssignedTo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbAssignedTo.InitializeLayout
        cbAssignedTo.DisplayLayout.Bands(0).Columns(0).Width = 150
        cbAssignedTo.DisplayLayout.Bands(0).Columns(1).Width = 150
        cbAssignedTo.DisplayLayout.Bands(0).Columns(2).Width = 0
        cbAssignedTo.DisplayLayout.Bands(0).Columns(2).Hidden = True
        cbAssignedTo.DisplayLayout.Bands(0).Columns(3).Width = 0
        cbAssignedTo.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    Private Sub PopulateAssetType()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.AssetTypeGetDataset("", "")
            cbType.DataSource = ds
            cbType.ValueMember = "AssetTypeID"
            cbType.DisplayMember = "AssetTypeName"
            cbType.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateAssetType :" & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Shows only columns 1 and 2 of the asset type list and hides columns 0 and 3 to 11. The
    ''' handler therefore expects at least twelve columns, and fewer would throw here.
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
    ''' Fills the type detail labels for the selected asset type in two steps. First the type row
    ''' gives the description, model, category and manufacturer id. Then that id is used to look up
    ''' the manufacturer's company name.
    ''' </summary>
    Private Sub cbType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbType.ValueChanged
        Dim dsType As DataSet = Nothing
        Dim intManufacturerID As Long = 0

        Try
            dsType = New ValtatiaAsset.sAssetTypeStringReturnDataSet
            Dim adapter As New ValtatiaAsset.sAssetTypeStringReturnDataAdapter
            ' The selected type's value is the filter for this lookup.
            adapter.Fill(dsType, cbType.Value)

            ' If the type has no matching row, the handler leaves early and the labels keep their
            ' previous text; the Finally block still runs.
            If dsType.Tables(0).Rows.Count = 0 Then Exit Sub

            txtAssetTypeDescription.Text = cbType.Text
            lblDescription.Text = dsType.Tables(0).Rows(0)("AssetTypeDescription")
            lblModel.Text = dsType.Tables(0).Rows(0)("AssetTypeModel")
            lblCategory.Text = dsType.Tables(0).Rows(0)("AssetCategoryDescription")
            intManufacturerID = dsType.Tables(0).Rows(0)("AssetManufacturerID")
            ' dsType is cleared and then reused to hold the company lookup, so a single Dispose in
            ' Finally covers both steps.
            dsType.Clear()

            dsType = New ValtatiaAsset.xCompaniesDataSet
            Dim companiesAdapter As New ValtatiaAsset.xCompaniesDataAdapter
            companiesAdapter.Fill(dsType, intManufacturerID)

            ' Rows(0) is read without a count check. If the manufacturer has no company row, this
            ' throws and the "Error Changing Type Labels" message appears with the other labels
            ' already updated.
            lblManufacturer.Text = dsType.Tables(0).Rows(0)("CompanyName")


        Catch ex As Exception
            MessageBox.Show("Error Changing Type Labels: " & ex.Message)

        Finally
            dsType.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the location list to only the locations of the given site. cbSite_ValueChanged calls
    ''' it each time the site changes.
    ''' </summary>
    Private Sub PopulateLocation(intSiteID As Long)
        Try
            Dim ds As DataSet = clsDatabaseFunctions.LocationGetDataset("", intSiteID)
            cbLocation.DataSource = ds
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"
            cbLocation.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateLocation :" & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Leaves columns 2 and 3 visible and hides columns 0, 1 and 4.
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
    Private Sub PopulateCondition()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.ConditionGetDataset("", True)
            cbCondition.DataSource = ds
            cbCondition.ValueMember = "ConditionID"
            cbCondition.DisplayMember = "ConditionDescription"
            cbCondition.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateCondition :" & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Hides columns 0 and 2, so only the condition column at position 1 is shown.
    ''' </summary>
    Private Sub cbCondition_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbCondition.InitializeLayout
        cbCondition.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbCondition.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbCondition.DisplayLayout.Bands(0).Columns(1).Width = 150
        cbCondition.DisplayLayout.Bands(0).Columns(2).Width = 100
        cbCondition.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub PopulateDepartmentCode()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.DepartmentGetDataset("")
            cbDeptCode.DataSource = ds
            cbDeptCode.ValueMember = "DepartmentID"
            cbDeptCode.DisplayMember = "DepartmentName"
            cbDeptCode.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateDepartmentCode :" & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Hides the id column at position 0 and shows columns 1 and 2.
    ''' </summary>
    Private Sub cbDeptCode_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbDeptCode.InitializeLayout
        cbDeptCode.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbDeptCode.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbDeptCode.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbDeptCode.DisplayLayout.Bands(0).Columns(2).Width = 150
    End Sub

    Private Sub PopulateSite()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = ds
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Shows columns 1 and 2 and hides columns 0 and 3.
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
    ''' Reloads the locations whenever the site changes, so the location list always belongs to the
    ''' selected site.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        Dim lngSiteID As Long
        ' TryParse leaves lngSiteID at 0 when the value is empty or not numeric, so the list is
        ' filtered by 0. A value of "7" gives 7.
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation(lngSiteID)
        ' Clears the location choice so a location from the previous site cannot stay selected.
        cbLocation.Value = ""
    End Sub
    ''' <summary>
    ''' Builds a one-column table of week counts, 1 to 52, in memory.
    ''' </summary>
    Private Sub PopulateWeeklyComboBox()
        Dim dt As DataTable = New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim i As Long

        dc = New DataColumn("Week")

        Try
            ' The column is typed Long, so the string written for each row is stored as a number.
            ' The value and the display text both come from this one column, so the selected value
            ' is the count itself.
            dc.DataType = GetType(Long)
            dt.Columns.Add(dc)

            For i = 1 To 52

                dr = dt.NewRow
                dr("Week") = i.ToString
                dt.Rows.Add(dr)

            Next

            cbNoOfWeeks.DataSource = dt
            cbNoOfWeeks.ValueMember = "Week"
            cbNoOfWeeks.DisplayMember = "Week"
            cbNoOfWeeks.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error PopulateWeeklyComboBox :" & ex.Message)
        End Try

    End Sub

    Private Sub cbNoOfWeeks_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbNoOfWeeks.InitializeLayout
        cbNoOfWeeks.DisplayLayout.Bands(0).Columns(0).Width = 50
    End Sub

    ''' <summary>
    ''' Calls UpdateWeekly on every change of the week count.
    ''' </summary>
    Private Sub cbNoOfWeeks_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNoOfWeeks.ValueChanged
        UpdateWeekly()

    End Sub
    ''' <summary>
    ''' Builds a one-column table of day numbers, 1 to 31, with the same typed Long column. Value
    ''' and display are the same, so the selected value is the day itself.
    ''' </summary>
    Private Sub PopulateMontlyDay1()
        Dim dt As DataTable = New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim i As Long

        dc = New DataColumn("Day")

        Try
            dc.DataType = GetType(Long)
            dt.Columns.Add(dc)

            For i = 1 To 31

                dr = dt.NewRow
                dr("Day") = i.ToString
                dt.Rows.Add(dr)

            Next

            cbMonthlyDay1.DataSource = dt
            cbMonthlyDay1.ValueMember = "Day"
            cbMonthlyDay1.DisplayMember = "Day"
            cbMonthlyDay1.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error PopulateMontlyDay1 :" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Builds a one-column table of month numbers, 1 to 12, with the same pattern: a Long column
    ''' where value equals display.
    ''' </summary>
    Private Sub PopulateMonthlyMonth1()
        Dim dt As DataTable = New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim i As Long

        dc = New DataColumn("Month")

        Try
            dc.DataType = GetType(Long)
            dt.Columns.Add(dc)

            For i = 1 To 12

                dr = dt.NewRow
                dr("Month") = i.ToString
                dt.Rows.Add(dr)

            Next

            cbMonthlyMonth1.DataSource = dt
            cbMonthlyMonth1.ValueMember = "Month"
            cbMonthlyMonth1.DisplayMember = "Month"
            cbMonthlyMonth1.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error PopulateMontlyDay1 :" & ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' Builds the same 1 to 12 month table as PopulateMonthlyMonth1, but as a separate DataTable
    ''' instance bound to cbMonthlyMonth2, so the two month lists do not share a data source.
    ''' </summary>
    Private Sub PopulateMonthlyMonth2()
        Dim dt As DataTable = New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim i As Long

        dc = New DataColumn("Month")

        Try
            dc.DataType = GetType(Long)
            dt.Columns.Add(dc)

            For i = 1 To 12

                dr = dt.NewRow
                dr("Month") = i.ToString
                dt.Rows.Add(dr)

            Next

            cbMonthlyMonth2.DataSource = dt
            cbMonthlyMonth2.ValueMember = "Month"
            cbMonthlyMonth2.DisplayMember = "Month"
            cbMonthlyMonth2.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error PopulateMonthlyMonth2 :" & ex.Message)
        End Try

    End Sub

End Class
