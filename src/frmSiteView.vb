' Lists sites in a grid and opens the site edit form to add, change or remove them. PopulateDG
' binds the grid to a dataset fetched by the site name typed in the search box. Edits pass the
' chosen site through the shared gSiteID, which must be set before frmSiteEdit is shown: the
' active row's hidden first cell gives the ID, and 0 is used for Insert or when that cell can't be
' converted. After each edit dialog closes or a delete runs, the grid is reloaded with the current
' search text.
Imports Infragistics.Win.UltraWinGrid
Imports DatabaseFunctions
Imports ValtatiaAssetBusinessFramework


Public Class frmSiteView

    Private Sub PopulateDG(ByVal strSiteName As String)

        Try



            ' Any failure while fetching or binding is shown in a message box, and the grid keeps
            ' its previous contents.
            Dim ds As DataSet = clsDatabaseFunctions.SiteGetDataset(strSiteName, True)
            dg.DataSource = ds
            dg.DataBind()

        Catch ex As Exception

            MessageBox.Show("Error Populate DG" & ex.Message)
        End Try

    End Sub

    Private Sub dg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg.MouseDoubleClick
        Dim objCounter As Object
        Dim lngcounter As Long
        ' Stops here when no row is active, so the dialog is never opened without a selected row.
        If dg.ActiveRow Is Nothing Then Exit Sub
        objCounter = dg.ActiveRow.Cells(0).Value

        Try
            lngcounter = CLng(objCounter)
            gSiteID = lngcounter
        Catch ex As Exception
            ' A value that can't be converted to Long gives 0, the same ID that Insert uses.
            gSiteID = 0
        End Try

        Dim t As New frmSiteEdit

        t.ShowDialog()
        t.Dispose()
        PopulateDG(txtSiteName.Text)

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the site ID that the double-click, Update and Delete handlers read, so it
        ' stays in the data but is hidden.
        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub
    Private Sub frmSiteView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the grid once when the form opens, before any search text has been entered.
        PopulateDG("")

    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtSiteName.Text)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try

            Select Case e.Item.Text
                Case "Insert"
                    gSiteID = 0
                    Dim InsertBox As New frmSiteEdit
                    InsertBox.ShowDialog()
                    InsertBox.Dispose()


                Case "Update"
                    Dim objCounter As Object
                    Dim lngcounter As Long

                    ' With no active row, this throws, and the outer handler shows the error
                    ' instead of opening the dialog.
                    objCounter = dg.ActiveRow.Cells(0).Value

                    Try
                        lngcounter = CLng(objCounter)
                        gSiteID = lngcounter
                    Catch ex As Exception
                        gSiteID = 0
                    End Try

                    Dim updateBox As New frmSiteEdit
                    updateBox.ShowDialog()
                    updateBox.Dispose()

                Case "Delete"


                    Dim objCounter As Object

                    Dim myResponse As Object
                    myResponse = MsgBox("Are you sure you want to delete this Site?", MsgBoxStyle.OkCancel, "Deleting Site")


                    ' Only OK deletes. Cancel falls through, and the grid is still reloaded below.
                    Select Case myResponse
                        Case MsgBoxResult.Ok
                            objCounter = dg.ActiveRow.Cells(0).Value
                            clsDatabaseFunctions.SiteDelete(CLng(objCounter))
                    End Select




            End Select

            PopulateDG(txtSiteName.Text)
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try

    End Sub
End Class
