Public Class frmPreviewTransfer

    ''' <summary>
    ''' frmDataTransfer passes its filters through the globals and clears them once this dialog
    ''' closes, so they are kept in the read-only boxes.
    ''' </summary>
    Private Sub frmPreviewTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.txtSite.Text = ApplicationVariables.gSiteName
            Me.txtLocation.Text = ApplicationVariables.gLocationName
            Me.txtDepartment.Text = ApplicationVariables.gDeptCode
            Me.txtCategory.Text = ApplicationVariables.gCategoryCode
            Me.txtAssetType.Text = ApplicationVariables.gAssetTypeCode
            ' Opens on the assets, the one table the filters narrow.
            ShowTable("Assets")
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows, read-only, the rows a synch sends to the device for the named table.
    ''' </summary>
    Private Sub ShowTable(ByVal strTable As String)
        Dim ds As DataSet
        Select Case strTable
            Case "Locations"
                ds = clsDatabaseFunctions.CommunicationGetLocations()
            Case "Sites"
                ds = clsDatabaseFunctions.CommunicationGetSites()
            Case "Asset Types"
                ds = clsDatabaseFunctions.CommunicationGetAssetTypes()
            Case "Assets"
                ' The same filters, in the same order, as the synch itself.
                ds = clsDatabaseFunctions.CommunicationGetAsset(Me.txtSite.Text, Me.txtLocation.Text, Me.txtDepartment.Text, Me.txtAssetType.Text)
            Case "Contacts"
                ds = clsDatabaseFunctions.CommunicationGetContacts()
            Case "Departments"
                ds = clsDatabaseFunctions.CommunicationGetDepartments()
            Case "Users"
                ds = clsDatabaseFunctions.CommunicationGetUsers()
            Case "Categories"
                ds = clsDatabaseFunctions.CommunicationGetCategory()
            Case "Conditions"
                ds = clsDatabaseFunctions.CommunicationGetCondition()
            Case "Reasons"
                ds = clsDatabaseFunctions.CommunicationGetReason()
            Case Else
                Exit Sub
        End Select
        Me.dg.DataSource = ds.Tables(0)
        Me.UltraGroupBox2.Text = strTable & " : " & ds.Tables(0).Rows.Count
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            If e.Item.Text = "Exit" Then
                Me.Close()
            Else
                ShowTable(e.Item.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

End Class
