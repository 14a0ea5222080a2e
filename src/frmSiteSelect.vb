''' <summary>
''' Lets the user pick a site from a grid and stores the chosen site's ID in gSiteID before closing.
''' PopulateDG fills the grid from clsDatabaseFunctions.SiteGetDataset: with an empty name on load
''' and after Add, and with the typed name on Search. The navigation buttons move the active row and
''' keep the "n of m" position text in step. The explorer bar's Select item reads the hidden first
''' column of the active row into gSiteID, while Add sets gSiteID to 0, opens frmSiteEdit modally
''' and then reloads the grid.
''' </summary>
Public Class frmSiteSelect

    ''' <summary>
    ''' Binds the grid to the first table of the returned dataset and sets the position text; any
    ''' error is shown in a message box rather than raised to the caller.
    ''' </summary>
    Private Sub PopulateDG(ByVal strSiteName As String)
        Dim ds As DataSet = Nothing
        Try
            ds = clsDatabaseFunctions.SiteGetDataset(strSiteName, True)
            dg.DataSource = ds.Tables(0)

            ' With no rows, no row is activated and the position reads "0 of 0".
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            ' The position always starts at 1 because the first row was just activated, so 12 rows
            ' give "1 of 12".
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        Finally
            If ds IsNot Nothing Then ds.Dispose()
        End Try
    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = 11
        ' Column 0 is hidden but still holds the value that the Select item reads as the site ID.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 150
        dg.DisplayLayout.Bands(0).Columns(3).Width = 200
    End Sub

#Region "Grid Control"
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' With one row or none, the buttons do nothing, so "1 of 1" or "0 of 0" stays
            ' unchanged; exceptions in these handlers are swallowed without a message.
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                ' ActiveRow.Index is zero-based, hence the +1, so index 4 of 10 rows shows "5 of
                ' 10".
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The typed name is passed unchanged; any matching is done by SiteGetDataset.
        PopulateDG(txtName.Text)
    End Sub

    Private Sub frmSiteSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateDG("")

        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Group.Text
                Case "Site"
                    Select Case e.Item.Text
                        Case "Select"
                            ' With no active row, or an ID of 0, the user is asked to select a site
                            ' and the dialog stays open.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Site")
                                Exit Sub
                            End If
                            ' A cell value of 42 sets gSiteID to 42 and closes the form, while 0
                            ' keeps it open.
                            gSiteID = CLng(dg.ActiveRow.Cells(0).Value)
                            If gSiteID = 0 Then
                                MessageBox.Show("Select a Site")
                            Else
                                Me.Close()
                            End If
                        Case "Add"
                            ' gSiteID is reset before the edit dialog opens, so the value of any
                            ' earlier selection does not carry into it.
                            gSiteID = 0
                            Dim fSiteEdit As New frmSiteEdit
                            fSiteEdit.ShowDialog()

                            ' The reload uses an empty name, so any earlier search filter is
                            ' dropped.
                            PopulateDG("")
                        Case "Exit"
                            Me.Close()
                    End Select
            End Select

        Catch ex As Exception
            ' Errors from every item, including Select and Exit, carry this same prefix.
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub
End Class
