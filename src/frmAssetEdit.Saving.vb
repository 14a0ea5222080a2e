' Saves, validates, clears and displays the asset being edited, using the shared values gAssetID
' (0 for an unsaved asset), gAssetNo, gMaintenanceID, gOccursID and gAssetPicture. ValidateForm
' writes cleaned input back into the text boxes and checks the lookups in a fixed order, and
' SaveAsset reads those same controls. For a new asset, SaveAsset inserts the asset, reads its ID
' back by asset number, creates an occurrence row and a maintenance row, then stores the
' maintenance key on the asset. An existing asset is updated in place, and both paths end by
' inserting or updating depreciation. The populate methods bind datasets keyed by gAssetID to
' grids whose InitializeLayout handlers lock, hide and caption columns by position.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaAsset
Imports Infragistics.Win

Partial Public Class frmAssetEdit
    Inherits System.Windows.Forms.Form

#Region " Private Methods "
    ''' <summary>
    ''' Save All Asset Data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveAsset()
        Try
            ' A gAssetID of 0 marks an asset not yet stored; the insert path creates the asset, an
            ' occurrence and a maintenance row in that order because each later row needs the key
            ' of the one before.
            If gAssetID = 0 Then
                ' gMaintenanceID here still holds whatever value it had before, because the real
                ' key only exists after the maintenance insert below; that is why this branch ends
                ' with an AssetUpdate. The next-date text is sent only on insert.
                clsDatabaseFunctions.AssetInsert(cbLocation.Value, cbDeptCode.Value, txtSerialNo.Text, cbCondition.Value, txtAdditionalInfo.Text, gMaintenanceID, txtUserDefined1.Text, txtUserDefined2.Text, txtUserDefined3.Text, txtUserDefined4.Text, txtUserDefined5.Text, txtUserDefined6.Text, txtUserDefined7.Text, txtUserDefined8.Text, txtUserDefined9.Text, txtUserDefined10.Text, _
                                                 calUserDefined11.Value, calUserDefined12.Value, calUserDefined13.Value, calUserDefined14.Value, calUserDefined15.Value, txtAssetNo.Text, cbType.Value, False, gAssetPicture, chkMaintainAsset.Checked, txtNextDate.Text)

                ' The new key is found by looking the asset up by its number; if anything other
                ' than exactly one row comes back, gAssetID stays 0 and the inserts that follow
                ' are keyed to "0".
                Dim dsAsset As DataSet = clsDatabaseFunctions.AssetGetDataset(txtAssetNo.Text, False)
                If dsAsset.Tables(0).Rows.Count = 1 Then
                    gAssetID = dsAsset.Tables(0).Rows.Item(0).Item(0)
                End If
                dsAsset = Nothing

                ' The occurrence insert does not hand back its key, so it is fetched by asset in
                ' the next step.
                clsDatabaseFunctions.MaintenanceOccursInsert(gAssetID.ToString, 0, 0, 0, 0, True, True, 1)

                dsAsset = clsDatabaseFunctions.MaintenanceOccursGetDataset(gAssetID.ToString)
                ' Every occurrence row for the asset is visited and each one overwrites gOccursID,
                ' so the last row the dataset returns wins.
                For Each dr As DataRow In dsAsset.Tables(0).Rows
                    gOccursID = dr("MaintenanceOccursID")
                Next
                dsAsset = Nothing

                ' Creates a maintenance row for the occurrence just found, with empty text, a zero
                ' and the current time for all three dates.
                clsDatabaseFunctions.MaintenanceInsert(gOccursID, "", 0, System.DateTime.Now, System.DateTime.Now, System.DateTime.Now, "", True)

                'Get Latest MaintenanceID
                Dim myMaintenance As sMaintenanceDataSet
                Dim myMaintenanceAdapter As sMaintenanceDataAdapter

                myMaintenance = New sMaintenanceDataSet
                myMaintenanceAdapter = New sMaintenanceDataAdapter

                ' Takes the key of the first maintenance row filled for that occurrence; an empty
                ' result throws on index 0 and ends in the Catch.
                myMaintenanceAdapter.Fill(myMaintenance, CInt(gOccursID))
                gMaintenanceID = myMaintenance.eaMaintenance(0).MaintenanceID

                'Update asset with maintenanceID
                clsDatabaseFunctions.AssetUpdate(gAssetID, cbLocation.Value, cbDeptCode.Value, txtSerialNo.Text, cbCondition.Value, txtAdditionalInfo.Text, gMaintenanceID, txtUserDefined1.Text, txtUserDefined2.Text, txtUserDefined3.Text, txtUserDefined4.Text, txtUserDefined5.Text, txtUserDefined6.Text, txtUserDefined7.Text, txtUserDefined8.Text, txtUserDefined9.Text, txtUserDefined10.Text, _
                        calUserDefined11.Value, calUserDefined12.Value, calUserDefined13.Value, calUserDefined14.Value, calUserDefined15.Value, txtAssetNo.Text, cbType.Value, False, gAssetPicture, chkMaintainAsset.Checked)

            Else
                ' An existing asset is updated in place with the current gMaintenanceID, and
                ' maintenance details are saved only when the maintain box is ticked.
                clsDatabaseFunctions.AssetUpdate(gAssetID, cbLocation.Value, cbDeptCode.Value, txtSerialNo.Text, cbCondition.Value, txtAdditionalInfo.Text, gMaintenanceID, txtUserDefined1.Text, txtUserDefined2.Text, txtUserDefined3.Text, txtUserDefined4.Text, txtUserDefined5.Text, txtUserDefined6.Text, txtUserDefined7.Text, txtUserDefined8.Text, txtUserDefined9.Text, txtUserDefined10.Text, _
                        calUserDefined11.Value, calUserDefined12.Value, calUserDefined13.Value, calUserDefined14.Value, calUserDefined15.Value, txtAssetNo.Text, cbType.Value, False, gAssetPicture, chkMaintainAsset.Checked)

                If chkMaintainAsset.Checked Then SaveMaintenance()
            End If

            ' Empty period text means 0; non-numeric text makes CInt throw, which the Catch
            ' reports, and no depreciation is written.
            Dim intPeriod As Integer = 0
            If Not String.IsNullOrEmpty(txtPeriod.Text) Then intPeriod = CInt(txtPeriod.Text)

            'This is for checking the value of purchase and salvage cost to avoid the write down
            If cePurchaseCost.Value < ceSalvageValue.Value Then
                ' The asset and maintenance writes above have already run, so this exception only
                ' stops the depreciation write and appears as the Catch's message box. Equal cost
                ' and salvage values pass the check.
                Throw New Exception("Purchase cost is less than salvage value")
            Else
                ' A result of 0 leads to an insert; any other result is passed to
                ' DepreciationUpdate as the key, so a result of 7 updates with key 7.
                ' CheckDepreciation is called a second time for that key.
                If CheckDepreciation(gAssetID) = 0 Then
                    clsDatabaseFunctions.DepreciationInsert(txtDepreciationPO.Text, gAssetID, cePurchaseCost.Value, ceSalvageValue.Value, calPurchaseDate.Value, intPeriod, ceCurrentValue.Value)
                Else
                    clsDatabaseFunctions.DepreciationUpdate(txtDepreciationPO.Text, CheckDepreciation(gAssetID), cePurchaseCost.Value, ceSalvageValue.Value, calPurchaseDate.Value, intPeriod, ceCurrentValue.Value)
                End If

            End If
        Catch ex As Exception
            ' Any failure above is shown here and not rethrown, so the caller gets no signal that
            ' the save stopped partway.
            MessageBox.Show("Error Populating Maintenance - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. Asset number, description and instructions go empty, and
    ''' user-defined fields 6 to 10 are given the Integer 0, which VB converts to the text "0".
    ''' Maintenance is ticked, and every date picker is set to the current moment. Serial number,
    ''' additional info and user-defined text fields 1 to 5 keep their values.
    ''' </summary>
    Private Sub clearAllControls()
        txtInstructions.Text = ""
        txtAssetTypeDescription.Text = ""
        txtAssetNo.Text = ""
        txtUserDefined6.Text = 0
        txtUserDefined7.Text = 0
        txtUserDefined8.Text = 0
        txtUserDefined9.Text = 0
        txtUserDefined10.Text = 0
        chkMaintainAsset.Checked = True
        cbDeptCode.Text = ""
        cbSite.Text = ""
        cbLocation.Text = ""
        calNextDate.Value = System.DateTime.Now
        calAnuallyStart.Value = System.DateTime.Now
        calDepreciationBeginDate.Value = System.DateTime.Now
        calDepreciationEndDate.Value = System.DateTime.Now
        calMonthlyStart.Value = System.DateTime.Now
        calPurchaseDate.Value = System.DateTime.Now
        calWarrantyBegins.Value = System.DateTime.Now
        calWeekStart.Value = System.DateTime.Now
        calUserDefined11.Value = System.DateTime.Now
        calUserDefined12.Value = System.DateTime.Now
        calUserDefined13.Value = System.DateTime.Now
        calUserDefined14.Value = System.DateTime.Now
        calUserDefined15.Value = System.DateTime.Now
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes; it stops at the first failure and shows only that
    ''' one message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim bSuccess As Boolean = True

        Try
            ' Each cleaned value is written back into its text box, so the lookups below and a
            ' later SaveAsset see the cleaned text rather than what was typed.
            txtAssetNo.Text = clsGeneralMethods.CleanInput(txtAssetNo.Text)
            txtAdditionalInfo.Text = clsGeneralMethods.CleanInput(txtAdditionalInfo.Text)
            txtAssetTypeDescription.Text = clsGeneralMethods.CleanInput(txtAssetTypeDescription.Text)
            txtDepreciationPO.Text = clsGeneralMethods.CleanInput(txtDepreciationPO.Text)
            txtInstructions.Text = clsGeneralMethods.CleanInput(txtInstructions.Text)
            txtProvider.Text = clsGeneralMethods.CleanInput(txtProvider.Text)
            txtSerialNo.Text = clsGeneralMethods.CleanInput(txtSerialNo.Text)
            txtUserDefined1.Text = clsGeneralMethods.CleanInput(txtUserDefined1.Text)
            txtUserDefined2.Text = clsGeneralMethods.CleanInput(txtUserDefined2.Text)
            txtUserDefined3.Text = clsGeneralMethods.CleanInput(txtUserDefined3.Text)
            txtUserDefined4.Text = clsGeneralMethods.CleanInput(txtUserDefined4.Text)
            txtUserDefined5.Text = clsGeneralMethods.CleanInput(txtUserDefined5.Text)
            txtUserDefined6.Text = clsGeneralMethods.CleanInput(txtUserDefined6.Text)
            txtUserDefined7.Text = clsGeneralMethods.CleanInput(txtUserDefined7.Text)
            txtUserDefined8.Text = clsGeneralMethods.CleanInput(txtUserDefined8.Text)
            txtUserDefined9.Text = clsGeneralMethods.CleanInput(txtUserDefined9.Text)
            txtUserDefined10.Text = clsGeneralMethods.CleanInput(txtUserDefined10.Text)

            ' All lookups run before any check. The checks treat -1 from the helpers as not found,
            ' and the location lookup is scoped to the site ID just found. Department and
            ' condition come straight from the combo values, where 0 counts as nothing chosen.
            Dim intExistingAssetID As Int64 = clsDatabaseFunctions.getAssetID(txtAssetNo.Text)
            Dim intExistingSiteID As Int64 = clsDatabaseFunctions.getSiteID(cbSite.Text)
            Dim intExistingLocationID As Int64 = clsDatabaseFunctions.getLocationID(cbLocation.Text, intExistingSiteID)
            Dim intExistingDepartmentID As Int64 = cbDeptCode.Value
            Dim intExistingAssetTypeID As Int64 = clsDatabaseFunctions.AssetTypeGetID(cbType.Text)
            Dim intExistingConditionID As Int64 = cbCondition.Value

            ' Only an existing asset whose number differs from gAssetNo asks for confirmation. Yes
            ' is the default button and lets validation continue, while No stops it.
            If Not gAssetID = 0 AndAlso Not txtAssetNo.Text = gAssetNo Then
                Dim result As DialogResult = MessageBox.Show("You are about to change the item Asset Number. do you want to proceed?", "Warning Changing Asset Number.", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                Select Case result
                    Case Windows.Forms.DialogResult.Yes

                    Case Windows.Forms.DialogResult.No
                        bSuccess = False
                        ' Exit Function skips Return bSuccess, so the caller gets the function's
                        ' implicit return value, which is False because it is never assigned. The
                        ' same holds for each Exit Function below.
                        Exit Function
                End Select

            End If

            ' A new asset is rejected when its number already maps to an ID, meaning anything
            ' above -1. An existing asset is only checked for an empty number, not for a clash
            ' with another asset's number.
            If gAssetID = 0 Then
                If intExistingAssetID > -1 Then
                    bSuccess = False
                    MessageBox.Show("This AssetNo already exists")
                    Exit Function
                End If
            Else
                If txtAssetNo.Text = "" Then
                    bSuccess = False
                    MessageBox.Show("Must enter an AssetNo")
                    Exit Function
                End If

            End If

            ' The order of these checks decides which single message the user sees: site, then
            ' location, department, type and condition.
            If intExistingSiteID = -1 Then
                bSuccess = False
                MessageBox.Show("This Site Does Not Exist")
                Exit Function
            End If

            If intExistingLocationID = -1 Then
                bSuccess = False
                MessageBox.Show("This Location Does Not Exist")
                Exit Function
            End If

            If intExistingDepartmentID = 0 Then
                bSuccess = False
                MessageBox.Show("Must Select a Department")
                Exit Function
            End If

            If intExistingAssetTypeID = -1 Then
                bSuccess = False
                MessageBox.Show("Must Select a Asset Type")
                Exit Function
            End If

            If intExistingConditionID = 0 Then
                bSuccess = False
                MessageBox.Show("Must Select Condition of Item")
                Exit Function
            End If

        Catch ex As Exception
            ' Any exception, for example a combo value that cannot convert to Int64, fails
            ' validation.
            bSuccess = False
            MessageBox.Show("Error ValidateForm " & ex.Message())
        End Try

        Return bSuccess

    End Function

#End Region

#Region " Form Functions "
    Private Sub populateAttachmentDG()
        Try
            ' A new, unsaved asset has no attachments, so the asset tabs are hidden instead of
            ' binding the grid.
            If gAssetID = 0 Then
                HideAssetTabs()
                Exit Sub
            End If

            'get the data
            Dim myData As DataSet = clsDatabaseFunctions.AssetAttachmentGetDataset(gAssetID)


            ' Setting the data source triggers the grid's InitializeLayout, which formats columns
            ' by position. The dataset is disposed after binding, while the grid keeps its
            ' reference to the table.
            dgAttachment.DataSource = myData.Tables(0)
            dgAttachment.DataBind()
            myData.Dispose()

        Catch ex As Exception
            MessageBox.Show("Error Populating Attachemnt :" & ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Columns are addressed by index, so the attachment data must have at least four columns in
    ''' this order: two hidden ones, then the file name and the type. All four are made read-only.
    ''' </summary>
    Private Sub dgAttachment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAttachment.InitializeLayout
        'Set the border of the grid
        dgAttachment.DisplayLayout.BorderStyle = UIElementBorderStyle.Etched

        ' Will Not Allow to be edited
        dgAttachment.DisplayLayout.Bands(0).Columns(0).CellActivation = Activation.NoEdit
        dgAttachment.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.NoEdit
        dgAttachment.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.NoEdit
        dgAttachment.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.NoEdit

        'Hide not used Columns
        dgAttachment.DisplayLayout.Bands(0).Columns(0).Width = 0
        dgAttachment.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgAttachment.DisplayLayout.Bands(0).Columns(1).Width = 0
        dgAttachment.DisplayLayout.Bands(0).Columns(1).Hidden = True

        dgAttachment.DisplayLayout.Bands(0).Columns(2).Width = 300
        dgAttachment.DisplayLayout.Bands(0).Columns(2).Header.Caption = "File Name"

        dgAttachment.DisplayLayout.Bands(0).Columns(3).Width = 150
        dgAttachment.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Type"

    End Sub
    ''' <summary>
    ''' Populate the work order to the datagrid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub populateMaintenanceHistoryGrid()
        Try
            ' Unlike the attachment grid, no tabs are hidden for a new asset; the grid is simply
            ' left unbound.
            If gAssetID = 0 Then
                Exit Sub
            End If

            ' History rows are filtered by the transaction type that getTransactionTypeID returns
            ' for 1 and by the current asset.
            Dim myData As DataSet = clsDatabaseFunctions.TransactionGetDataset(clsDatabaseFunctions.getTransactionTypeID(1), gAssetID)

            dgMaintenanceHistory.DataSource = myData.Tables(0)
            dgMaintenanceHistory.DataBind()
            myData.Dispose()

        Catch ex As Exception
            MessageBox.Show("Error Populating dgMaintenanceHistory :" & ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Expects at least nine columns by position and makes all of them read-only. Only columns 2, 6
    ''' and 8 stay visible, with column 8 the widest at 250.
    ''' </summary>
    Private Sub dgMaintenanceHistory_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgMaintenanceHistory.InitializeLayout
        'Set the border of the grid
        dgMaintenanceHistory.DisplayLayout.BorderStyle = UIElementBorderStyle.Etched

        ' AutoPreview adds a preview area beneath each row of the top band.
        dgMaintenanceHistory.DisplayLayout.Bands(0).AutoPreviewEnabled = True

        'Not Allow to be edited
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(0).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(2).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(3).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(4).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(5).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(6).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(7).CellActivation = Activation.NoEdit
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(8).CellActivation = Activation.NoEdit

        'Hide not used Columns
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(0).Width = 0
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(1).Width = 0
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(1).Hidden = True

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(2).Width = 100

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(3).Width = 100
        ' Widths given to the hidden columns 3, 4, 5 and 7 only take effect if those columns are
        ' shown later.
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(3).Hidden = True

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(4).Hidden = True

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(5).Hidden = True

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(6).Width = 100

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(7).Hidden = True

        dgMaintenanceHistory.DisplayLayout.Bands(0).Columns(8).Width = 250
    End Sub

#End Region

End Class
