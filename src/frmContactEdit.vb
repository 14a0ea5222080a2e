' Edits one contact. On load it fills the salutation and department combos, loads the contact
' chosen by gContactID and lists its attachments. The form shares state with other forms through
' globals: gCompanyID and gContactID pick the record, gContactAttachmentID tells the attachment
' dialog which row to open, and gContactPicture holds the picture bytes until Save writes them.
' Saving checks the required fields, blocks a duplicate code on a new contact, then updates or
' inserts and closes. Each attachment action refreshes the grid afterwards.
Imports System.IO
Imports ValtatiaAsset

Public Class frmContactEdit

    ''' <summary>
    ''' Binds the department combo to the dataset returned for an empty string argument. The
    ''' displayed text is DepartmentName and the value is DepartmentID, which PopulateForm sets and
    ''' Save reads back with CLng.
    ''' </summary>
    Private Sub PoplulateDepartment()
        'populate combo
        Try

            Dim dsDepartment As DataSet = clsDatabaseFunctions.DepartmentGetDataset("")
            cmbDepartment.DataSource = dsDepartment
            cmbDepartment.DisplayMember = "DepartmentName"
            cmbDepartment.ValueMember = "DepartmentID"
            cmbDepartment.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populate Department " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Also called again after frmSalutationEdit closes, so salutations added there show up without
    ''' reopening this form.
    ''' </summary>
    Private Sub PoplulateSalutation()
        'populate combo
        Try

            Dim dsSalutation As DataSet = clsDatabaseFunctions.SalutationGetDataset("")
            cmbSalutation.DataSource = dsSalutation
            cmbSalutation.DisplayMember = "SalutationName"
            cmbSalutation.ValueMember = "SalutationID"
            cmbSalutation.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error Populate Salutation " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the combo's grid layout is built. It hides the first column of band 0 and relabels
    ''' and widens the second, so only one column is shown in the drop-down.
    ''' </summary>
    Private Sub cmbSalutation_InitializeLayout(ByVal sender As Object, _
     ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSalutation.InitializeLayout
        Me.cmbSalutation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        'rename displayed column to
        Me.cmbSalutation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Salutations"
        Me.cmbSalutation.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' A zero id means there is no saved contact yet, so the grid is left unbound. Otherwise the
    ''' attachments for that contact are filled and the grid is bound to the first table.
    ''' </summary>
    Private Sub PopulateDataGrid(ByVal intID As Long)

        If intID = 0 Then
            Exit Sub
        End If

        Dim tblData As sAttachmentDataSet = New sAttachmentDataSet
        Dim ta As sAttachmentDataAdapter = New sAttachmentDataAdapter
        Try
            ta.Fill(tblData, intID)
            dgAttachments.DataSource = tblData.Tables(0)
        Catch ex As Exception
            MessageBox.Show("Error Populating grid" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads row 0 by column position, so the numbers must match the adapter's column order;
    ''' position 14 is not read. If any fill or assignment throws, a message is shown and the fields
    ''' after it keep their earlier values.
    ''' </summary>
    Private Sub PopulateForm(ByVal intCoID As Long, ByVal intContactID As Long)
        If intContactID = 0 Then
            Exit Sub
        End If
        Dim tblData As xContactsDataSet = New xContactsDataSet
        Dim ta As xContactsDataAdapter = New xContactsDataAdapter

        Try
            ta.Fill(tblData, intContactID)

            Me.txtCode.Text = tblData.Tables(0).Rows(0).Item(1)
            Me.txtPosition.Text = tblData.Tables(0).Rows(0).Item(2)
            Me.txtFirstName.Text = tblData.Tables(0).Rows(0).Item(3)
            Me.txtLastName.Text = tblData.Tables(0).Rows(0).Item(4)
            Me.txtInitials.Text = tblData.Tables(0).Rows(0).Item(5)
            Me.txtPhone1.Text = tblData.Tables(0).Rows(0).Item(6)
            Me.txtPhone2.Text = tblData.Tables(0).Rows(0).Item(7)
            Me.txtMobile.Text = tblData.Tables(0).Rows(0).Item(8)
            Me.txtFax.Text = tblData.Tables(0).Rows(0).Item(9)
            Me.txtEmail.Text = tblData.Tables(0).Rows(0).Item(10)
            Me.txtNote.Text = tblData.Tables(0).Rows(0).Item(11)
            Me.chkIsActive.Checked = tblData.Tables(0).Rows(0).Item(12)
            Me.cmbSalutation.Value = tblData.Tables(0).Rows(0).Item(13)
            Me.cmbDepartment.Value = tblData.Tables(0).Rows(0).Item(15)

            ' The picture is decoded only when column 16 holds data. The bytes stay in
            ' gContactPicture, so a later Save writes them back even if the picture was not
            ' changed.
            If tblData.Tables(0).Rows(0).Item(16) Is DBNull.Value Then
            Else
                gContactPicture = tblData.Tables(0).Rows(0).Item(16)
                Me.pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(gContactPicture)
            End If


            Me.PopulateDataGrid(intContactID)
        Catch ex As Exception
            MessageBox.Show("Populateform failed :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' chkIsActive defaults to checked before PopulateForm runs, so a new contact starts active
    ''' while an existing one takes its stored flag. The combos are filled first so that setting
    ''' their Value in PopulateForm finds a matching row.
    ''' </summary>
    Private Sub frmContactEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try    'load combos
            Me.chkIsActive.Checked = True
            Me.PoplulateSalutation()
            Me.PoplulateDepartment()
            Me.PopulateForm(gCompanyID, gContactID)
            ' Puts the current contact id into the shared global that is available while the
            ' attachment dialogs opened from this form are shown.
            gAttachmentForeignID = gContactID
            PopulateDataGrid(gContactID)

        Catch ex As Exception
            MessageBox.Show("Error Contact Edit " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when exactly one company row has this id and a company type whose name
    ''' matches 'Internal'. Any other row count gives False.
    ''' </summary>
    Private Function CheckIfEmployee(ByVal lngCoID As Long) As Boolean
        Dim tempFlag As Boolean = False
        Try
            Dim ds As DataSet
            Dim strsql As String = "SELECT xCompanies.CompanyID FROM xCompanyTypes INNER JOIN xCompanies ON xCompanyTypes.CompanyTypeID = xCompanies.CompanyTypeID " & _
            "WHERE (xCompanies.CompanyID = " & lngCoID & ") AND (xCompanyTypes.CompanyTypeName LIKE 'Internal')"
            ds = clsGeneralMethods.returnSQLDataset(strsql, "table1")
            If ds.Tables(0).Rows.Count = 1 Then
                tempFlag = True
            Else
                tempFlag = False
            End If
            Return tempFlag

        Catch ex As Exception
            LogError("frmContactEdit - CheckIfEmployee :" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the contact ID only when exactly one contact matches the company and code. No match
    ''' or several matches return 0, which makes the caller insert. After an error the message is
    ''' shown and the error is passed on to the caller.
    ''' </summary>
    Private Function ValidateData(ByVal intCoID As Long, ByVal strCode As String) As Long

        Try
            'returns id if found, 0 if not found (new record)
            Dim tempID As Long = 0
            Dim dstemp As DataSet

            ' Looks up contacts by company and code, passing empty strings for the last two
            ' arguments.
            dstemp = clsDatabaseFunctions.ContactGetDataset(intCoID, strCode, "", "")
            'if row then populate it
            If dstemp.Tables(0).Rows.Count = 1 Then
                ' Column 0 of the single matching row is taken as the contact id.
                tempID = dstemp.Tables(0).Rows(0).Item(0)
            Else
                tempID = 0
            End If

            Return tempID
        Catch ex As Exception
            MessageBox.Show("Error Validate Data " & ex.Message)
            Throw
        End Try

    End Function
    ''' <summary>
    ''' An error shows a message and is passed on to the caller, so saving stops.
    ''' </summary>
    Private Function ValidateCode(ByVal strCode As String) As Long

        Try
            'returns -1 if the code exists, 0 if not found (new record)
            Dim tempID As Long = 0
            Dim dstemp As DataSet

            ' Any row count other than exactly one, including several rows, returns 0 and lets the
            ' save go ahead.
            dstemp = clsDatabaseFunctions.ContactCheckCode(strCode)
            If dstemp.Tables(0).Rows.Count = 1 Then
                tempID = -1
            Else
                tempID = 0
            End If

            Return tempID
        Catch ex As Exception
            MessageBox.Show("Error Validate Data " & ex.Message)
            Throw
        End Try

    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Example of a new contact: gContactID is 0 and the code is not in use, so ValidateCode gives
    ''' 0 and ValidateData gives 0, and the contact is inserted. Example of an existing contact:
    ''' gContactID is 42, so both checks are skipped and row 42 is updated.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim id As Long
        Dim blnIsEmployee As Boolean
        Try
            ' Trimming means a field holding only spaces counts as empty. The text that is saved
            ' is not trimmed.
            If String.IsNullOrEmpty(Me.txtCode.Text.Trim()) Then
                MsgBox("Code field is empty", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If
            If String.IsNullOrEmpty(Me.txtFirstName.Text.Trim()) Then
                MsgBox("First Name field is empty", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If
            If String.IsNullOrEmpty(Me.txtLastName.Text.Trim()) Then
                MsgBox("Last Name field is empty", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub
            End If

            ' Only a new contact is checked for a duplicate code. For an existing contact
            ' gContactID is kept as the id to update.
            If gContactID = 0 Then
                id = ValidateCode(Me.txtCode.Text)
            Else
                id = gContactID
            End If
            If id = -1 Then
                MessageBox.Show("Code already exists")
            Else
                'if id found then update else add new
                If gContactID = 0 Then
                    id = ValidateData(gCompanyID, Me.txtCode.Text)
                End If
                ' The employee flag is passed only to ContactInsert. An update keeps whatever the
                ' record already holds.
                blnIsEmployee = CheckIfEmployee(gCompanyID)
                If id > 0 Then
                    clsDatabaseFunctions.ContactUpdate(id, Me.txtCode.Text, Me.txtPosition.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.txtInitials.Text, Me.txtPhone1.Text, Me.txtPhone2.Text, Me.txtMobile.Text, Me.txtFax.Text, Me.txtEmail.Text, Me.txtNote.Text, Me.chkIsActive.Checked, CLng(Me.cmbSalutation.Value), gCompanyID, CLng(Me.cmbDepartment.Value), gContactPicture)
                Else
                    clsDatabaseFunctions.ContactInsert(Me.txtCode.Text, Me.txtPosition.Text, Me.txtFirstName.Text, Me.txtLastName.Text, Me.txtInitials.Text, Me.txtPhone1.Text, Me.txtPhone2.Text, Me.txtMobile.Text, Me.txtFax.Text, Me.txtEmail.Text, Me.txtNote.Text, Me.chkIsActive.Checked, CLng(Me.cmbSalutation.Value), gCompanyID, CLng(Me.cmbDepartment.Value), gContactPicture, blnIsEmployee)
                End If
                ' The form closes only after the update or insert returns. If either throws, the
                ' catch shows the message and the form stays open with the entered data.
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error Save\Exit " & ex.Message)
        End Try
    End Sub

    Private Sub btnSalutation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalutation.Click
        Try
            Dim frm As New frmSalutationEdit
            frm.ShowDialog()
            PoplulateSalutation()
        Catch ex As Exception
            MessageBox.Show("Error Salutation Click " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Zero is stored before the dialog opens, unlike Update, which stores the selected row's id.
    ''' After the dialog closes the grid is reloaded.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            gContactAttachmentID = 0
            Dim frm As New frmContactAttachmentEdit
            frm.ShowDialog()
            PopulateDataGrid(gContactID)
        Catch ex As Exception
            MessageBox.Show("Error Add Click " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With no active row the lookup throws, the catch sets the id to 0, and the dialog then opens
    ''' the same way as Add.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim id As Long = 0
        Try
            id = Me.dgAttachments.ActiveRow.Cells(0).Value
        Catch ex As Exception
            id = 0
        End Try

        gContactAttachmentID = id
        Dim frm As New frmContactAttachmentEdit
        frm.ShowDialog()
        PopulateDataGrid(gContactID)

    End Sub

    ''' <summary>
    ''' Fills the attachment by the selected row's id, marks the first row deleted and writes that
    ''' through the adapter. If the fill returns no row, indexing row 0 throws and only the message
    ''' is shown. The grid is reloaded either way.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim tblData As xContactAttachmentDataSet = New xContactAttachmentDataSet
        Dim ta As xContactAttachmentDataAdapter = New xContactAttachmentDataAdapter
        Dim id As Long

        If Me.dgAttachments.ActiveRow Is Nothing Then
            Exit Sub
        End If

        id = Me.dgAttachments.ActiveRow.Cells(0).Value

        Try
            ta.Fill(tblData, id)
            tblData.xAttachment(0).Delete()
            ta.Update(tblData)
            MsgBox("Record Deleted")

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        PopulateDataGrid(gContactID)

    End Sub

    ''' <summary>
    ''' Copies the file stored in cell 1 into gstrSavePath and points the attachment record at the
    ''' copy. For example, "D:\docs\plan.pdf" with gstrSavePath "S:\store\" gives
    ''' "S:\store\plan.pdf".
    ''' </summary>
    Private Sub btnToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToFile.Click
        If Me.dgAttachments.ActiveRow Is Nothing Then
            Exit Sub
        End If

        Dim path As String
        Dim linkpath As String = Me.dgAttachments.ActiveRow.Cells(1).Value

        ' The file name is appended to gstrSavePath directly, so the save path must end with a
        ' directory separator.
        path = gstrSavePath & System.IO.Path.GetFileName(linkpath)

        Try
            ' File.Copy without the overwrite flag throws if the target already exists. In that
            ' case the stored file name is not updated.
            File.Copy(linkpath, path)
            clsDatabaseFunctions.ContactAttachmentUpdateFileName(Me.dgAttachments.ActiveRow.Cells(0).Value, path)
            MsgBox("File Copied")
            PopulateDataGrid(gContactID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The chosen file is read into bytes, kept in gContactPicture and shown in the picture box. It
    ''' reaches the database only when Save is pressed.
    ''' </summary>
    Private Sub btnAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPicture.Click
        Dim openFileDlg As New OpenFileDialog

        Dim newFile As String = ""
        Try
            openFileDlg.Title = "Add Picture"
            openFileDlg.InitialDirectory = "c:\"
            openFileDlg.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
            openFileDlg.FilterIndex = 2
            openFileDlg.RestoreDirectory = True

            If openFileDlg.ShowDialog() = DialogResult.OK Then
                newFile = openFileDlg.FileName

                gContactPicture = clsGeneralMethods.ReadImageToByteArray(newFile)

                Me.pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(gContactPicture)
            End If
        Catch ex As Exception
            MessageBox.Show("Error Saving picture " & ex.Message)
        End Try

    End Sub

End Class
