Imports ValtatiaAsset

Public Class frmCompanyEdit

    Private Sub PopulateCombo()
        Try
            Dim ds As New xCompanyTypesDataSet
            Dim da As New xCompanyTypesDataAdapter

            da.Fill(ds)
            Me.cmbType.DataSource = ds
            Me.cmbType.DisplayMember = "CompanyTypeName"
            Me.cmbType.ValueMember = "CompanyTypeID"
            Me.cmbType.DataBind()

            ' A picker that adds a company of its own kind names the type in gCompanyType. It is
            ' cleared once read, so a later add from another picker starts without a type.
            If gCompanyID = 0 And Not String.IsNullOrEmpty(gCompanyType) Then
                For Each row As DataRow In ds.Tables(0).Rows
                    If CStr(row("CompanyTypeName")) = gCompanyType Then
                        Me.cmbType.Value = row("CompanyTypeID")
                    End If
                Next
                gCompanyType = ""
            End If
        Catch ex As Exception
            MessageBox.Show("Error Populate Combo " & ex.Message)
        End Try
    End Sub

    Private Sub cmbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbType.InitializeLayout
        Me.cmbType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
        Me.cmbType.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' 0 means a new company, so the fields keep their defaults.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Long)
        If intID = 0 Then
            Exit Sub
        End If
        Try
            Dim ds As New xCompaniesDataSet
            Dim da As New xCompaniesDataAdapter

            da.Fill(ds, intID)

            ' An unknown ID gives no row, so Rows(0) throws and the message is shown.
            Dim row As DataRow = ds.Tables(0).Rows(0)
            Me.txtCode.Text = row("CompanyCode")
            Me.txtName.Text = row("CompanyName")
            Me.txtABN.Text = row("CompanyABN")
            If Not IsDBNull(row("CompanyDate")) Then
                Me.calDate.Value = row("CompanyDate")
            End If
            Me.chkIsActive.Checked = row("CompanyIsActive")
            Me.txtNote.Text = row("CompanyNote")
            Me.txtWebsite.Text = row("CompanyWebsite")
            Me.cmbType.Value = row("CompanyTypeID")
        Catch ex As Exception
            MessageBox.Show("Error Populating Form  " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The company's people. A company not saved yet has none, so the grid stays unbound.
    ''' </summary>
    Private Sub PopulateContacts()
        If gCompanyID = 0 Then
            Exit Sub
        End If
        Try
            Dim ds As DataSet = clsDatabaseFunctions.ContactGetFromCompanyIDDataset(gCompanyID)
            Me.dgContacts.DataSource = ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show("Error Populating Contacts " & ex.Message)
        End Try
    End Sub

    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        Me.dgContacts.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
    End Sub

    Private Sub frmCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Defaults for a new company; PopulateForm overwrites them when one is loaded.
            Me.chkIsActive.Checked = True
            Me.calDate.Value = Date.Today
            ' The combo is bound before PopulateForm sets its Value.
            PopulateCombo()
            PopulateForm(gCompanyID)
            PopulateContacts()
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub

    Private Sub btnType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnType.Click
        Try
            gCompanyTypeID = 0
            Dim frm As New frmCompanyTypeEdit
            frm.ShowDialog()
            ' Rebound so that a type added in the dialog appears; the chosen type is kept.
            Dim objType As Object = Me.cmbType.Value
            PopulateCombo()
            Me.cmbType.Value = objType
        Catch ex As Exception
            MessageBox.Show("Error Company Type Click " & ex.Message)
        End Try
    End Sub

    Private Function validateForm() As Boolean
        validateForm = True
        If Me.txtCode.Text.Trim() = "" Then
            validateForm = False
            MessageBox.Show("Must enter a Code")
        ElseIf Me.txtName.Text.Trim() = "" Then
            validateForm = False
            MessageBox.Show("Must enter a Name")
        ElseIf IsNothing(Me.cmbType.Value) OrElse IsDBNull(Me.cmbType.Value) Then
            validateForm = False
            MessageBox.Show("Company Type must be selected")
        End If
    End Function

    ''' <summary>
    ''' Items are matched by their display Text, as in the other forms.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"
                            If validateForm() Then
                                Dim blnSaved As Boolean
                                ' A zero gCompanyID inserts a new company; any other value updates it.
                                If gCompanyID = 0 Then
                                    blnSaved = clsDatabaseFunctions.CompanyInsert(Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, CDate(Me.calDate.Value), Me.chkIsActive.Checked, Me.txtNote.Text, Me.txtWebsite.Text, CLng(Me.cmbType.Value))
                                Else
                                    blnSaved = clsDatabaseFunctions.CompanyUpdate(gCompanyID, Me.txtCode.Text, Me.txtName.Text, Me.txtABN.Text, CDate(Me.calDate.Value), Me.chkIsActive.Checked, Me.txtNote.Text, Me.txtWebsite.Text, CLng(Me.cmbType.Value))
                                End If
                                ' A refused save keeps the form open with the input.
                                If blnSaved Then
                                    Me.Close()
                                Else
                                    MessageBox.Show("Company not saved")
                                End If
                            End If
                        Case "Exit"
                            Me.Close()
                    End Select
                Case "Contacts"
                    ' People belong to a saved company; frmContactEdit reads gCompanyID and gContactID.
                    If gCompanyID = 0 Then
                        MessageBox.Show("Save the Company first")
                        Exit Sub
                    End If
                    Select Case e.Item.Text
                        Case "Add"
                            gContactID = 0
                        Case "Edit"
                            If Me.dgContacts.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Contact")
                                Exit Sub
                            End If
                            gContactID = CLng(Me.dgContacts.ActiveRow.Cells("ContactID").Value)
                        Case Else
                            Exit Sub
                    End Select
                    ' The contact form keeps the picture in gContactPicture; it starts empty.
                    gContactPicture = Nothing
                    Dim frm As New frmContactEdit
                    frm.ShowDialog()
                    PopulateContacts()
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub

End Class
