' Lets the user search employees by first and last name, pick one from a grid, and hand the chosen
' ID back through ApplicationVariables.gEmployeeID. PopulateDG fills the grid on load and on each
' search, and activates the first row when there are results. The four navigation buttons move the
' grid's active row and keep the "n of m" position text in step with it. The explorer bar's
' "Select" item reads the hidden first column of the active row as the ID and then closes the
' form.
Imports Infragistics.Win

Public Class frmEmployeeEdit

#Region "Subs"
#Region "Form "

    Private Sub PopulateDG(ByVal strFirstName As String, ByVal strLastName As String)
        Dim ds As New ValtatiaAsset.vwEmployeeFilterByNameDataSet
        Dim da As New ValtatiaAsset.vwEmployeeFilterByNameDataAdapter
        Try
            ' The fill takes both names from the text boxes as they are, so on load it runs with
            ' whatever text the boxes start with.
            da.Fill(ds, strFirstName, strLastName)
            dg.DataSource = ds

            ' With no rows, the position text shows "0 of 0".
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                ' Leaving here skips activating a row, so dg.ActiveRow can stay Nothing, which the
                ' Select handler checks for.
                Exit Sub
            End If

            dg.PerformAction(UltraWinGrid.UltraGridAction.FirstRowInGrid)
            ' DoEvents processes pending window messages after the row change, before the position
            ' text is written.
            Application.DoEvents()

            ' The text always starts at 1, because the line above has just moved to the first row.
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        'Turn off borders
        dg.DisplayLayout.BorderStyle = UIElementBorderStyle.None
        ' Column 0 is hidden but still holds the value that the Select handler reads as the
        ' employee ID.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = " First Name"
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Last Name"

    End Sub

    Private Sub btnGridStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' Each navigation button acts only with two or more rows, so with one row the text
            ' stays "1 of 1". The index is 0-based, so with 5 rows and the active row at index 4
            ' the text reads "5 of 5". Any exception is dropped without a message.
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraWinGrid.UltraGridAction.AboveRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnGridNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraWinGrid.UltraGridAction.BelowRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region


#Region "Buttons "

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtFirstName.Text, txtLastName.Text)
    End Sub

#End Region


#Region "Form Load "

    Private Sub frmEmployeeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateDG(txtFirstName.Text, txtLastName.Text)
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try

    End Sub

#End Region

#Region "ExplorerBar "

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Try
            ' Items are matched first by group text and then by item text; any other pair does
            ' nothing.
            Select Case e.Item.Group.Text

                Case "Employee"
                    Select Case e.Item.Text
                        Case "Select"
                            'WRITE TO GLOBAL ID
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select an Employee")
                                Exit Sub
                            End If
                            ' A cell value that cannot convert to Long throws here and ends up in
                            ' the "Error Saving" handler.
                            ApplicationVariables.gEmployeeID = CType(dg.ActiveRow.Cells(0).Value, Long)
                            ' The ID is stored before this check, so a zero stays in gEmployeeID
                            ' while the dialog remains open. With no active row, the user is asked
                            ' to select one before the read above.
                            If ApplicationVariables.gEmployeeID = 0 Then
                                MessageBox.Show("Select an Employee")
                                Exit Sub
                            Else
                                Me.Close()
                            End If

                        Case "Exit"
                            ' Exit closes the form without writing gEmployeeID, so it keeps
                            ' whatever value it already held.
                            Me.Close()

                    End Select

            End Select

        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try

    End Sub
#End Region

End Class
