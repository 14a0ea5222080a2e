Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports System.Data



Public Class frmUserEdit


    ''' <summary>
    ''' Binds the privilege combo to the dataset, showing PrivilegeDescription and holding
    ''' PrivilegeID as the value that the save handler reads through CLng. Any failure is shown in a
    ''' message box instead of being raised, so the form still loads.
    ''' </summary>
    Private Sub PopulatePrivilegeCombo()

        Try
            Dim ds As DataSet = clsDatabaseFunctions.PrivilegeGetDataset()
            Me.cmbUserPrivilege.DataSource = ds
            Me.cmbUserPrivilege.DisplayMember = "PrivilegeDescription"
            Me.cmbUserPrivilege.ValueMember = "PrivilegeID"
            Me.cmbUserPrivilege.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Privilege Comobo " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the combo builds its layout. It hides the first two columns of the first band by
    ''' position and widens the third to 150, so it depends on the column order of the privilege
    ''' dataset.
    ''' </summary>
    Private Sub cmbUserPrivilege_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUserPrivilege.InitializeLayout
        ' Make some columns invisible
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(0).Hidden = True


        ' Make some columns invisible
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(1).Hidden = True

        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(2).Width = 150

    End Sub

    ''' <summary>
    ''' Looks up a user ID by name in two passes: first with True as the last fill argument, then,
    ''' if that does not give exactly one row, with False. It returns the first column of the single
    ''' matching row, 0 when neither pass finds exactly one row, and -1 for an empty name or any
    ''' exception.
    ''' </summary>
    Private Function ValidateData(ByVal strUsername As String) As Long
        Dim ID As Long = 0
        Try
            If String.IsNullOrEmpty(strUsername) Then
                ID = -1
            Else
                Dim ds As New ValtatiaAsset.vwUsersDataSet
                Dim da As New ValtatiaAsset.vwUsersDataAdapter

                da.Fill(ds, strUsername, "", True)
                If ds.Tables(0).Rows.Count = 1 Then
                    ID = CLng(ds.Tables(0).Rows(0)(0))
                Else
                    ' Clearing here keeps the first pass's rows from being counted with the second
                    ' pass's rows.
                    ds.Clear()
                    da.Fill(ds, strUsername, "", False)
                    If ds.Tables(0).Rows.Count = 1 Then
                        ID = CLng(ds.Tables(0).Rows(0)(0))
                    Else
                        ID = 0
                    End If
                End If
            End If
        Catch ex As Exception
            ID = -1

        End Try

        Return ID

    End Function

    ''' <summary>
    ''' An ID of 0 leaves the controls at their defaults. The fields are read by position: 1 is the
    ''' name, 2 the password, 3 the active flag and 4 the privilege value.
    ''' </summary>
    Private Sub PopulateForm(ByVal ID As Long)
        Try
            If ID = 0 Then Exit Sub
            Dim ds As New ValtatiaAsset.xUsersDataSet
            Dim da As New ValtatiaAsset.xUsersDataAdapter
            da.Fill(ds, ID)

            If ds.Tables(0).Rows.Count = 1 Then
                Me.txtUserName.Text = CStr(ds.Tables(0).Rows(0)(1))
                Me.txtUserPassword.Text = CStr(ds.Tables(0).Rows(0)(2))
                If CBool(ds.Tables(0).Rows(0)(3)) Then
                    Me.chkIsActive.Checked = True
                Else
                    Me.chkIsActive.Checked = False
                End If
                ' This only selects an item if the combo was already bound, which is why the load
                ' handler fills the combo first.
                Me.cmbUserPrivilege.Value = ds.Tables(0).Rows(0)(4)
            End If

        Catch ex As Exception
            MessageBox.Show("Error Populating Form  " & ex.Message)
        End Try
    End Sub


    Private Sub frmUserEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Sets the default that a new user keeps, because PopulateForm changes the checkbox
            ' only when it finds a record.
            chkIsActive.Checked = True
            PopulatePrivilegeCombo()
            PopulateForm(ApplicationVariables.gUserID)

        Catch ex As Exception
            MessageBox.Show("Error On Load " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the password first and then the name. A user name with no match is inserted, and any
    ''' other result asks before updating that ID. Choosing Cancel skips the update but still
    ''' reaches Close, while a validation message or an exception keeps the form open.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim id, result As Long
        Try
            If Not String.IsNullOrEmpty(txtUserPassword.Text) Then
                If String.IsNullOrEmpty(txtUserName.Text) Then
                    MsgBox("User name is empty.", MsgBoxStyle.OkOnly, "Data Error")
                    Exit Sub
                End If
                id = ValidateData(txtUserName.Text)
                If id = 0 Then
                    clsDatabaseFunctions.UsersInsert(txtUserName.Text, txtUserPassword.Text, Me.chkIsActive.Checked, CLng(Me.cmbUserPrivilege.Value))
                Else
                    result = MsgBox("User already exist, do you want to update user details?", MsgBoxStyle.OkCancel, "User Details")
                    Select Case result
                        Case MsgBoxResult.Ok
                            clsDatabaseFunctions.UsersUpdate(id, txtUserName.Text, txtUserPassword.Text, Me.chkIsActive.Checked, CLng(Me.cmbUserPrivilege.Value))
                    End Select
                End If
            Else
                MsgBox("Password is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Error on Save/Exit " & ex.Message)
            Exit Sub
        End Try

        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrivilege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrivilege.Click
        Try
            Dim frmPriv As New frmPrivilegeEdit
            frmPriv.ShowDialog()
            ' Rebinds the combo after the dialog closes so that privilege changes made there
            ' appear in the list.
            PopulatePrivilegeCombo()
        Catch ex As Exception
            MessageBox.Show("Error Privilege Click " & ex.Message)
        End Try

    End Sub


End Class
