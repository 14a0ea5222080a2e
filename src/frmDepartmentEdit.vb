''' <summary>
''' Edits an existing department or creates a new one, chosen by the shared
''' ApplicationVariables.gDepartmentID: zero means new, any other value is the key of an existing
''' row. The ID must be set before the form loads, because loading and saving both read it. On load
''' the boxes are filled from that row. Save/Exit inserts or updates through clsDatabaseFunctions,
''' then closes the form.
''' </summary>
Public Class frmDepartmentEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Int64)
        Try
            ' An ID of zero leaves both boxes empty for a new department.
            If intID = 0 Then Exit Sub
            Dim dsDepartment As New ValtatiaAsset.xDepartmentDataSet
            Dim daDepartment As New ValtatiaAsset.xDepartmentDataAdapter
            daDepartment.Fill(dsDepartment, intID)
            ' Column 1 holds the code and column 2 the name. If Fill returns no row, Rows(0)
            ' throws and the error message is shown instead.
            txtDepartmentCode.Text = CStr(dsDepartment.Tables(0).Rows(0).Item(1))
            txtDepartmentName.Text = CStr(dsDepartment.Tables(0).Rows(0).Item(2))
        Catch ex As Exception
            MessageBox.Show("Error Populating Form " & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If String.IsNullOrEmpty(txtDepartmentCode.Text.Trim()) Or String.IsNullOrEmpty(txtDepartmentName.Text.Trim()) Then
                MsgBox("Department Code is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If

            ' New codes are checked for duplicates before insert, but updates are written without
            ' that check.
            If ApplicationVariables.gDepartmentID = 0 Then
                If ValidateDepartmentCode(txtDepartmentCode.Text) Then
                    clsDatabaseFunctions.DepartmentInsert(txtDepartmentCode.Text, txtDepartmentName.Text)
                Else
                    Exit Sub
                End If
            Else
                clsDatabaseFunctions.DepartmentUpdate(ApplicationVariables.gDepartmentID, txtDepartmentCode.Text, txtDepartmentName.Text)
            End If
            ' Reached only after a save returns. A failed check or an exception leaves the form
            ' open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error Save/Exit " & ex.Message)
        End Try
    End Sub

    Private Function ValidateDepartmentCode(ByVal strDepartmentCode As String) As Boolean
        Dim blnResult As Boolean = True
        Try
            Dim ds As DataSet = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode)
            ' Any row already holding this code returns False, so the caller stays on the form.
            If ds.Tables(0).Rows.Count > 0 Then
                MessageBox.Show("Department Code already exists")
                blnResult = False
                Exit Try
            End If
            If txtDepartmentName.Text = "" Then
                MessageBox.Show("Must have a Description")
                blnResult = False
                Exit Try
            End If
        Catch ex As Exception
            MessageBox.Show("Error ValidateDepartmentCode" & ex.Message)
        End Try
        Return blnResult
    End Function

    Private Sub frmDepartmentEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gDepartmentID)
    End Sub
End Class
