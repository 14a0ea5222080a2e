' Edits one condition description, keyed by the shared ApplicationVariables.gConditionID: loading
' fills the text box from that record, and saving inserts a new record when the ID is 0, otherwise
' updates it, then closes.
Imports ValtatiaAsset

Public Class frmConditionEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Long)
        Try
            ' An ID of 0 means a new record, so the text box stays empty.
            If intID = 0 Then
                Exit Sub
            End If
            Dim ds As New eaConditionDataSet
            Dim ta As New eaConditionDataAdapter

            ta.Fill(ds, intID)
            ' Reads the second column of the first row; if no row matches, the exception is caught
            ' and shown below.
            txtDescription.Text = ds.Tables(0).Rows(0).Item(1)

        Catch ex As Exception
            MessageBox.Show("Error Populate Form " & ex.Message)
        End Try

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If String.IsNullOrEmpty(txtDescription.Text.Trim()) Then
                MsgBox("Salutation is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If
            ' The same shared ID used on load picks insert or update.
            If ApplicationVariables.gConditionID = 0 Then
                Call clsDatabaseFunctions.ConditionInsert(txtDescription.Text, True)
            Else
                Call clsDatabaseFunctions.ConditionUpdate(ApplicationVariables.gConditionID, txtDescription.Text, True)
            End If

            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Error Save\Exit " & ex.Message)
        End Try

    End Sub

    Private Sub frmConditionEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call PopulateForm(ApplicationVariables.gConditionID)

        Catch ex As Exception
            MessageBox.Show("Error on Load " & ex.Message)
        End Try
    End Sub
End Class
