''' <summary>
''' Saves one salutation: blank text is rejected, then a new record is inserted when the shared
''' gSalutationID is 0, or that record is updated otherwise. The form closes only after a successful
''' save, and database errors appear in a message box with the form left open.
''' </summary>
Public Class frmSalutationEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData) As Boolean
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.SalutationGetDataset(strData)
            ' A match is any lookup returning at least one row. If an exception is caught, the
            ' function ends without a Return, so it yields False.
            If ds.Tables(0).Rows.Count >= 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error Validate Data " & ex.Message)
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' Text of only spaces counts as empty.
            If String.IsNullOrEmpty(txtSalutation.Text.Trim()) Then
                MsgBox("Salutation is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If

            If gSalutationID = 0 Then
                clsDatabaseFunctions.SalutationInsert(txtSalutation.Text)
            Else
                clsDatabaseFunctions.SalutationUpdate(gSalutationID, txtSalutation.Text.Trim())
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error Save/Exit " & ex.Message)
        End Try
    End Sub

End Class
