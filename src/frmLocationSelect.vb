''' <summary>
''' A location picker for the current site: it lists locations in a grid, filters them by name, and
''' lets the user choose, add or page through them. PopulateDG is the single loader; form load and
''' Add call it with an empty filter, and Search passes the name text box. Choosing a row writes its
''' ID into the shared ApplicationVariables.gLocationID and closes the form, while Add zeroes that
''' value before and after showing frmLocationEdit. PopulateDG and the four navigation buttons keep
''' txtGridLocation in the "n of total" form.
''' </summary>
Public Class frmLocationSelect
    ''' <summary>
    ''' Fetches the locations matching the name for ApplicationVariables.gSiteID and binds the first
    ''' table to the grid. Errors are shown in a message box prefixed "PopulateDG:" rather than
    ''' passed to the caller. The Finally block checks for Nothing because dsTemp is never assigned
    ''' when the fetch throws.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String)
        Dim dsTemp As DataSet
        Try
            dsTemp = clsDatabaseFunctions.LocationGetDataset(strLocationName, ApplicationVariables.gSiteID)
            dg.DataSource = dsTemp.Tables(0)
            ' With no rows the counter shows "0 of 0".
            If dsTemp.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If
            ' Activates the first row so the counter can start at 1. DoEvents lets the grid handle
            ' pending messages before the rows are counted.
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(1)
            ' For example, three rows give "1 of 3".
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        Finally
            If dsTemp IsNot Nothing Then
                dsTemp.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The layout is set by column position, so the query must return at least five columns in this
    ''' order. Column 0, which Select reads as the ID, is hidden along with column 1.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(2).Width = 150
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        dg.DisplayLayout.Bands(0).Columns(3).Width = 150
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns(4).Width = 200
        dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Notes"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtName.Text)
    End Sub

    Private Sub frmLocationSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' PopulateDG catches its own exceptions, so this handler only sees errors raised
            ' outside it.
            PopulateDG("")
        Catch exp As Exception
            MessageBox.Show("Error Loading Form " & exp.Message)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim strGroupText As String = e.Item.Group.Text
            Select Case strGroupText
                Case "Location"
                    Dim strMenuText As String = e.Item.Text
                    Select Case strMenuText
                        Case "Select"
                            ' Column 0 of the active row holds the location ID. An ID of 0, or no
                            ' active row, leaves the form open and asks for a location.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Location")
                                Exit Sub
                            End If
                            ' CLng throws on a DBNull ID, and the outer handler then reports it as
                            ' "Error Saving".
                            ApplicationVariables.gLocationID = CLng(dg.ActiveRow.Cells(0).Value)
                            If ApplicationVariables.gLocationID = 0 Then
                                MessageBox.Show("Select a Location")
                            Else
                                Me.Close()
                            End If

                        Case "Add"
                            ' The ID is zeroed before the dialog opens and again after it closes,
                            ' so no value from the edit form remains selected. The grid is then
                            ' reloaded without a filter, which drops any earlier search.
                            ApplicationVariables.gLocationID = 0
                            Dim frm As New frmLocationEdit
                            frm.ShowDialog()
                            ApplicationVariables.gLocationID = 0
                            PopulateDG("")

                        Case "Exit"
                            Me.Close()
                    End Select
            End Select
        Catch exp As Exception
            MessageBox.Show("Error Saving " & exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each navigation button acts only when there are two or more rows and ignores any error. The
    ''' zero-based row index is shown plus one, so the last of five rows (index 4) reads "5 of 5".
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & (dg.Rows.Count)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                ' At the first row, PrevRow leaves the grid where it is, and the counter is
                ' rewritten with the same value.
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & (dg.Rows.Count)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & (dg.Rows.Count)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & (dg.Rows.Count)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
