''' <summary>
''' Shows three grids of records that come from the mobile side (new locations, new asset types and
''' assets) and lets the user turn them into main records or delete them. A double-click copies the
''' active row into shared global variables and opens an edit dialog. If the dialog leaves a nonzero
''' ID in the matching global, the mobile row is deleted by the key held in a hidden column. The
''' explorer bar gives bulk-add and delete actions for whichever tab is active, and the mobile synch
''' runs on load and after each bar action when MobileCheckOkayToWrite allows it.
''' </summary>
Public Class frmDataManipulation

    ''' <summary>
    ''' All three grids are filled before the synch runs, and they are not reloaded here after it
    ''' finishes.
    ''' </summary>
    Private Sub frmDataManipulation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateLocations()
        populateAssetTypes()
        PopulateAsset()
        If clsDatabaseFunctions.MobileCheckOkayToWrite = True Then
            clsGeneralMethods.RunAllFromMobileSynchs()
        End If

    End Sub

#Region "Locations"
    ''' <summary>
    ''' Binds the first table of the mobile locations dataset to the grid. If the fetch or bind
    ''' fails, the message is shown and the grid keeps whatever it had before.
    ''' </summary>
    Private Sub populateLocations()
        Dim Ds As New DataSet
        Try
            Ds = clsDatabaseFunctions.LocationMobileGetDataset
            dgNewLocation.DataSource = Ds.Tables(0)
            dgNewLocation.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error: populateLocations - " & ex.Message)
        Finally
            Ds.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 holds the location name and column 1 the site name, which is turned into gSiteID
    ''' for the edit dialog. The grid is reloaded whether or not the dialog saved anything, so
    ''' deleted rows disappear.
    ''' </summary>
    Private Sub dgNewLocation_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgNewLocation.DoubleClickRow
        Try
            Dim Location As String = dgNewLocation.ActiveRow.Cells(0).Value
            Dim Site As String = dgNewLocation.ActiveRow.Cells(1).Value
            gSiteID = clsDatabaseFunctions.getSiteID(Site)

            ' Zero acts as the "not saved" signal: only a nonzero gLocationID left by
            ' frmLocationEdit causes the mobile row to be removed.
            gLocationID = 0
            gLocationName = Location

            Dim frm As New frmLocationEdit()
            frm.ShowDialog()
            If gLocationID <> 0 Then
                ' Column 2 is the hidden key column set up in dgNewLocation_InitializeLayout; the
                ' globals are cleared afterwards so the next dialog starts empty.
                clsDatabaseFunctions.MobileLocationDelete(dgNewLocation.ActiveRow.Cells(2).Value)
                gLocationID = 0
                gSiteID = 0
                gLocationName = ""
            End If
            populateLocations()
        Catch ex As Exception
            MessageBox.Show("Error: dgNewLocation_DoubleClickRow - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Column indexes must match the dataset's column order: 0 is the location, 1 is the site, and
    ''' 2 is the key used for deletion, which stays hidden.
    ''' </summary>
    Private Sub dgNewLocation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgNewLocation.InitializeLayout
        dgNewLocation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dgNewLocation.DisplayLayout.Bands(0).Columns(0).Width = 100
        dgNewLocation.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Location"

        dgNewLocation.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgNewLocation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Site"

        dgNewLocation.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub


    ''' <summary>
    ''' Inserts every mobile location as a main location, resolving each row's site name to a site
    ''' ID. The description is always "Default from Mobile". The mobile rows are not deleted here.
    ''' An exception stops the loop, so rows before the failing one stay inserted and the rest are
    ''' skipped.
    ''' </summary>
    Private Sub doDefaultLocationsAdd()
        Dim obj As New DataSet
        Dim MobileNewLocationCode As String = ""
        Dim MobileNewSite As String = ""
        Dim SiteID As Long
        Dim Desc As String
        Dim r As DataRow

        ' Defaults 
        SiteID = 0
        Desc = "Default from Mobile"

        Try
            ' Add New Locations
            obj = clsDatabaseFunctions.LocationMobileGetDataset()

            For Each r In obj.Tables(0).Rows
                MobileNewLocationCode = (r.Item("MobileNewLocationCode"))
                MobileNewSite = CStr(r.Item("SiteName"))
                SiteID = clsDatabaseFunctions.getSiteID(MobileNewSite)
                clsDatabaseFunctions.LocationInsert(MobileNewLocationCode, Desc, "", SiteID, True)

            Next
        Catch ex As Exception
            MessageBox.Show("Error: defaultLocationsAdd - " & ex.Message)
        Finally
            obj.Dispose()
        End Try
    End Sub


#End Region

#Region "Asset Types"

    ''' <summary>
    ''' Same pattern as populateLocations; both filter arguments are passed as empty strings.
    ''' </summary>
    Private Sub populateAssetTypes()
        Dim Ds As New DataSet
        Try
            Ds = clsDatabaseFunctions.AssetTypeMobileGetDataset("", "")
            dgNewAssetTypes.DataSource = Ds.Tables(0)
            dgNewAssetTypes.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error: populateAssetTypes - " & ex.Message)
        Finally
            Ds.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Column 2 holds the duration that the double-click copies into gCODuration; it is kept in the
    ''' table but hidden. Column 4 is the hidden key used to delete the mobile asset type.
    ''' </summary>
    Private Sub dgNewAssetTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgNewAssetTypes.InitializeLayout
        dgNewAssetTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(0).Width = 100
        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Asset Type Code"

        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset Type Description"

        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(2).Width = 10
        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(2).Hidden = True

        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Category"

        dgNewAssetTypes.DisplayLayout.Bands(0).Columns(4).Hidden = True

    End Sub

    ''' <summary>
    ''' Copies code, description, duration and category into globals for frmAssetTypeEdit. The
    ''' category description is resolved to gCategoryID, because the grid shows text rather than the
    ''' ID.
    ''' </summary>
    Private Sub dgNewAssetTypes_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgNewAssetTypes.DoubleClickRow

        Try
            Dim AssetTypeCode As String = dgNewAssetTypes.ActiveRow.Cells(0).Value
            Dim AssetTypeDesc As String = dgNewAssetTypes.ActiveRow.Cells(1).Value

            Dim CODuration As String = dgNewAssetTypes.ActiveRow.Cells(2).Value
            Dim CategoryDesc As String = dgNewAssetTypes.ActiveRow.Cells(3).Value

            gCategoryID = clsDatabaseFunctions.AssetCategoryGetID(CategoryDesc)
            gAssetTypeCode = AssetTypeCode
            gAssetTypeDescription = AssetTypeDesc
            gCODuration = CODuration

            Dim frm As New frmAssetTypeEdit()
            frm.ShowDialog()
            ' A nonzero gAssetTypeID after the dialog counts as a save: the mobile row is deleted
            ' by the key in column 4, and the location/site globals and gAssetTypeID are cleared.
            If gAssetTypeID <> 0 Then
                clsDatabaseFunctions.MobileAssetTypeDelete(dgNewAssetTypes.ActiveRow.Cells(4).Value)
                gLocationID = 0
                gSiteID = 0
                gLocationName = ""
                gAssetTypeID = 0
            End If
            ' These globals are cleared whether or not the dialog saved, so a later dialog never
            ' starts with this row's values.
            gCategoryID = 0
            gAssetTypeCode = ""
            gAssetTypeDescription = ""
            gCODuration = ""
            populateAssetTypes()
        Catch ex As Exception
            MessageBox.Show("Error: dgNewLocation_DoubleClickRow - " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Assets"

    Private Sub PopulateAsset()
        Dim Ds As New DataSet
        Try
            ' An empty filter is passed, and the first table is bound the same way as the other
            ' grids.
            Ds = clsDatabaseFunctions.AssetMobileGetDataset("")
            dgAssets.DataSource = Ds.Tables(0)
            dgAssets.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error: PopulateAsset - " & ex.Message)
        Finally
            Ds.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Column 0 is the hidden asset ID used for deletion. Columns 1 to 7 are read by position in
    ''' dgAssets_DoubleClickRow, so the order here and there must stay aligned.
    ''' </summary>
    Private Sub dgAssets_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAssets.InitializeLayout
        dgAssets.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dgAssets.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgAssets.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Asset No"
        dgAssets.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Asset Type"
        dgAssets.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Site"
        dgAssets.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Location"
        dgAssets.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Description"
        dgAssets.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(6).Header.Caption = "SerialNo"
        dgAssets.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgAssets.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Department"
    End Sub

    ''' <summary>
    ''' gAssetID is zeroed first so that a nonzero value after frmAssetEdit closes can only have
    ''' come from the dialog. That value is the signal to delete the mobile asset.
    ''' </summary>
    Private Sub dgAssets_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgAssets.DoubleClickRow

        Try

            gAssetID = 0
            Dim AssetID As Long = dgAssets.ActiveRow.Cells(0).Value
            Dim AssetNo As String = dgAssets.ActiveRow.Cells(1).Value
            Dim AssetTypeCode As String = dgAssets.ActiveRow.Cells(2).Value
            Dim SiteDesc As String = dgAssets.ActiveRow.Cells(3).Value
            Dim LocationDesc As String = dgAssets.ActiveRow.Cells(4).Value
            Dim AssetDesc As String = dgAssets.ActiveRow.Cells(5).Value
            Dim SerialNo As String = dgAssets.ActiveRow.Cells(6).Value
            Dim DepDesc As String = dgAssets.ActiveRow.Cells(7).Value
            gAssetNo = AssetNo
            gAssetTypeCode = AssetTypeCode
            ' The site must be resolved before the location, because getLocationID takes gSiteID
            ' to pick the location within that site.
            gSiteID = clsDatabaseFunctions.getSiteID(SiteDesc)
            gLocationID = clsDatabaseFunctions.getLocationID(LocationDesc, gSiteID)
            gAssetDescription = AssetDesc
            gSerialNo = SerialNo
            ' The department description from column 7 is looked up and stored in gDeptCode.
            gDeptCode = clsDatabaseFunctions.getDepartmentID(DepDesc)
            Dim frm As New frmAssetEdit()
            frm.ShowDialog()

            If gAssetID <> 0 Then
                ' AssetID was read from the hidden column 0 before the dialog opened, so the row
                ' deleted is the one that was double-clicked.
                clsDatabaseFunctions.MobileAssetDelete(AssetID)
            End If

            ' The asset globals are reset even when nothing was saved, then the grid is reloaded.
            gAssetNo = ""
            gAssetTypeCode = ""
            gSiteID = 0
            gLocationID = 0
            gAssetDescription = ""
            gSerialNo = ""
            gDeptCode = ""

            PopulateAsset()
        Catch ex As Exception
            MessageBox.Show("Error: dgAssets_DoubleClickRow - " & ex.Message)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Dispatches on the item's caption text, so renaming an item in the bar breaks its case. Each
    ''' delete uses the active row's hidden key column in the matching grid and then reloads only
    ''' that grid.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim TableName As String = ""
        Dim PKName As String = ""
        Dim Msg As String
        Dim canDelete As Boolean = True

        Try
            Select Case e.Item.Text
                Case "Add All"
                    doDefaultLocationsAdd()
                    populateLocations()
                Case "Delete Location"
                    clsDatabaseFunctions.MobileLocationDelete(dgNewLocation.ActiveRow.Cells(2).Value)
                    populateLocations()
                Case "Delete Type"
                    clsDatabaseFunctions.MobileAssetTypeDelete(dgNewAssetTypes.ActiveRow.Cells(4).Value)
                    populateAssetTypes()
                Case "Delete Asset"
                    clsDatabaseFunctions.MobileAssetDelete(dgAssets.ActiveRow.Cells(0).Value)
                    PopulateAsset()
            End Select

        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        Finally
            ' This is in Finally, so the synch check runs after every item click, including failed
            ' actions and captions that match no case. The cursor is also always reset to the
            ' default.
            If clsDatabaseFunctions.MobileCheckOkayToWrite = True Then
                clsGeneralMethods.RunAllFromMobileSynchs()
            End If
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the explorer bar in step with the tabs: tab keys map to groups 0, 1 and 2, so the
    ''' visible actions belong to the grid on show. An unmatched key leaves the current group
    ''' selected.
    ''' </summary>
    Private Sub tcDataManipulation_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles tcDataManipulation.ActiveTabChanged
        Dim s As String = tcDataManipulation.ActiveTab.Key
        Select Case s
            Case "New Locations"
                UltraExplorerBar1.Groups(0).Selected = True
            Case "New Asset Types"
                UltraExplorerBar1.Groups(1).Selected = True
            Case "Assets"
                UltraExplorerBar1.Groups(2).Selected = True
        End Select
    End Sub


End Class
