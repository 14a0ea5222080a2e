' Shows the locations of one site in a grid and lets the user add, edit or delete them. On load
' the site combo is filled, its first site becomes gSiteID, and the grid is loaded for that site.
' The double-click and the explorer-bar actions take the location ID from the hidden first cell of
' the active row, or use 0 for Insert, store it in gLocationID and open frmLocationEdit modally.
' Every bar action then reloads the grid for gSiteID. A gSiteID of 0 blocks Insert, Update and
' double-click editing.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Public Class frmLocationView

#Region "Population"

    ''' <summary>
    ''' Rebinds the grid to a fresh dataset filtered by name and site. Every caller here passes an
    ''' empty name. Errors are shown in a message box and not rethrown, so callers' Try blocks never
    ''' see them.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, ByVal intSiteID As Long)
        Try
            Dim ds As DataSet = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)
            dg.DataSource = ds
            dg.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populate DG " & ex.Message)
        End Try
    End Sub

    Private Sub PopulateSite()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = ds
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()
            ' Selects the first site and records its ID. With no sites, gSiteID becomes 0, which
            ' the edit actions treat as no site chosen.
            If ds.Tables(0).Rows.Count > 0 Then
                cbSite.Value = ds.Tables(0).Rows(0).Item("SiteID")
                gSiteID = ds.Tables(0).Rows(0).Item("SiteID")
            Else
                gSiteID = 0
            End If
        Catch ex As Exception
            MessageBox.Show("Error Populate Site " & ex.Message)
        End Try
    End Sub

#End Region

#Region "User Events"

    ''' <summary>
    ''' Edits the double-clicked location by passing its ID through gLocationID to the modal edit
    ''' form.
    ''' </summary>
    Private Sub dg_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick
        If gSiteID = 0 Then
            MessageBox.Show("Please Select a Site")
            Exit Sub
        End If

        Dim val As Object
        If dg.ActiveRow Is Nothing Then Exit Sub
        val = dg.ActiveRow.Cells(0).Value
        Try
            ' If the cell value can't be converted, for example an empty cell, gLocationID falls
            ' back to 0.
            gLocationID = val
        Catch ex As Exception
            gLocationID = 0
        End Try

        Dim f As New frmLocationEdit
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4
        ' The ID column is hidden but still read as Cells(0) by the double-click and the bar
        ' actions.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Hidden = True
    End Sub

    Private Sub frmLocationView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Order matters: PopulateSite must set gSiteID before the grid query uses it.
            PopulateSite()
            PopulateDG("", gSiteID)
        Catch ex As Exception
            MessageBox.Show("Error On Load " & ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Uses the combo's value directly. ValueChanged normally keeps gSiteID equal to it.
        PopulateDG("", cbSite.Value)
    End Sub

    Private Sub cbSite_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        cbSite.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded4
        ' These indexes depend on the column order of the site dataset. If that query changes,
        ' different columns are hidden or resized.
        cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbSite.DisplayLayout.Bands(0).Columns(1).Width = 150
        cbSite.DisplayLayout.Bands(0).Columns(2).Width = 250
        cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    Private Sub cbSite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged
        ' Keeps gSiteID in step with the combo, so later checks and refreshes use the chosen site.
        gSiteID = cbSite.Value
    End Sub

#End Region


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim val As Object
            ' Matches on the item's caption text, so renaming a bar item stops its action from
            ' running.
            Select Case e.Item.Text
                Case "Insert"
                    If gSiteID = 0 Then
                        MessageBox.Show("Please Select a Site")
                    Else
                        ' 0 tells the edit form to create a new location rather than load one.
                        gLocationID = 0
                        Dim f As New frmLocationEdit
                        f.ShowDialog()
                        f.Dispose()
                    End If

                Case "Update"
                    If gSiteID = 0 Then
                        MessageBox.Show("Please Select a Site")
                    Else
                        val = dg.ActiveRow.Cells(0).Value
                        Try
                            gLocationID = val
                        Catch ex As Exception
                            gLocationID = 0
                        End Try

                        Dim f As New frmLocationEdit
                        f.ShowDialog()
                        f.Dispose()
                    End If

                Case "Delete"
                    Try
                        val = dg.ActiveRow.Cells(0).Value
                        gLocationID = val
                    Catch ex As Exception
                        gLocationID = 0
                    End Try
                    ' A failed read or a row whose ID is 0 both end here.
                    If gLocationID = 0 Then
                        MessageBox.Show("Must Select a Location to Delete")
                    Else
                        Dim response
                        response = MsgBox("Are you sure you want to delete this Location?", MsgBoxStyle.OkCancel, "Deleting Location")
                        Select Case response
                            ' Only OK deletes; Cancel leaves the data unchanged.
                            Case MsgBoxResult.Ok
                                val = dg.ActiveRow.Cells(0).Value
                                clsDatabaseFunctions.LocationDelete(val)
                        End Select
                    End If

            End Select
            ' Runs after every item, including a cancelled delete or an unmatched caption, so the
            ' grid shows any changes made in the edit dialog.
            PopulateDG("", gSiteID)
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try

    End Sub
End Class
