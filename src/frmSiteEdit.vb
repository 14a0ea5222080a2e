' Adds or edits one site record, chosen by the shared ApplicationVariables.gSiteID. On load, a
' nonzero ID fills the name, description and notes boxes, while zero leaves them blank for adding.
' Saving requires a non-blank name and description. It then inserts a new site after checking that
' no site with that name exists, or updates the existing ID, and closes the form on success.
' Errors appear in message boxes and leave the form open.
Imports ValtatiaAsset

Public Class frmSiteEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Long)

        Try

            If intID = 0 Then 'Load a blank form for Site Add
                Exit Sub
            End If

            Dim ds As New eaSiteDataSet
            Dim da As New eaSiteDataAdapter

            ' The three columns below are read by position as name, description and notes, so the
            ' column order must match. If Fill returns no row, Rows(0) throws and the Catch
            ' reports it.
            da.Fill(ds, intID)

            Me.txtName.Text = ds.Tables(0).Rows(0).Item(1)
            Me.txtDescription.Text = ds.Tables(0).Rows(0).Item(2)
            Me.txtNotes.Text = ds.Tables(0).Rows(0).Item(3)

        Catch ex As Exception
            MessageBox.Show("Error Populating Form " & ex.Message)
        End Try

    End Sub

    Private Function ValidateSiteName(ByVal strSiteName As String) As Boolean
        ' Starts as True; if the lookup throws, the Catch resets it to False so the insert
        ' does not go ahead without a duplicate check.
        ValidateSiteName = True
        Try
            Dim xds As DataSet
            xds = clsDatabaseFunctions.SiteGetDataset(strSiteName, True)
            ' No matching row means the name is free, so the insert may go ahead.
            If xds.Tables(0).Rows.Count = 0 Then
                ValidateSiteName = True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error ValidateSiteName" & ex.Message)
            ValidateSiteName = False
        End Try

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try

            ' Because of Trim, a name of only spaces counts as empty, but the untrimmed text is
            ' what gets saved.
            If String.IsNullOrEmpty(Me.txtName.Text.Trim()) Or String.IsNullOrEmpty(Me.txtDescription.Text.Trim()) Then
                MsgBox("Site Name or Description is empty.", MsgBoxStyle.OkOnly, "Data Error") : Exit Sub
            End If

            ' An ID of zero means add mode, the same case where PopulateForm leaves the form
            ' blank.
            If ApplicationVariables.gSiteID = 0 Then
                If ValidateSiteName(Me.txtName.Text) Then
                    clsDatabaseFunctions.SiteInsert(Me.txtName.Text, txtDescription.Text, txtNotes.Text, True)
                    Me.Close()
                Else
                    MessageBox.Show("That Site already Exists")
                End If
            Else
                ' The update path does not call ValidateSiteName.
                clsDatabaseFunctions.SiteUpdate(ApplicationVariables.gSiteID, Me.txtName.Text, txtDescription.Text, txtNotes.Text, True)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error Save/Exit " & ex.Message)
        End Try

    End Sub

    Private Sub frmSiteEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load and save both read gSiteID, so it must be set before this form opens.
        Me.PopulateForm(ApplicationVariables.gSiteID)
    End Sub
End Class
