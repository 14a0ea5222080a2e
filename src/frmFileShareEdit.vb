''' <summary>
''' The form edits one configuration entry whose key comes from ApplicationVariables.gFileShareKey.
''' On load it fills the key, value and PC text boxes from the first row the configurations adapter
''' returns for that key, and it locks the key box. On save, after an OK/Cancel warning, it writes
''' all three boxes back through clsDatabaseFunctions.ConfigurationUpdate and also stores the value
''' as the "FileShare" setting. The form closes after every save attempt.
''' </summary>
Public Class frmFileShareEdit

    Private Sub PopulateForm(ByVal strKey As String)
        Try
            ' A null or empty key leaves every box blank and the key box editable.
            If String.IsNullOrEmpty(strKey) Then Exit Sub
            Dim dsConfiguration As New ValtatiaAsset.xConfigurationsDataSet
            Dim daConfiguration As New ValtatiaAsset.xConfigurationsDataAdapter

            daConfiguration.Fill(dsConfiguration, strKey)

            ' Columns are read by position: 0 key, 1 value, 2 PC. If no row comes back, Rows(0)
            ' throws and the catch reports it, with the boxes left empty.
            txtKey.Text = dsConfiguration.Tables(0).Rows(0).Item(0)
            txtKey.Enabled = False
            txtValue.Text = dsConfiguration.Tables(0).Rows(0).Item(1)
            txtPC.Text = dsConfiguration.Tables(0).Rows(0).Item(2)

        Catch ex As Exception
            MessageBox.Show("Error Populating Form " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the key column only when exactly one row matches strKey; no rows, several rows or
    ''' any error give an empty string.
    ''' </summary>
    Private Function ValidateData(ByVal strKey As String) As String
        Dim dsConfiguration As New ValtatiaAsset.xConfigurationsDataSet
        Dim daConfiguration As New ValtatiaAsset.xConfigurationsDataAdapter
        Try
            daConfiguration.Fill(dsConfiguration, strKey)
            If dsConfiguration.Tables(0).Rows.Count = 1 Then
                Return dsConfiguration.Tables(0).Rows(0).Item(0)
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub frmFileShareEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gFileShareKey)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' A blank value skips the save without any prompt.
            If String.IsNullOrEmpty(txtValue.Text) = True Then
                'do nothing
            Else
                Dim iSaveChange As Long = MsgBox("Warning : Altering this will erase any previous attachments saved. Continue?", MsgBoxStyle.OkCancel, "FileShare Details")
                Select Case iSaveChange
                    ' Any result but OK saves nothing.
                    Case MsgBoxResult.Cancel
                        'do nothing!
                    Case MsgBoxResult.Ok
                        clsDatabaseFunctions.ConfigurationUpdate(txtKey.Text, txtValue.Text, txtPC.Text)
                        ValtatiaAssetBusinessFramework.clsAppconfigSettings.WriteSetting("FileShare", txtValue.Text)
                End Select

            End If


        Catch ex As Exception
            MessageBox.Show("Error Save/Exit " & ex.Message)
        End Try
        ' This runs after the Try block, so the form closes even when the save fails.
        Me.Close()
    End Sub
End Class
