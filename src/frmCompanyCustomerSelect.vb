''' <summary>
''' Lets the user search customer companies by code and name, then pick one, handing the choice back
''' through the shared gCompanyID. Form load and the Search button both call PopulateDG with the two
''' search boxes' text and bind the result to the grid, whose layout handler hides columns 0, 4 and
''' 5. Items in the explorer bar's "Customer" group either take the active row's ID, open the edit
''' form and then reload the list, or close the form. The form closes on Select only once a non-zero
''' ID is stored.
''' </summary>
Public Class frmCompanyCustomerSelect

    ''' <summary>
    ''' Fetches companies of type "Customer" matching both filters and binds the returned DataSet.
    ''' On an exception the message is prefixed with the method name, and the grid keeps what it
    ''' showed before.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String)
        Dim ds As New DataSet
        Try
            ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, "Customer", True, True)
            Me.dg.DataSource = ds

        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this expects the bound table to have at least eight
    ''' columns in this order.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        'BorderStyle
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        'widths
        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(5).Hidden = True
        Me.dg.DisplayLayout.Bands(0).Columns(6).Width = 100
        Me.dg.DisplayLayout.Bands(0).Columns(7).Width = 100
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtCode.Text, txtName.Text)
    End Sub

    Private Sub frmCompanyCustomerSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Uses whatever the search boxes hold at load time, the same path the Search button
            ' takes.
            PopulateDG(txtCode.Text, txtName.Text)
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " + ex.Message)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try

            Select Case e.Item.Group.Text
                Case "Customer"
                    Select Case e.Item.Text
                        Case "Select"
                            ' Column 0 (hidden in the layout) holds the company ID. gCompanyID is
                            ' assigned before the check, so a zero ID stays set. With no active
                            ' row the user is asked to select one.
                            If dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Customer")
                                Exit Sub
                            End If
                            gCompanyID = CType(dg.ActiveRow.Cells(0).Value, Long)
                            If gCompanyID = 0 Then
                                MessageBox.Show("Select a Customer")
                            Else
                                Me.Close()
                            End If
                        Case "Add"
                            ' gCompanyID is cleared before the edit dialog opens. The grid is then
                            ' reloaded with empty filters, ignoring the search boxes, and the user
                            ' must still select the row.
                            gCompanyID = 0
                            Using frm As New frmCompanyEdit
                                frm.ShowDialog()
                            End Using
                            PopulateDG("", "")
                        Case "Exit"
                            ' Closing here leaves gCompanyID as it was.
                            Me.Close()
                    End Select
            End Select

        Catch ex As Exception
            MessageBox.Show("Error Saving " + ex.Message)
        End Try
    End Sub
End Class
