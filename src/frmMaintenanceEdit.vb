''' <summary>
''' Edits the date, cost, PO, invoice and comments of one maintenance history entry. Load reads the
''' entry named by gTransactionID into rowTransaction. Save passes TransactionUpdate the shown
''' values from the controls and every other column straight from that row, and closes on success.
''' </summary>
Public Class frmMaintenanceEdit

    ' The loaded history entry. The fields this form does not show are saved back unchanged.
    Private rowTransaction As DataRow

    ''' <summary>
    ''' The entry comes through gTransactionID, set by the maintenance-history grid of frmAssetEdit.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Long)
        Try
            Dim ds As DataSet = clsDatabaseFunctions.TransactionGetSingleDataset(intID)

            ' An unknown ID gives no row, so Rows(0) throws, the message is shown and Save does
            ' nothing.
            rowTransaction = ds.Tables(0).Rows(0)
            Me.calDate.Value = rowTransaction("TransactionDate")
            Me.txtCost.Text = rowTransaction("TransactionCost")
            Me.txtPO.Text = rowTransaction("TransactionPO")
            Me.txtInvoice.Text = rowTransaction("TransactionInvoice")
            Me.txtComments.Text = rowTransaction("TransactionComments")
        Catch ex As Exception
            MessageBox.Show("Error Populating Form  " & ex.Message)
        End Try
    End Sub

    Private Sub frmMaintenanceEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(gTransactionID)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Group.Text
                Case "Maintenance"
                    Select Case e.Item.Text
                        Case "Save"
                            ' rowTransaction stays Nothing when loading failed, so no entry is
                            ' saved that the form never showed.
                            If rowTransaction Is Nothing Then
                                Exit Sub
                            End If
                            ' An empty cost is saved as zero instead of failing the numeric check.
                            If Me.txtCost.Text = "" Then
                                Me.txtCost.Text = CStr(0)
                            End If
                            ' IsNumeric accepts decimals, but CLng below rounds to a whole number,
                            ' so a cost of 12.6 is saved as 13.
                            If Not IsNumeric(Me.txtCost.Text) Then
                                MessageBox.Show("Cost must be numeric")
                                Exit Sub
                            End If

                            ' The arguments follow TransactionUpdate's parameter order, and the ID
                            ' comes from gTransactionID, not from the row.
                            If clsDatabaseFunctions.TransactionUpdate(gTransactionID, rowTransaction("TransactionTypeID"), CDate(Me.calDate.Value), rowTransaction("TransactionLocationToID"), rowTransaction("TransactionLocationFromID"), rowTransaction("AssetID"), rowTransaction("UserID"), rowTransaction("ReasonID"), Me.txtComments.Text, CLng(Me.txtCost.Text), rowTransaction("TransactionAssignedTo"), Me.txtPO.Text, Me.txtInvoice.Text, rowTransaction("TransactionAssignedType"), rowTransaction("ContactID")) Then
                                Me.Close()
                            Else
                                ' A refused save keeps the form open with the input.
                                MessageBox.Show("Entry not saved")
                            End If
                        ' Exit closes without saving, so edits made since load are discarded.
                        Case "Exit"
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub

End Class
