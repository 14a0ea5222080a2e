''' <summary>
''' Lets the user search customer contacts by name, page through the results and pick one.
''' PopulateDG loads the matching rows into dg and resets the "n of m" location text; it runs on
''' load, on search and after an add. The four navigation buttons move the grid's active row and
''' rebuild that text from the row index. The explorer bar's Select item stores the chosen row's
''' hidden column 3 in ApplicationVariables.gCustomerID and closes the form, while Add opens
''' frmCompanyEdit modally and then reloads.
''' </summary>
Public Class frmCustomerSelect

    ''' <summary>
    ''' Rebinds dg to a fresh dataset on every call, so the previous results and position are
    ''' discarded; errors are reported in a message box rather than thrown.
    ''' </summary>
    Private Sub PopulateDG(ByVal strName As String)

        Dim ds As New DataSet
        Try
            ' The search name goes in as the third argument, with the first two passed as empty
            ' strings.
            ds = clsDatabaseFunctions.ContactGetCustomerContactDataset("", "", strName)

            dg.DataSource = ds

            ' On an empty result the location text shows "0 of 0".
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' After a non-empty load, the first row is made active so the location text can
            ' honestly read "1 of N".
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Application.DoEvents()

            txtGridLocation.Text = 1 & " of " & dg.Rows.Count

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try

    End Sub

#Region "Grid Intialise"

    ''' <summary>
    ''' Relies on band 0 having at least four columns: columns 0 and 1 get a fixed width, and 2 and
    ''' 3 are hidden but stay in the data.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        With dg
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
            .DisplayLayout.Bands(0).Columns(0).Width = 100
            .DisplayLayout.Bands(0).Columns(1).Width = 100
            .DisplayLayout.Bands(0).Columns(2).Hidden = True
            .DisplayLayout.Bands(0).Columns(3).Hidden = True
        End With

    End Sub

#End Region

#Region "Grid Navigation"

    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click

        Try
            ' Each navigation button acts only with two or more rows; with one row the "1 of 1"
            ' text from PopulateDG stands. Exceptions are swallowed silently.
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                ' ActiveRow.Index is zero-based, so the fifth of 10 rows has index 4 and shows "5
                ' of 10".
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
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

        PopulateDG(txtName.Text)

    End Sub

    Private Sub frmCustomerSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' PopulateDG catches its own errors, so this handler adds a second message only for
            ' failures outside it.
            PopulateDG(txtName.Text)
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Try
            Select Case e.Item.Group.Text
                Case "Customer"
                    Select Case e.Item.Text
                        Case "Select"
                            ' Column 3 is hidden in dg_InitializeLayout but still read here, so it
                            ' must stay in the dataset at that position. With no active row, the
                            ' user is asked to select one.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Customer Contact")
                                Exit Sub
                            End If
                            ' A value of 0 is treated as no selection below, and the form stays
                            ' open.
                            ApplicationVariables.gCustomerID = CLng(dg.ActiveRow.Cells(3).Value)
                            If ApplicationVariables.gCustomerID = 0 Then
                                MessageBox.Show("Select a Customer Contact")
                            Else
                                Me.Close()
                            End If
                        Case "Add"
                            ' gCompanyID is reset to 0 before the edit form opens.
                            ApplicationVariables.gCompanyID = 0
                            Dim frmDetails As New frmCompanyEdit()
                            frmDetails.ShowDialog()
                            ' Reloads with an empty name instead of txtName.Text, so the current
                            ' search filter is dropped.
                            PopulateDG("")
                        Case "Exit"
                            ' Closes without touching gCustomerID, so any earlier value stays in
                            ' place.
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try

    End Sub

End Class
