' Edits the name of one contact attachment type. When the form loads, it reads the shared
' ApplicationVariables.gContactAttachmentTypeID and fills the text box from that record. On save,
' the same ID chooses between an insert (when it is 0) and an update, so it must be set before the
' form opens.
Imports ValtatiaAsset

Public Class frmAttachmentTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'Close this form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the second column of the first returned row into txtName. An ID of 0 leaves the box
    ''' blank for a new entry. Any failure, including no matching row, is shown in a message box
    ''' rather than thrown.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Long)
        Dim bOK As Boolean

        Try
            'default
            bOK = False

            'If 0 no records
            If intID = 0 Then Exit Sub

            'setup dataset
            Dim ds As New xContactAttachmentTypeDataSet

            'setup data adapter
            Dim dataAdapter As New xContactAttachmentTypeDataAdapter

            'Load data
            dataAdapter.Fill(ds, intID)

            'Populate form
            txtName.Text = ds.Tables(0).Rows(0).Item(1)

        Catch ex As Exception
            'Error handler
            MessageBox.Show("Error Populating Form " & ex.Message)
        End Try

    End Sub
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim bOK As Boolean

        Try
            'default
            bOK = False

            'save data
            'check empty
            If String.IsNullOrEmpty(txtName.Text) Or String.IsNullOrEmpty(txtName.Text.Trim()) Then
                MsgBox("Attachmemt Type is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If

            'Determine if insert or update
            If ApplicationVariables.gContactAttachmentTypeID = 0 Then
                ' add record
                clsDatabaseFunctions.AttachmentTypeInsert(txtName.Text)
            Else
                'update record
                clsDatabaseFunctions.AttachmentTypeUpdate(ApplicationVariables.gContactAttachmentTypeID, txtName.Text)
            End If

            'close form
            Me.Close()

            'success
            bOK = True

        Catch ex As Exception
            'send error message
            MessageBox.Show("Error in Save and Exit " & ex.Message)
        End Try
    End Sub

    Private Sub frmAttachmentTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Populate form
        Call PopulateForm(ApplicationVariables.gContactAttachmentTypeID)
    End Sub
End Class
