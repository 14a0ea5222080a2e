' Lists conditions in a grid and lets the user add, edit or soft-delete them. PopulateDG rebinds
' the grid from a description filter and an active flag. It runs on load with an empty filter and
' the active flag set, on Search, and after each explorer-bar action. Editing passes the chosen
' row's ID to frmConditionEdit through the shared gConditionID, which must be set before the
' dialog opens; Insert sets it to 0.
Imports ValtatiaAsset
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid

Public Class frmConditionView

    Private Sub PopulateDG(ByVal strConditionDescription As String, ByVal boolIsActive As Boolean)
        Try
            Dim dsConditions As DataSet = clsDatabaseFunctions.ConditionGetDataset(strConditionDescription, boolIsActive)

            dg.DataSource = dsConditions
            dg.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error PopulateDG " & ex.Message)
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' InitializeLayout fires whenever a data source is bound, so these columns are hidden
        ' again after each PopulateDG call; the names must match the dataset's columns.
        dg.DisplayLayout.Bands(0).Columns("ConditionID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("ConditionIsActive").Hidden = True

    End Sub

    Private Sub frmConditionView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateDG("", True)
        Catch ex As Exception
            MessageBox.Show("Error On Load " & ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            PopulateDG(txtCondition.Text, ckIsActive.Checked)
        Catch ex As Exception
            MessageBox.Show("Error Search " & ex.Message)
        End Try
    End Sub

    Private Sub dg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick

        Dim objConditionID As Object
        Dim frm As frmConditionEdit
        If dg.ActiveRow Is Nothing Then Exit Sub
        ' Cells(0) is read as the condition ID, so ConditionID must stay the first column even
        ' though it is hidden.
        objConditionID = dg.ActiveRow.Cells(0).Value

        Try
            ' If the cell value cannot be converted to gConditionID's type, the catch sets it to
            ' 0, the same value Insert uses.
            gConditionID = objConditionID
        Catch ex As Exception
            gConditionID = 0
        End Try

        frm = New frmConditionEdit
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim strKey As String = e.Item.Text
            Dim objConditionID As Object
            Dim frmInsert As frmConditionEdit
            Dim frmUpdate As frmConditionEdit
            Select Case strKey
                Case "Insert"
                    gConditionID = 0
                    frmInsert = New frmConditionEdit
                    frmInsert.ShowDialog()
                    frmInsert.Dispose()
                Case "Update"
                    ' Update follows the same ID path as a double-click on a row.
                    objConditionID = dg.ActiveRow.Cells(0).Value
                    Try
                        gConditionID = objConditionID
                    Catch ex As Exception
                        gConditionID = 0
                    End Try
                    frmUpdate = New frmConditionEdit
                    frmUpdate.ShowDialog()
                    frmUpdate.Dispose()
                Case "Delete"
                    Dim strMsg As Object = MsgBox("Are you sure you want to delete Condition?", MsgBoxStyle.OkCancel, "Deleting Condition")

                    ' Cancel skips the change, but the grid is still refreshed below.
                    If strMsg = MsgBoxResult.Ok Then

                        Dim ds As New eaConditionDataSet
                        Dim da As New eaConditionDataAdapter
                        objConditionID = dg.ActiveRow.Cells(0).Value
                        ' Any failure here is shown in a message, then the list refreshes.
                        Try
                            da.Fill(ds, objConditionID)
                            ' The row is not removed; it is loaded by ID, its ConditionIsActive
                            ' flag is cleared and it is saved back. Index 0 assumes Fill found the
                            ' row.
                            ds.eaCondition(0).ConditionIsActive = False
                            da.Update(ds)
                        Catch ex As Exception
                            MessageBox.Show("Error Delete " & ex.Message)
                        End Try
                    End If
            End Select
            ' The refresh reuses the current search box and check box values, so the user's filter
            ' is kept after any item click, including an unrecognised one.
            PopulateDG(txtCondition.Text, ckIsActive.Checked)

        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

End Class
