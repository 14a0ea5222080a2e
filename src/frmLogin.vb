Imports System.Data.SqlClient
Imports ValtatiaAsset

Public Class frmLogin

    ''' <summary>
    ''' Checks that both fields are filled, then looks up the typed user name and password. When
    ''' exactly one row matches, it stores the user ID and permission in shared application state
    ''' and closes the form.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim _LogOnTableData As New sLogonDataSet
        Dim _LogOnTableAdapter As New sLogonDataAdapter
        Try
            If String.IsNullOrEmpty(txtUsername.Text) = True Then
                MsgBox("Blank User Name", vbInformation, "Warning Blank User Name")
                Exit Sub
            ElseIf String.IsNullOrEmpty(txtPassword.Text) = True Then
                MsgBox("Blank Password", vbInformation, "Warning Blank Password")
                Exit Sub
            End If

            _LogOnTableAdapter.Fill(_LogOnTableData, txtUsername.Text, txtPassword.Text, True)
            ' No match and more than one match both count as a failed logon.
            If _LogOnTableData.Tables(0).Rows.Count = 1 Then
                ' A gResult of 1 marks a successful logon; Cancel sets it to -1 instead.
                ApplicationVariables.gResult = 1
                ApplicationVariables.gUserID = _LogOnTableData.Tables(0).Rows(0)("UserID")
                ' Privilege levels 1, 2 and 3 map to Admin, User and Viewer; any other value
                ' leaves gPermission unchanged.
                Select Case _LogOnTableData.Tables(0).Rows(0)("PrivilegeLevel")
                    Case 1
                        ApplicationVariables.gPermission = ApplicationVariables.Permission.Admin
                    Case 2
                        ApplicationVariables.gPermission = ApplicationVariables.Permission.User
                    Case 3
                        ApplicationVariables.gPermission = ApplicationVariables.Permission.Viewer
                End Select
                Me.Close()
            Else
                MsgBox("Error Incorrect Logon", vbInformation, "Error Incorrect Logon")
                Me.txtPassword.Focus()
                ' Only the password is cleared, so the user keeps the typed name and retypes the
                ' password.
                Me.txtPassword.Text = ""
                Exit Sub
            End If

        Catch ex As Exception
            ' Any exception shows its message and leaves the form open for another try.
            MessageBox.Show("Error OK CLICK " & ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ApplicationVariables.gResult = -1
        Me.Close()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName & "    Version - " & Application.ProductVersion
        ' The provider labels come from application configuration settings.
        lblProviderName.Text = clsAppconfigSettings.ReadSetting("ProviderName")
        lblProviderWeb.Text = clsAppconfigSettings.ReadSetting("ProviderWeb")
    End Sub
End Class
