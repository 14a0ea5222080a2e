''' <summary>
''' Lets the user browse department records and pick one, passing the chosen ID to the rest of the
''' program through ApplicationVariables.gDepartmentID. PopulateDG fetches a dataset from
''' clsDatabaseFunctions.DepartmentGetDataset, using the search text or an empty string. It binds
''' the dataset's first table to dg and writes an "n of m" position into txtGridLocation. The four
''' navigation buttons move the active row and refresh that text. The explorer bar's Department
''' group handles Select, Add and Exit.
''' </summary>
Public Class frmDepartmentSelect
    Private Sub PopulateDG(ByVal strDepartmentCode As String)
        Dim dset As DataSet
        Try
            dset = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode)

            dg.DataSource = dset.Tables(0)

            ' An empty result shows "0 of 0" and leaves no row activated; the Finally block still
            ' disposes the dataset.
            If dset.Tables(0).Rows.Count = 0 Then
                Me.txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' Activating the first row gives dg an ActiveRow, which the Select handler and the
            ' navigation buttons read; DoEvents and the one-millisecond sleep let pending window
            ' messages run before the position text is written.
            Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
            Application.DoEvents()
            Threading.Thread.Sleep(1)

            ' For example, 12 returned rows give "1 of 12".
            Me.txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        Finally
            If dset IsNot Nothing Then
                dset.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is hidden but still read by the Select handler as the department ID; columns 1 and
    ''' 2 get fixed widths.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 150
    End Sub

    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' With zero or one row there is nowhere to move, so the text set by PopulateDG stays;
            ' Index is zero-based, so the third of 12 rows shows "3 of 12".
            If dg.Rows.Count <= 1 Then Exit Sub
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
            Me.txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count <= 1 Then Exit Sub
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveRow)
            Me.txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count <= 1 Then Exit Sub
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowRow)
            Me.txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count <= 1 Then Exit Sub
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInBand)
            Me.txtGridLocation.Text = (dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The name box text is passed as the code parameter of PopulateDG.
        PopulateDG(txtName.Text)
    End Sub

    Private Sub frmDepartmentSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateDG("")
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Group.Text
                Case "Department"
                    Select Case e.Item.Text
                        Case "Select"
                            ' With no active row the user is asked to select one.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Department")
                                Exit Sub
                            End If
                            ' The ID comes from hidden column 0 of the active row.
                            ApplicationVariables.gDepartmentID = dg.ActiveRow.Cells(0).Value
                            ' If the value equals Nothing, such as from an empty cell, the form
                            ' stays open instead of returning a department.
                            If ApplicationVariables.gDepartmentID = Nothing Then
                                MessageBox.Show("Select a Department")
                            Else
                                Me.Close()
                            End If
                        Case "Add"
                            ' The ID is cleared before frmDepartmentEdit opens modally, and the
                            ' full list is reloaded once that dialog closes.
                            ApplicationVariables.gDepartmentID = Nothing
                            Dim frm As New frmDepartmentEdit
                            frm.ShowDialog()
                            PopulateDG("")
                        Case "Exit"
                            ' Exit closes the form without setting gDepartmentID.
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            ' Any failure in these actions is reported with this same message.
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub
End Class
