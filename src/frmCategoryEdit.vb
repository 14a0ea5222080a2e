''' <summary>
''' Edits one asset category's description. On load it fills the text box from the category whose ID
''' is in the shared gCategoryID. On save it looks the typed description up by text, inserts a new
''' category when nothing matches or updates the match, stores the resulting ID back in gCategoryID
''' and closes.
''' </summary>
Public Class frmCategoryEdit

#Region "Form Events"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Long)
        Try
            ' A Long compared with Nothing is compared with 0, so an ID of 0 leaves the box empty
            ' for a new entry.
            If intID = Nothing Then
                Return
            Else
                Dim objData As New ValtatiaAsset.eaAssetCategoryDataSet
                Dim objAdapter As New ValtatiaAsset.eaAssetCategoryDataAdapter
                objAdapter.Fill(objData, intID)

                ' Takes the second column of the first row; if no row comes back, the exception is
                ' caught and shown below.
                txtCategoryDescription.Text = CStr(objData.Tables(0).Rows(0).Item(1))

            End If
        Catch ex As Exception
            MessageBox.Show("Error Populating Form" & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try

            If String.IsNullOrEmpty(txtCategoryDescription.Text.Trim()) Then
                MsgBox("Category is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Return
            End If


            ' The lookup uses the typed text, not the loaded ID, so renaming a loaded category to
            ' new text inserts a new one.
            gCategoryID = clsDatabaseFunctions.AssetCategoryGetID(Me.txtCategoryDescription.Text)
            If gCategoryID = Nothing Then
                clsDatabaseFunctions.AssetCategoryInsert(Me.txtCategoryDescription.Text, True)
                gCategoryID = clsDatabaseFunctions.AssetCategoryGetID(Me.txtCategoryDescription.Text)
            Else
                ' The update targets the ID matched by text, so it only rewrites an existing
                ' description with the same text.
                clsDatabaseFunctions.AssetCategoryUpdate(gCategoryID, Me.txtCategoryDescription.Text, True)
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error Save and Exit " & ex.Message)
        End Try
    End Sub

    Private Sub frmCategoryEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(gCategoryID)
    End Sub
#End Region

End Class
