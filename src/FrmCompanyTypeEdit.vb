' Lets the user add or rename a company type, keyed by the shared
' ApplicationVariables.gCompanyTypeID, which must be set before the form opens. On load a nonzero
' ID fills a dataset for that ID and copies its stored name into txtName, while zero leaves the
' box blank for a new entry. Save rejects blank names, then inserts when the ID is zero or updates
' that ID otherwise, and closes the form.
Imports ValtatiaAsset

Public Class frmCompanyTypeEdit

#Region "Button Events"
    '------------------------------------------------------------------------------------------------
    '
    '   Button Click to Exit this form
    '
    '-------------------------------------------------------------------------------------------------

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes without saving, so any typed changes are dropped.
        Me.Close()

    End Sub
#End Region

#Region "Populate_Controls"
    '----------------------------------------------------------------------------------------------------
    '
    '   Populate Form when called for edit
    '   
    '   Note:   need to make sure ID is set prior to call of this form
    '-----------------------------------------------------------------------------------------------------
    Private Sub PopulateForm(ByVal intID As Long)

        Try

            ' Zero marks a new company type, so there is nothing to load.
            If intID = 0 Then
                Return
            End If
            Dim daCompanyType As xCompanyTypesDataAdapter
            Dim dsCompanyType As New xCompanyTypesDataSet
            daCompanyType = New xCompanyTypesDataAdapter

            daCompanyType.Fill(dsCompanyType, intID)


            ' Item(1) is the second column of the first row; if the fill returned no rows, Rows(0)
            ' throws and the catch shows the error.
            txtName.Text = dsCompanyType.Tables(0).Rows(0).Item(1)

        Catch ex As Exception
            MessageBox.Show("Error Populating Form  " & ex.Message)

        End Try

    End Sub

#End Region

#Region "Button_Save_Exit"
    '-------------------------------------------------------------------------------------------------------
    'Save_Exit in order to save the data tables in the Company Type Database
    '
    '--------------------------------------------------------------------------------------------------------
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Try

            ' A name of only spaces counts as empty and fails this check.
            If String.IsNullOrEmpty(txtName.Text) = True Or String.IsNullOrEmpty(txtName.Text.Trim()) = True Then
                MsgBox("Company Type is empty.", MsgBoxStyle.OkOnly, "Data Error")
                Exit Sub

            End If


            ' This uses the same zero-means-new rule as PopulateForm, so the ID read at load
            ' decides insert versus update.
            If ApplicationVariables.gCompanyTypeID = 0 Then
                clsDatabaseFunctions.CompanyTypeInsert(txtName.Text, True)
            Else
                clsDatabaseFunctions.CompanyTypeUpdate(ApplicationVariables.gCompanyTypeID, txtName.Text)
            End If

            ' The form closes only after the database call returns; on an exception it stays open
            ' with the typed name kept.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Error Save and Exit  " & ex.Message)

        End Try

    End Sub

#End Region

#Region "Form_Load"
    '---------------------------------------------------------------
    '
    '   Form Load
    '
    '---------------------------------------------------------------

    Private Sub frmCompanyTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateForm(ApplicationVariables.gCompanyTypeID)
    End Sub
#End Region

End Class
