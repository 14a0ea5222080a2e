''' <summary>
''' Lists asset types in a grid that can be filtered by category, supplier and type name, and opens
''' frmAssetTypeEdit to insert or update one. On load the two dropdowns are filled first, then the
''' grid with no filters; Search reruns the same grid fill with the current dropdown and textbox
''' texts. The chosen type reaches the edit form only through the shared
''' ApplicationVariables.gAssetTypeID, so it must be set before ShowDialog. After every dialog
''' closes, the grid is refilled with all filters cleared.
''' </summary>
Public Class frmAssetTypeView
    ''' <summary>
    ''' Empty strings are used for an unfiltered load. Fill takes the supplier before the category,
    ''' which is the reverse of this method's parameter order. An exception is shown in a message
    ''' box and not rethrown, so the grid keeps whatever source it already had.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCategoryDescription As String, ByVal strSupplierName As String, ByVal strTypeName As String)

        Dim dsAssetType As ValtatiaAsset.sAssetTypeDataSet
        Dim daAssetType As ValtatiaAsset.sAssetTypeDataAdapter

        dsAssetType = New ValtatiaAsset.sAssetTypeDataSet
        daAssetType = New ValtatiaAsset.sAssetTypeDataAdapter

        Try

            daAssetType.Fill(dsAssetType, strSupplierName, strCategoryDescription, strTypeName)

            dg.DataSource = dsAssetType

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this depends on the column order of sAssetTypeDataSet.
    ''' Column 0 is hidden but still read as the asset type id by the double-click and Update
    ''' handlers.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(6).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(7).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(8).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(9).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(10).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(11).Hidden = True

    End Sub

    Private Sub PopulateCategory()
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.AssetCategoryGetDataset("", True)

            ' Search reads only the displayed text of this dropdown, so the ValueMember id does
            ' not reach the grid filter.
            cbCategory.DataSource = ds
            cbCategory.ValueMember = "AssetCategoryID"
            cbCategory.DisplayMember = "AssetCategoryDescription"
            cbCategory.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub


    Private Sub cbCategory_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbCategory.InitializeLayout
        cbCategory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' These names must match the columns returned by AssetCategoryGetDataset, because a
        ' missing name throws inside the layout event.
        cbCategory.DisplayLayout.Bands(0).Columns("AssetCategoryID").Hidden = True
        cbCategory.DisplayLayout.Bands(0).Columns("AssetCategoryIsActive").Hidden = True
    End Sub

    Private Sub PopulateSupplier()
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)

            cbSupplier.DataSource = ds
            cbSupplier.ValueMember = "CompanyID"
            cbSupplier.DisplayMember = "CompanyName"
            cbSupplier.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try
    End Sub


    Private Sub cbSupplier_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSupplier.InitializeLayout
        cbSupplier.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' As with the category dropdown, only the visible CompanyName text is used as the search
        ' filter.
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyABN").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyDate").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyIsActive").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyNote").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyTypeName").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyWebsite").Hidden = True
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyCode").Width = 150
        cbSupplier.DisplayLayout.Bands(0).Columns("CompanyName").Width = 300
    End Sub

    Private Sub frmAssetTypeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The dropdowns are filled before the grid, and each populate method catches its own
            ' errors.
            Call PopulateCategory()
            Call PopulateSupplier()
            Call PopulateDG("", "", "")
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The filter uses whatever text the controls show, whether typed or selected, not the
        ' bound ids.
        Call PopulateDG(cbCategory.Text, cbSupplier.Text, txtTypeName.Text)
    End Sub


    Private Sub dg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick
        Dim frm As frmAssetTypeEdit

        Dim varColumn As Object

        If dg.ActiveRow Is Nothing Then
            Exit Sub
        End If

        ' A null or non-numeric cell value makes CLng throw, which sets the id to 0. That is the
        ' same value Insert assigns.
        varColumn = dg.ActiveRow.Cells(0).Value

        Try
            ApplicationVariables.gAssetTypeID = CLng(varColumn)
        Catch ex As Exception
            ApplicationVariables.gAssetTypeID = 0
        End Try

        frm = New frmAssetTypeEdit

        ' The dialog is modal, so the refresh below runs only after it closes.
        frm.ShowDialog()

        Call PopulateDG("", "", "")

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim frm As frmAssetTypeEdit

        Dim varColumn As Object

        Try

            Dim strItemType As String = e.Item.Text

            ' The branch matches the item's caption text. Any other caption skips both branches
            ' and only reaches the refresh at the end.
            Select Case strItemType
                Case "Insert"
                    ApplicationVariables.gAssetTypeID = 0
                    frm = New frmAssetTypeEdit

                    frm.ShowDialog()

                    Call PopulateDG("", "", "")

                Case "Update"

                    ' DBNull is not Nothing, so a DBNull id passes this check and ends up as 0
                    ' through the CLng catch.
                    If dg.ActiveRow Is Nothing OrElse dg.ActiveRow.Cells(0).Value Is Nothing Then
                        ' Which button the user clicks is ignored. Both simply return to the form.
                        MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                    Else
                        varColumn = dg.ActiveRow.Cells(0).Value

                        Try
                            ApplicationVariables.gAssetTypeID = CLng(varColumn)
                        Catch ex As Exception
                            ApplicationVariables.gAssetTypeID = 0
                        End Try

                        frm = New frmAssetTypeEdit

                        frm.ShowDialog()

                        Call PopulateDG("", "", "")
                    End If

            End Select

            ' This runs for every item, including after Insert and Update have already refreshed
            ' the grid, so those two refresh twice.
            Call PopulateDG("", "", "")
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try

    End Sub

End Class
