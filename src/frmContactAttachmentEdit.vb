''' <summary>
''' Lets the user add or edit one file attachment for the current contact. On load it fills the
''' attachment-type combo, then loads the record whose ID is in gContactAttachmentID; an ID of 0
''' means a new attachment. Browse puts the chosen file path into the text box. Save inserts or
''' updates the record, linking it to gContactID through gAttachmentForeignID, then closes. Each
''' handler catches its own exceptions and shows the message, leaving the form open.
''' </summary>
Public Class frmContactAttachmentEdit
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub PopulateForm(ByVal intID As Long)

        Try
            ' Zero marks a new attachment, so the fields keep their defaults.
            If intID = 0 Then Exit Sub

            Dim ds As New ValtatiaAsset.xContactAttachmentDataSet
            Dim da As New ValtatiaAsset.xContactAttachmentDataAdapter
            ' The ID filters the fill; only the first returned row is read, and an empty result
            ' leaves the form blank.
            da.Fill(ds, intID)

            If ds.Tables(0).Rows.Count > 0 Then
                txtFileName.Text = CStr(ds.Tables(0).Rows(0)("AttachmentFileName"))
                cmdType.Value = ds.Tables(0).Rows(0)("AttachmentTypeID")
            End If

        Catch ex As Exception
            Windows.Forms.MessageBox.Show("" & ex.Message)
        End Try
    End Sub
    Private Sub PopulateAttachmentType()

        Try
            Dim dsAssetToMovement As New DataSet
            dsAssetToMovement = clsDatabaseFunctions.AttachmentTypeGetDataset("")

            ' Value carries the type ID while the list shows its description.
            cmdType.DataSource = dsAssetToMovement

            cmdType.ValueMember = "AttachmentTypeID"
            cmdType.DisplayMember = "AttachmentTypeDescription"
            cmdType.DataBind()

        Catch ex As Exception
            Windows.Forms.MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            ' Stops on an empty file name and leaves the form open so it can be filled in.
            If String.IsNullOrEmpty(txtFileName.Text) Or String.IsNullOrEmpty(txtFileName.Text) Then
                MsgBox("Attachmemt is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If

            ' A zero ID inserts a new row; any other value updates that row.
            If gContactAttachmentID = 0 Then

                gAttachmentForeignID = gContactID
                clsDatabaseFunctions.ContactAttachmentInsert(txtFileName.Text, CLng(cmdType.Value), gAttachmentForeignID)
            Else
                gAttachmentForeignID = gContactID
                clsDatabaseFunctions.ContactAttachmentUpdate(gContactAttachmentID, txtFileName.Text, CLng(cmdType.Value), gAttachmentForeignID)

            End If

            ' Reached only if the save call did not throw; otherwise the Catch shows the error and
            ' the form stays open.
            Me.Close()

        Catch ex As Exception
            Windows.Forms.MessageBox.Show("" & ex.Message)
        End Try
    End Sub

    Private Sub frmContactAttachmentEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The type list is bound first, so the type ID that PopulateForm assigns has items to
            ' match.
            PopulateAttachmentType()
            PopulateForm(gContactAttachmentID)

        Catch ex As Exception
            MessageBox.Show("" & ex.Message)
        End Try

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click


        Try
            Dim fileDialog As New OpenFileDialog()

            ' Set the dialog box title.
            fileDialog.Title = "Add Attachment"

            ' Set the initial directory.
            fileDialog.InitialDirectory = "c:\"

            'Set the filters. You can set one or more
            fileDialog.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
            ' FilterIndex counts from 1, so this selects the second filter entry.
            fileDialog.FilterIndex = 2

            ' Set flag to ensure the working directory is restored if the user
            ' changes directories while using the dialog box.
            fileDialog.RestoreDirectory = True

            ' Use ShowDialog method in 'if' statement so app knows how dialog was exited
            If fileDialog.ShowDialog() = DialogResult.OK Then

                ' Stores the full path of the chosen file.
                txtFileName.Text = fileDialog.FileName

            End If
        Catch ex As Exception
            MessageBox.Show("Error Browse " & ex.Message)
        End Try
    End Sub
End Class
