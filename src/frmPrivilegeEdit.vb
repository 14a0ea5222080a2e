Imports ValtatiaAsset

Public Class frmPrivilegeEdit

    ''' <summary>
    ''' 0 means a new privilege, so the fields stay blank.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Long)
        If intID = 0 Then
            Exit Sub
        End If
        Try
            Dim ds As New xPrivilegeDataSet
            Dim da As New xPrivilegeDataAdapter

            da.Fill(ds, intID)

            ' An unknown ID gives no row, so index 0 throws and the message is shown.
            Me.osLevel.Value = CInt(ds.xPrivilege(0).PrivilegeLevel)
            Me.txtDescription.Text = ds.xPrivilege(0).PrivilegeDescription
        Catch ex As Exception
            MessageBox.Show("Error Populating Form  " & ex.Message)
        End Try
    End Sub

    Private Sub frmPrivilegeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gPrivilegeID)
    End Sub

    ''' <summary>
    ''' The level is the number frmLogin reads: 1 Admin, 2 User, 3 Viewer.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(Me.txtDescription.Text.Trim()) Then
            MsgBox("Description is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If
        If Me.osLevel.Value Is Nothing Then
            MsgBox("Select a Level.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        Dim trans As New DeklaritTransaction
        Dim ds As New xPrivilegeDataSet
        Dim da As New xPrivilegeDataAdapter
        Try
            ' Zero inserts a new privilege; any other ID updates that row.
            If ApplicationVariables.gPrivilegeID = 0 Then
                ds.xPrivilege.AddxPrivilegeRow(CInt(Me.osLevel.Value), Me.txtDescription.Text)
            Else
                da.Fill(ds, ApplicationVariables.gPrivilegeID)
                ds.xPrivilege(0).PrivilegeLevel = CInt(Me.osLevel.Value)
                ds.xPrivilege(0).PrivilegeDescription = Me.txtDescription.Text
            End If
            ' Commit runs only after Update succeeds; on error the form stays open with the input.
            da.Update(ds)
            trans.Commit()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error Save and Exit  " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
