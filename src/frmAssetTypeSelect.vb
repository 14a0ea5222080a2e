''' <summary>
''' A picker for asset types: on load it fills the category and supplier drop-downs and lists every
''' asset type in a grid, and the user can then filter by category, supplier and type name, step
''' through rows, add a type or choose one. The chosen row's hidden ID is handed back through the
''' shared gAssetTypeID before the form closes, and the supplier picker's result comes back through
''' gSupplierID. The "n of total" text box is rewritten by the grid loader and the four navigation
''' handlers whenever they move the active row.
''' </summary>
Public Class frmAssetTypeSelect

    ''' <summary>
    ''' Rebinds the grid to a fresh typed dataset filled from the three filter strings, with an
    ''' empty string passed for each on load and after an add. Note that Fill takes the supplier
    ''' before the category, the reverse of this method's parameters. Any failure is reported in a
    ''' message box prefixed with the method name.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCategoryDescription As String, ByVal strSupplierName As String, ByVal strTypeName As String)

        Dim ds As New ValtatiaAsset.sAssetTypeDataSet
        Dim da As New ValtatiaAsset.sAssetTypeDataAdapter

        Try
            da.Fill(ds, strSupplierName, strCategoryDescription, strTypeName)
            dg.DataSource = ds

            ' On an empty result the location text shows that there are no rows.
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' The first row is activated and pending messages are processed before the counter is
            ' set to the first position.
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout after binding. It expects band 0 to have at least
    ''' twelve columns in the adapter's order, shows only columns 1 to 3 with captions, and hides
    ''' the ID in column 0 along with columns 4 to 11.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        With dg
            .DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
            .DisplayLayout.Bands(0).Columns(0).Hidden = True

            .DisplayLayout.Bands(0).Columns(1).Width = 100
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Name"

            .DisplayLayout.Bands(0).Columns(2).Width = 150
            .DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"


            .DisplayLayout.Bands(0).Columns(3).Width = 100
            .DisplayLayout.Bands(0).Columns(3).Header.Caption = "Type"

            .DisplayLayout.Bands(0).Columns(4).Hidden = True
            .DisplayLayout.Bands(0).Columns(5).Hidden = True
            .DisplayLayout.Bands(0).Columns(6).Hidden = True
            .DisplayLayout.Bands(0).Columns(7).Hidden = True
            .DisplayLayout.Bands(0).Columns(8).Hidden = True
            .DisplayLayout.Bands(0).Columns(9).Hidden = True
            .DisplayLayout.Bands(0).Columns(10).Hidden = True
            .DisplayLayout.Bands(0).Columns(11).Hidden = True

        End With
    End Sub

    Private Sub PopulateCategory()
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.AssetCategoryGetDataset("", True) 'Get All

            ' The value is the category ID but the search passes cbCategory.Text, so filtering is
            ' by the displayed description.
            cbCategory.DataSource = ds
            cbCategory.ValueMember = "AssetCategoryID"
            cbCategory.DisplayMember = "AssetCategoryDescription"
            cbCategory.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub
    Private Sub PopulateSupplier()
        Try
            Dim ds As DataSet
            ' Only companies of type "Supplier" are listed; the search passes the displayed
            ' company name, while the picker button sets the value by ID.
            ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True) 'Gets All

            cbSupplier.DataSource = ds
            cbSupplier.ValueMember = "CompanyID"
            cbSupplier.DisplayMember = "CompanyName"
            cbSupplier.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each navigation handler acts only with two or more rows, so a single row keeps its "1 of 1".
    ''' ActiveRow.Index is zero-based, so index 4 in 10 rows shows "5 of 10". Errors such as a
    ''' missing active row are ignored.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The supplier dialog reports its choice through gSupplierID, and zero leaves the drop-down
    ''' unchanged.
    ''' </summary>
    Private Sub btnSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplier.Click
        Dim frmSupplier As New frmSupplierSelect
        frmSupplier.ShowDialog()
        If gSupplierID <> 0 Then cbSupplier.Value = gSupplierID
    End Sub
    ''' <summary>
    ''' The drop-downs' text and the typed name go to the loader as they stand, so text typed into a
    ''' drop-down filters too.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(cbCategory.Text, cbSupplier.Text, txtTypeName.Text)
    End Sub
    ''' <summary>
    ''' Both pick lists are filled first, then the grid is loaded with no filters.
    ''' </summary>
    Private Sub frmAssetTypeSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call PopulateCategory()
            Call PopulateSupplier()
            PopulateDG("", "", "")
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The group text and then the item text choose the action; each of the three Select Case
    ''' blocks tests one item text, so only the matching one runs.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Group.Text
                Case "Asset Type"
                    Select Case e.Item.Text
                        Case "Select"  'decides which form to show from option chosen
                            ' Column 0 is hidden in the grid but holds the asset type ID read
                            ' here, so the column order from the dataset must stay fixed. With no
                            ' active row the user is asked to select one.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select an Asset")
                                Exit Sub
                            End If
                            ' A zero ID counts as no selection and keeps the form open; otherwise
                            ' the ID stays in gAssetTypeID after the form closes.
                            gAssetTypeID = dg.ActiveRow.Cells(0).Value
                            If gAssetTypeID = 0 Then
                                MessageBox.Show("Select an Asset")
                                Exit Sub
                            End If
                            Me.Close()

                    End Select

                    Select Case e.Item.Text
                        Case "Add" 'decides which form to show from option chosen
                            ' The shared ID is cleared before and after the edit dialog so it
                            ' opens with no type set and no stale value is left behind. The grid
                            ' is then reloaded unfiltered so a new type can appear.
                            gAssetTypeID = 0
                            Dim frmTypeEdit As New frmAssetTypeEdit
                            frmTypeEdit.ShowDialog()
                            gAssetTypeID = 0
                            PopulateDG("", "", "")
                    End Select

                    Select Case e.Item.Text
                        Case "Exit" 'decides which form to show from option chosen
                            ' Closing here leaves gAssetTypeID at whatever value it already held.
                            Me.Close()
                    End Select

            End Select
        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub
End Class
