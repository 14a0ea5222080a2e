' Builds the main window's explorer bar and routes every item click to a screen. Load adds the
' groups through AddGroup, which gives each item a key equal to its text. A click goes to
' OpenItem, which sets the globals that screen reads and returns it unshown, and the screen is
' then shown modally. After it closes, the company, department and employee pickers are followed
' by their edit form when they left an ID in the matching global. Database Backup opens no screen
' and runs in place. Once the window is shown, the overdue screens open before any click.
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' The main window: one explorer-bar group for each ApplicationVariables.Group that has screens (Administration
''' only for an Admin login), each item opening one screen after setting the hand-off globals that screen reads
''' (0 or empty = new).
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName & "    Version - " & Application.ProductVersion
        ' Each string here is also the item's key, so it must match a Case in OpenItem exactly; a
        ' string with no Case makes OpenItem return Nothing and the click opens nothing.
        AddGroup(ApplicationVariables.Group.Asset_System, "Assets", "Asset Types", "Check Out", "Check In", "Overdue Check Outs", "Move", "Dispose", "Audit")
        AddGroup(ApplicationVariables.Group.Reports, "Location Report", "Maintenance Report", "Assets Checked Out", "Assets Report", "Asset Types Report", _
                 "Check Outs By Company", "Check Outs By Employee", "Customers", "Employees", "Audit Report")
        AddGroup(ApplicationVariables.Group.Mobility, "Data Transfer", "Staged Handheld Items", "Scanner Check In/Out", "RFID Reader", "RFID Port Settings")
        AddGroup(ApplicationVariables.Group.Maintenance, "Maintenance Entry")
        AddGroup(ApplicationVariables.Group.Contacts, "Companies", "Customers Companies", "Employees Edit")
        If gPermission = ApplicationVariables.Permission.Admin Then AddGroup(ApplicationVariables.Group.Administration, "Users", "Configuration", "File Share", "Defaults", "Import Export", "Restart", "Database Backup")
        AddGroup(ApplicationVariables.Group.Application_Setup, "Sites", "Locations", "Conditions", "Departments", "Asset Categories", _
                 "Attachment Types", "Company Types", "Salutations")
    End Sub

    ''' <summary>
    ''' Once the main window shows, the overdue screens open in turn: the overdue check outs, then the
    ''' maintenance entry on its overdue list (gMaintenanceWarning). Neither opens when nothing is overdue.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' A non-zero count of overdue check outs opens their list modally before the maintenance
        ' check runs.
        If clsDatabaseFunctions.CheckedOutCheckOverDue() > 0 Then
            Dim frmWarning As New frmCheckOutWarning
            frmWarning.ShowDialog()
        End If
        Dim da As New ValtatiaAsset.vwMaintenanceOverdueDataAdapter
        ' Fill returns the number of rows it loaded, so the new data set is used only to count
        ' overdue maintenance; gMaintenanceWarning is set before the entry form is created.
        If da.Fill(New ValtatiaAsset.vwMaintenanceOverdueDataSet) > 0 Then
            gMaintenanceWarning = True
            Dim frmMaintenance As New frmMaintenanceEntry
            frmMaintenance.ShowDialog()
        End If
    End Sub

    Private Sub AddGroup(ByVal grp As ApplicationVariables.Group, ByVal ParamArray strItems() As String)
        Dim group As New UltraExplorerBarGroup
        ' The group key is the enum name and the caption swaps underscores for spaces, so
        ' Group.Asset_System gets the key "Asset_System" and the text "Asset System".
        group.Key = grp.ToString
        group.Text = Replace(grp.ToString, "_", " ")
        For Each strItem As String In strItems
            Dim item As New UltraExplorerBarItem
            ' Key and Text are the same string, so ItemClick and OpenItem match on what the user
            ' sees.
            item.Key = strItem
            item.Text = strItem
            group.Items.Add(item)
        Next
        Me.UltraExplorerBar1.Groups.Add(group)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' Backup is handled before OpenItem because it has no screen of its own.
            If e.Item.Key = "Database Backup" Then
                BackupDatabase()
                Exit Sub
            End If
            ' OpenItem resets the picker's ID global to 0, so a non-zero value checked below can
            ' only come from a selection made in that dialog.
            Dim f As Form = OpenItem(e.Item.Key)
            If f IsNot Nothing Then f.ShowDialog()
            ' A company chosen (Select) in the company screens opens for editing, with its people.
            If (TypeOf f Is frmCompanySelect OrElse TypeOf f Is frmCompanyCustomerSelect) AndAlso gCompanyID <> 0 Then
                Dim frmCo As New frmCompanyEdit
                frmCo.ShowDialog()
            End If
            ' The department picker has no edit item: a department chosen with its Select opens for editing.
            If e.Item.Key = "Departments" AndAlso gDepartmentID <> 0 Then
                Dim frmEdit As New frmDepartmentEdit
                frmEdit.ShowDialog()
            End If
            ' An employee chosen with Select opens for editing, within its company.
            If e.Item.Key = "Employees Edit" AndAlso gEmployeeID <> 0 Then
                ' The employee ID is used as a contact ID; with no matching row, xContacts(0)
                ' throws, and the error is logged and shown below.
                Dim ds As New ValtatiaAsset.xContactsDataSet
                Dim da As New ValtatiaAsset.xContactsDataAdapter
                da.Fill(ds, gEmployeeID)
                gContactID = gEmployeeID
                ' The contact form works within a company, so gCompanyID is taken from the loaded
                ' contact and gContactPicture is cleared first, as frmCompanyEdit does.
                gCompanyID = ds.xContacts(0).CompanyID
                gContactPicture = Nothing
                Dim frmContact As New frmContactEdit
                frmContact.ShowDialog()
            End If
        Catch ex As Exception
            ' Errors from any screen opened here are written to the log and shown with the clicked
            ' item's text as the caption.
            LogError("Error frmMain " & ex.Message)
            MsgBox(ex.Message, MsgBoxStyle.Critical, e.Item.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the hand-off globals that the item's screen reads and returns the screen, not yet shown.
    ''' </summary>
    Public Function OpenItem(ByVal strKey As String) As Form
        Select Case strKey
            Case "Assets" : Return New frmAssetView
            Case "Asset Types" : Return New frmAssetTypeView
            Case "Check Out" : Return New frmCheckOut
            Case "Check In" : Return New frmCheckIn
            Case "Overdue Check Outs" : Return New frmCheckOutWarning
            Case "Move" : Return New frmMove
            Case "Dispose" : Return New frmDispose
            Case "Audit" : Return New frmAudit
            Case "Location Report" : Return New frmReportLocation
            Case "Maintenance Report" : Return New frmReportMaintenance
            Case "Assets Checked Out"
                ' All report filters are cleared on each run so values left by an earlier run do
                ' not narrow this one; gStatus limits the report to checked-out assets.
                gLocationName = "" : gSiteName = "" : gFirstName = "" : gLastName = "" : gStatus = "Checked Out"
                Return Report("rptAssetCheckedOut")
            Case "Assets Report"
                gLocationName = "" : gSiteName = ""
                Return Report("rptAssets")
            Case "Asset Types Report"
                gSupplierString = "Supplier"
                Return Report("rptAssetType")
            Case "Check Outs By Company"
                gCompanyString = ""
                Return Report("rptCheckOutCompany")
            Case "Check Outs By Employee"
                gEmployeeString = "" : gEmployeeID = 0
                Return Report("rptCheckOutEmployee")
            Case "Customers"
                gCompanyString = ""
                Return Report("rptCustomers")
            Case "Employees"
                gDeptCode = ""
                Return Report("rptEmployee")
            Case "Audit Report"
                gAssetID = 0 : gLocationName = "" : gSiteName = "" : gAuditReportFilter = "All"
                ' The range runs from a year before today to tomorrow, so entries made today still
                ' fall inside it.
                gAuditFrom = Today.AddYears(-1) : gAuditTo = Today.AddDays(1)
                Return Report("rptAudit")
            Case "Data Transfer" : Return New frmDataTransfer
            Case "Staged Handheld Items" : Return New frmDataManipulation
            Case "Scanner Check In/Out" : Return New frmAutoCheckInOut
            Case "RFID Reader" : Return New frmRFIDReaderView
            Case "RFID Port Settings" : Return New frmSerialPortConfiguration
            Case "Maintenance Entry" : Return New frmMaintenanceEntry
            Case "Companies"
                ' Reset so that a non-zero gCompanyID after the picker closes means a company was
                ' selected.
                gCompanyID = 0
                Return New frmCompanySelect
            Case "Customers Companies"
                gCompanyID = 0
                Return New frmCompanyCustomerSelect
            Case "Employees Edit"
                gEmployeeID = 0
                Return New frmEmployeeEdit
            Case "Users" : Return New frmUserEdit
            Case "Configuration"
                gConfigurationKey = ""
                Return New frmConfigurationEdit
            Case "File Share"
                gFileShareKey = "FileShare"
                Return New frmFileShareEdit
            Case "Defaults"
                gDefaultID = 0
                Return New frmDefaultEdit
            Case "Import Export" : Return New frmImportExport
            Case "Restart" : Return New frmRestartScreen
            Case "Sites" : Return New frmSiteView
            Case "Locations" : Return New frmLocationView
            Case "Conditions" : Return New frmConditionView
            Case "Departments"
                gDepartmentID = 0
                Return New frmDepartmentSelect
            Case "Asset Categories"
                gCategoryID = 0
                Return New frmCategoryEdit
            Case "Attachment Types"
                gContactAttachmentTypeID = 0
                Return New frmAttachmentTypeEdit
            Case "Company Types"
                gCompanyTypeID = 0
                Return New FrmCompanyTypeEdit
            Case "Salutations"
                gSalutationID = 0
                Return New frmSalutationEdit
        End Select
        ' Reached only by a key with no Case, and ItemClick then shows nothing.
        Return Nothing
    End Function

    Private Function Report(ByVal strName As String) As Form
        ' The report viewer takes its file from gRptFileName; "rptAudit" becomes
        ' "\Reports\rptAudit.rpt".
        gRptFileName = "\Reports\" & strName & ".rpt"
        Return New frmReportsViewer
    End Function

    Private Sub BackupDatabase()
        Dim builder As New System.Data.Common.DbConnectionStringBuilder
        ' The appSettings connection string is parsed into keywords, and Server, Database, User ID
        ' and Password are read from it by name below; a keyword it lacks makes the builder's
        ' indexer throw, which ItemClick catches and logs.
        builder.ConnectionString = System.Configuration.ConfigurationManager.AppSettings("ConnectionString")
        Using dlg As New SaveFileDialog
            ' The suggested file name is the database name plus ".bak", so a database named
            ' AssetDb is offered as AssetDb.bak.
            dlg.FileName = builder("Database") & ".bak"
            ' Cancelling the dialog leaves without a backup.
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim management As New clsDatabaseManagement
            ' The database name is passed twice and the last argument is a description holding the
            ' current date and time; the returned Boolean picks the message.
            If management.SQLDB_Backup(builder("Server"), builder("Database"), builder("User ID"), builder("Password"), dlg.FileName, builder("Database"), "Backup " & Now) Then
                MsgBox("Backup saved to " & dlg.FileName, MsgBoxStyle.Information, "Database Backup")
            Else
                MsgBox("Backup failed", MsgBoxStyle.Critical, "Database Backup")
            End If
        End Using
    End Sub

End Class
