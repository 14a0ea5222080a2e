' Lets the user search employees by first and last name, pick one in a grid, and store that
' employee's ID in gEmployeeID before the form closes. PopulateDG fills a filtered dataset, binds
' it to dg and writes the row position into txtGridLocation; it runs both at load and on Search.
' Four navigation buttons move the grid's active row and refresh that "n of total" label. The
' explorer bar's Employee group handles Select, which reads the ID from the active row, and Exit.
Imports ValtatiaAssetBusinessFramework
Imports ValtatiaAsset
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frmEmployeeSelect
    Private Sub PopulateDG(ByVal strFirstName As String, ByVal strLastName As String)
        Dim ds As New vwEmployeeFilterByNameDataSet
        Dim da As New vwEmployeeFilterByNameDataAdapter
        Try
            ' Both name boxes' text goes to the adapter exactly as typed, with no trimming or
            ' empty check.
            da.Fill(ds, strFirstName, strLastName)
            dg.DataSource = ds
            ' An empty result leaves the grid bound with no rows, shows "0 of 0" and skips row
            ' activation.
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If
            ' Activating the first row gives Select an ActiveRow without a click. DoEvents lets
            ' the grid finish that before the label is written, and the label can hard-code 1
            ' because the first row is active; for example, 5 rows gives "1 of 5".
            dg.PerformAction(UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex1 As Exception
            ' Fill and bind errors are shown here with a method prefix and are not rethrown, so
            ' the Load handler's Catch never sees them.
            MessageBox.Show("PopulateDG:" & ex1.Message)
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        ' Columns are addressed by position: column 0 holds the ID read on Select, and 1 and 2
        ' show the names. Changing the dataset's column order changes what is hidden and
        ' captioned.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = " First Name"
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Last Name"


    End Sub
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' With one row the label already reads "1 of 1", so moving is skipped. ActiveRow.Index
            ' is zero-based, so the third row gives "3 of n". Any exception, such as a missing
            ' ActiveRow, is swallowed and leaves the label unchanged.
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex1 As Exception

        End Try
    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.PrevRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex1 As Exception

        End Try
    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.NextRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex1 As Exception

        End Try
    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex1 As Exception

        End Try
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtFirstName.Text, txtLastName.Text)
    End Sub

    Private Sub frmEmployeeSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateDG(txtFirstName.Text, txtLastName.Text)
        Catch ex1 As Exception
            MessageBox.Show("Error Loading Form " & ex1.Message)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try

            Dim strGroup As String = e.Item.Group.Text
            Select Case strGroup
                Case "Employee"
                    Dim strAction As String = e.Item.Text
                    Select Case strAction
                        Case "Select"
                            ' Column 0 is the column hidden in dg_InitializeLayout. gEmployeeID is
                            ' set before the zero check. If no row is active, the user is asked to
                            ' select one.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select an Employee")
                                Exit Sub
                            End If
                            ' CLng fails on a non-numeric cell such as a database null, and that
                            ' error surfaces as "Error Saving".
                            gEmployeeID = CLng(dg.ActiveRow.Cells(0).Value)
                            If gEmployeeID = 0 Then
                                MessageBox.Show("Select an Employee")
                            Else
                                Me.Close()
                            End If
                        Case "Exit"
                            ' Exit closes without assigning gEmployeeID, so it keeps whatever
                            ' value it held before.
                            Me.Close()
                    End Select


            End Select
        Catch ex1 As Exception
            MessageBox.Show("Error Saving " & ex1.Message)
        End Try
    End Sub


End Class
