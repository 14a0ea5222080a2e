''' <summary>
''' Lets the user choose an asset and open its maintenance report. On load, PopulateAsset fills the
''' asset combo. The button opens a selection dialog, and the explorer bar's "Open" item shows the
''' report viewer. Selection state passes between forms through the shared variables gAssetID and
''' gRptFileName rather than through parameters, so each value must be set before the next form is
''' shown.
''' </summary>
Public Class frmReportMaintenance

    Private Sub PopulateAsset()
        Try
            Dim dsAsset As DataSet = clsDatabaseFunctions.AssetGetDataset("", False)
            ' Binds to the first table of the returned dataset, and only the "AssetID" and
            ' "AssetNo" columns are named below.
            cbAsset.DataSource = dsAsset.Tables(0)
            cbAsset.ValueMember = "AssetID"
            cbAsset.DisplayMember = "AssetNo"
            cbAsset.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error PopulateAsset " & ex.Message)
        End Try
    End Sub

    Private Sub cbAsset_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbAsset.InitializeLayout
        ' Hides columns by position, leaving index 11 as the only one of indices 0 to 29 visible;
        ' reordering the dataset's columns would change which one shows.
        cbAsset.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(2).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(3).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(4).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(8).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(9).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(10).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(12).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(13).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(14).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(15).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(16).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(17).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(18).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(19).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(20).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(21).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(22).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(23).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(24).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(25).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(26).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(27).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(28).Hidden = True
        cbAsset.DisplayLayout.Bands(0).Columns(29).Hidden = True
    End Sub

    Private Sub btnAsset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsset.Click
        Try
            ' Reset first so a dialog closed without a choice leaves 0, which the check below
            ' treats as a cancel.
            gAssetID = 0
            Dim frmSelect As New frmAssetSelect
            frmSelect.ShowDialog()
            ' On cancel, the current combo selection stays as it was.
            If gAssetID = 0 Then Exit Sub
            ' Setting Value selects the row whose AssetID matches the chosen ID.
            cbAsset.Value = gAssetID
        Catch ex As Exception
            MessageBox.Show("Error btnAsset_Click " & ex.Message)
        End Try
    End Sub

    Private Sub frmReportMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateAsset()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' Matches on the item's display text, so renaming an item's caption stops its case
            ' from running.
            Dim itemKey As String = e.Item.Text

            Select Case itemKey
                Case "Open"
                    ' Both globals are set before the viewer opens, because it is shown with no
                    ' arguments.
                    gAssetID = CLng(cbAsset.Value)
                    gRptFileName = "\Reports\rptMaintenanceByAsset.rpt"
                    ' Using disposes the modal viewer once ShowDialog returns.
                    Using frmView As New frmReportsViewer
                        frmView.ShowDialog()
                    End Using
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

End Class
