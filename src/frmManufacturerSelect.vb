''' <summary>
''' A manufacturer picker that fills the grid with companies of type "Manufacturer", filtered by the
''' code and name text boxes, when the form loads and on each search. The explorer bar's
''' Manufacturer group drives the rest. Select stores the active row's ID in
''' ApplicationVariables.gManufacturerID and closes the form. Add opens the company editor as a
''' dialog and then reloads the grid. Exit closes the form without setting the ID.
''' </summary>
Public Class frmManufacturerSelect

    Private Sub PopulateDG(ByVal strManufacturerCode As String, ByVal strManufacturerName As String)

        Try

            ' Only the first table of the returned DataSet is bound. Any failure is shown in a
            ' message box, and the grid keeps whatever it showed before.
            Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(strManufacturerCode, strManufacturerName, "Manufacturer", True, True)

            Dim dt As DataTable = ds.Tables(0)

            dg.DataSource = dt

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3


        ' The layout indexes columns 0 through 8, so the query must return at least nine columns
        ' in this order. Column 0 is the hidden ID that Select reads, and columns 1 and 2 are the
        ' visible code and name.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 200
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dg.DisplayLayout.Bands(0).Columns(2).Width = 350
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"

        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(6).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(7).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call PopulateDG(txtManufacturerCode.Text, txtManufacturerName.Text)
    End Sub

    Private Sub frmManufacturerSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Load uses whatever the filter boxes hold at startup, so the first listing matches a
            ' later search with the same text.
            Call PopulateDG(txtManufacturerCode.Text, txtManufacturerName.Text)

        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try

            Dim strGroup As String = e.Item.Group.Text

            Select Case strGroup

                Case "Manufacturer"

                    Dim strMode As String = e.Item.Text
                    Select Case strMode

                        Case "Select"

                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Manufacturer")
                            Else
                                ' A zero ID counts as no choice, so the form stays open and asks
                                ' again.
                                ApplicationVariables.gManufacturerID = CType(dg.ActiveRow.Cells(0).Value, Long)
                                If ApplicationVariables.gManufacturerID = 0 Then
                                    MessageBox.Show("Select a Manufacturer")
                                Else
                                    Me.Close()
                                End If
                            End If

                        Case "Add"

                            ' The shared company ID and type are set before the modal editor
                            ' opens. The grid is reloaded with the current filters afterwards, so
                            ' a newly saved manufacturer can appear.
                            ApplicationVariables.gCompanyID = 0
                            ApplicationVariables.gCompanyType = "Manufacturer"
                            Using frm As New frmCompanyEdit
                                frm.ShowDialog()
                            End Using
                            Call PopulateDG(txtManufacturerCode.Text, txtManufacturerName.Text)

                        Case "Exit"
                            Me.Close()

                    End Select

            End Select

        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try

    End Sub

End Class
