''' <summary>
''' Edits one key/value default: saving requires both text boxes to be non-empty, then inserts a new
''' record when gDefaultID is zero or updates that record otherwise.
''' </summary>
Public Class frmDefaultEdit

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Used only as a flag: 0 means valid, -1 means a check failed; both checks run, so two
        ' messages can show.
        Dim ClassID As Long = 0
        Try
            If String.IsNullOrEmpty(txtKey.Text) Then
                MsgBox("Default Key can not be empty", , "Invalid Data")
                ClassID = -1

            End If
            If String.IsNullOrEmpty(txtValue.Text) Then
                MsgBox("Default Value can not be empty", , "Invalid Data")
                ClassID = -1

            End If
            If ClassID = 0 Then
                If gDefaultID = 0 Then
                    clsDatabaseFunctions.DefaultInsert(txtKey.Text, txtValue.Text)
                Else
                    clsDatabaseFunctions.DefaultUpdate(gDefaultID, txtKey.Text, txtValue.Text)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error Save\Exit " & ex.Message)
        End Try
        ' A failed check keeps the dialog open; after an error it closes without saving.
        If ClassID = 0 Then Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without validating or saving.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
