' Edits one configuration entry (key, value and PC) for the key held in
' ApplicationVariables.gConfigurationKey. On load the stored entry is shown with its key locked;
' with no key the form starts blank so a new key can be typed. On save, ValidateData decides
' between an insert and a confirmed update, and the form then closes.
Imports System.Configuration

Public Class frmConfigurationEdit

#Region "User Defined Functions"

    ''' <summary>
    ''' Reads columns 0, 1 and 2 of the first row into key, value and PC. A key with no matching row
    ''' throws on Rows(0), and the catch reports it.
    ''' </summary>
    Private Sub PopulateForm(ByVal strKey As String)
        Try
            If String.IsNullOrEmpty(strKey) Then Exit Sub
            Dim objArgs As New ValtatiaAsset.xConfigurationsDataSet
            Dim objAdapter As New ValtatiaAsset.xConfigurationsDataAdapter
            objAdapter.Fill(objArgs, strKey)
            txtKey.Text = objArgs.Tables(0).Rows(0).Item(0)
            txtKey.Enabled = False
            txtValue.Text = objArgs.Tables(0).Rows(0).Item(1)
            txtPC.Text = objArgs.Tables(0).Rows(0).Item(2)
        Catch ex As Exception
            MessageBox.Show("Error Populating Form " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the stored key only when exactly one row matches. Otherwise it returns an empty
    ''' string, including when the fill fails, and the caller treats that as a new key.
    ''' </summary>
    Private Function ValidateData(ByVal strKey As String) As String
        Dim objArgs As New ValtatiaAsset.xConfigurationsDataSet
        Dim objAdapter As New ValtatiaAsset.xConfigurationsDataAdapter
        Try
            objAdapter.Fill(objArgs, strKey)
            If objArgs.Tables(0).Rows.Count = 1 Then
                Return objArgs.Tables(0).Rows(0).Item(0)
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function


#End Region

#Region "Event Functions"

    Private Sub frmConfigurationEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gConfigurationKey)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' An empty value skips saving but still reaches Close below.
            If String.IsNullOrEmpty(txtValue.Text) Then Exit Try
            Dim intRet As Long
            Dim strTemp As String
            strTemp = ValidateData(txtKey.Text)
            If String.IsNullOrEmpty(strTemp) Then
                Call clsDatabaseFunctions.ConfigurationInsert(txtKey.Text, txtValue.Text, txtPC.Text)
            Else
                ' FileShare is also written to the application settings, but only after the user
                ' confirms.
                If txtKey.Text = "FileShare" Then
                    intRet = MsgBox("Warning : Altering this will erase any previous attachments saved. Continue?", MsgBoxStyle.OkCancel, "Configuration Details")
                    If intRet = vbOK Then
                        Call clsDatabaseFunctions.ConfigurationUpdate(txtKey.Text, txtValue.Text, txtPC.Text)
                        ValtatiaAssetBusinessFramework.clsAppconfigSettings.WriteSetting("FileShare", txtValue.Text)
                    End If
                Else
                    intRet = MsgBox("Configuration Key already exist, do you want to update Configuration details?", MsgBoxStyle.OkCancel, "Configuration Details")
                    If intRet = vbOK Then
                        Call clsDatabaseFunctions.ConfigurationUpdate(txtKey.Text, txtValue.Text, txtPC.Text)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error Save/Exit " & ex.Message)
        End Try
        ' Runs on every path, including cancel and errors.
        Close()
    End Sub

#End Region

End Class
