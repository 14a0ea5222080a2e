''' <summary>
''' Lets the user pick a file and an attachment type for the current asset, then saves it as an
''' attachment record. On load, the type combo is bound to the attachment-type list before any
''' existing record is read, so that record's stored type id can be matched in the combo. Shared
''' application variables carry the asset id and attachment id in, and an attachment id of zero
''' marks a new record. A new attachment is first copied into a per-asset folder under the
''' configured file share, and the copied path is what gets stored. An existing record is updated
''' with the path as it stands, with no copy.
''' </summary>
Public Class frmAssetAttachmentEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub PopulateForm(ByVal intID As Long)
        Try
            ' A Long compared with Nothing is compared with 0, so an id of 0 leaves the fields
            ' blank.
            If intID = Nothing Then
                Exit Sub
            End If
            Dim MyDataset As DataSet = New ValtatiaAsset.eaAssetAttachmentDataSet
            Dim MyAdapter As New ValtatiaAsset.eaAssetAttachmentDataAdapter
            MyAdapter.Fill(MyDataset, intID)
            ' If no row matches the id, the form simply stays empty.
            If MyDataset.Tables(0).Rows.Count > 0 Then
                txtFileName.Text = MyDataset.Tables(0).Rows(0).Item("AssetAttachmentFileName")
                cmdType.Value = MyDataset.Tables(0).Rows(0).Item("AssetAttachmentTypeID")
            End If
        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try
    End Sub
    Private Sub PopulateAttachmentType()
        Try
            Dim MyDataset As DataSet = New DataSet
            MyDataset = clsDatabaseFunctions.AttachmentTypeGetDataset("")
            cmdType.DataSource = MyDataset
            cmdType.ValueMember = "AttachmentTypeID"
            cmdType.DisplayMember = "AttachmentTypeDescription"
            cmdType.DataBind()
        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If String.IsNullOrEmpty(txtFileName.Text) Or String.IsNullOrEmpty(txtFileName.Text) Then
                MsgBox("Attachmemt is empty.", , "Data Error")
                Exit Sub
            End If

            ' The current asset id becomes the foreign key for both the insert and the update.
            ApplicationVariables.gAttachmentForeignID = ApplicationVariables.gAssetID

            If ApplicationVariables.gAssetAttachmentID = Nothing Then 'If new record
                Dim Remote_AttachmentPath As String
                Dim local_AttachmentPath As String = txtFileName.Text

                ' The setting is joined directly to the id, so it must end in a path separator;
                ' asset 42 gives "<FileShare>42\". CreateDirectory is harmless if the folder
                ' already exists.
                ApplicationVariables.gstrSavePath = System.Configuration.ConfigurationManager.AppSettings("FileShare") & ApplicationVariables.gAssetID & "\"
                System.IO.Directory.CreateDirectory(ApplicationVariables.gstrSavePath)

                Remote_AttachmentPath = ApplicationVariables.gstrSavePath & System.IO.Path.GetFileName(local_AttachmentPath)
                ' Overwrite is on, so a same-named file already in the asset folder is replaced.
                System.IO.File.Copy(local_AttachmentPath, Remote_AttachmentPath, True)
                txtFileName.Text = Remote_AttachmentPath

                clsDatabaseFunctions.AssetAttachmentInsert(txtFileName.Text, cmdType.Value, ApplicationVariables.gAttachmentForeignID)
            Else
                clsDatabaseFunctions.AssetAttachmentUpdate(ApplicationVariables.gAssetAttachmentID, txtFileName.Text, cmdType.Value, ApplicationVariables.gAttachmentForeignID)
            End If
            ' Reached only on success; on an exception the message is shown and the form stays
            ' open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try

    End Sub

    Private Sub frmAssetAttachmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopulateAttachmentType()
            PopulateForm(ApplicationVariables.gAssetAttachmentID)
        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim MyOpenFileDialog As OpenFileDialog
        MyOpenFileDialog = New OpenFileDialog
        With MyOpenFileDialog
            .Title = "Add Attachment"
            .InitialDirectory = "c:\"
            .Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                txtFileName.Text = .FileName
            End If
        End With
    End Sub

End Class
