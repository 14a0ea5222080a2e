' Lets the user preview, import and export asset data through one form. Validation fills the
' shared dsDataset and binds it to the grid. For an import the data comes from a chosen csv,
' tab-delimited txt or Excel file; for an export it comes from a database join. Import then passes
' that dataset to ImportAsset, which finds or creates each referenced site, location, category,
' type and department before inserting new assets, while Export writes the same dataset to a csv
' file. The status label doubles as state: Import only proceeds when it holds the exact ready text
' written by PopulateAssetDG, so validation must come first.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmImportExport

    ''' <summary>
    ''' Holds the dataset most recently loaded by a Populate method. The grid, Import and Export all
    ''' read this one field, so each acts on whatever was validated last. PopulateAssetDG can leave
    ''' it as Nothing when a reader returns Nothing.
    ''' </summary>
    Private dsDataset As New DataSet
    Private Enum DataType
        Export = 0
        Import = 1
    End Enum
    ''' <summary>
    ''' Chooses the reader in PopulateAssetDG. csv and txt both go to the delimited reader, with a
    ''' comma or a tab as separator, while xls and xlsx share the Excel reader.
    ''' </summary>
    Private Enum File_Type
        csv = 0
        txt = 1
        xls = 2
        xlsx = 3
    End Enum

#Region "combos"

    ''' <summary>
    ''' The column key must match the "Type" column built in CreateDataset for this width to be
    ''' applied.
    ''' </summary>
    Private Sub cmbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbType.InitializeLayout
        cmbType.DisplayLayout.Bands(0).Columns("Type").Width = 250
    End Sub
    ''' <summary>
    ''' Binds the two fixed choices from CreateDataset, using the same column for display and value,
    ''' then selects "Asset" by its text. An error only shows a message box.
    ''' </summary>
    Private Sub PopulateCombo()
        Try
            Dim _dt As DataSet
            _dt = CreateDataset()
            cmbType.DataSource = _dt
            cmbType.DisplayMember = "Type"
            cmbType.ValueMember = "Type"
            cmbType.DataBind()
            'set to first value
            cmbType.Text = "Asset"
        Catch ex As Exception
            MessageBox.Show("Error Populate Combo " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an in-memory one-column table with the rows "Asset" and "Asset Type". The export
    ''' branch of UltraExplorerBar1_ItemClick compares cmbType against these exact texts. Returns
    ''' Nothing if construction throws.
    ''' </summary>
    Private Function CreateDataset() As DataSet

        Dim objDataset As New DataSet
        Try
            Dim objTable As New DataTable
            Dim objColumn As DataColumn
            Dim objRow As DataRow

            objColumn = New DataColumn("Type", Type.GetType("System.String"))
            objTable.Columns.Add(objColumn)
            objRow = objTable.NewRow
            objRow("Type") = "Asset"
            objTable.Rows.Add(objRow)
            objRow = objTable.NewRow
            objRow("Type") = "Asset Type"
            objTable.Rows.Add(objRow)
            objDataset.Tables.Add(objTable)

        Catch ex As Exception
            objDataset = Nothing
        End Try
        Return objDataset

    End Function

#End Region

#Region "populate datagrids"

    ''' <summary>
    ''' Fills dsDataset with asset types, either from a comma-separated file read into table
    ''' "AssetType" or from a join of types with their category. The company table is joined twice,
    ''' once for the supplier and once for the manufacturer. The result is bound to the grid without
    ''' updating the status label or the position box, and any exception is dropped silently.
    ''' </summary>
    Private Sub PopulateAssetTypeDG(ByVal blnIsImport As Boolean)
        'returns asset
        'declare class
        Dim gen As New clsGeneralMethods()
        Dim SQL As String
        Try

            'clear dataset
            dsDataset.Clear()
            If blnIsImport = True Then
                'populate dataset from csv file
                dsDataset = gen.ConvertcsvToDataset(txtLocation.Text, "AssetType", ",")
            Else
                'populate dataset from db
                SQL = "SELECT eaAssetCategory.AssetCategoryDescription AS Category, eaAssetType.AssetTypeName AS [Asset Type Name]," _
                    & " eaAssetType.AssetTypeDescription AS [Asset Type Description], eaAssetType.AssetTypeModel AS [Asset Type Model]," _
                    & " eaAssetType.AssetTypeCheckoutLength AS [Check Out Length], xCompanies.CompanyCode AS SupplierCode, xCompanies.CompanyName AS SupplierName," _
                    & " xCompanies_2.CompanyCode AS ManufactureCode, xCompanies_2.CompanyName AS ManufactureName" _
                    & " FROM eaAssetCategory INNER JOIN" _
                    & " eaAssetType ON eaAssetCategory.AssetCategoryID = eaAssetType.AssetCategoryID INNER JOIN" _
                    & " xCompanies ON eaAssetType.CompanyID = xCompanies.CompanyID INNER JOIN" _
                    & " xCompanies AS xCompanies_2 ON eaAssetType.AssetManufacturerID = xCompanies_2.CompanyID"

                ' Inner joins leave out any type lacking a category, supplier or manufacturer
                ' match; the aliases become the dataset's column names.
                dsDataset = clsGeneralMethods.returnSQLDataset(SQL, "AssetType")

            End If

            'populate datagrid
            dg.DataSource = dsDataset

        Catch ex As Exception
            'nothing to do
        End Try

    End Sub

    ''' <summary>
    ''' Loads assets into dsDataset for preview. For an import the file type chooses the reader; for
    ''' an export the database query runs and tpyFileType is not read. On a non-Nothing result it
    ''' binds the grid, shows the position and writes the ready text that the Import click checks
    ''' for.
    ''' </summary>
    Private Sub PopulateAssetDG(ByVal blnIsImport As Boolean, ByVal tpyFileType As File_Type)
        'returns asset
        'declare class
        Dim gen As New clsGeneralMethods()
        Dim SQL As String
        Try
            If blnIsImport = True Then
                'populate dataset from import file
                Select Case tpyFileType
                    Case frmImportExport.File_Type.csv
                        dsDataset = gen.ConvertcsvToDataset(txtLocation.Text, "Asset", ",")

                    Case frmImportExport.File_Type.txt
                        dsDataset = gen.ConvertcsvToDataset(txtLocation.Text, "Asset", vbTab)
                    Case frmImportExport.File_Type.xls
                        ' Both Excel formats use the same reader, which takes only the path, with
                        ' no table name as the delimited reader gets.
                        dsDataset = gen.ReadExcelIntoDataset(txtLocation.Text)
                    Case frmImportExport.File_Type.xlsx
                        dsDataset = gen.ReadExcelIntoDataset(txtLocation.Text)

                End Select
            Else
                'populate dataset from db
                SQL = "SELECT eaAsset.AssetNo AS [Asset No], eaAssetType.AssetTypeName AS [Asset Type]," _
                      & " eaLocation.LocationName AS Location, eaCondition.ConditionDescription AS Condition, xDepartment.DepartmentName AS Department" _
                      & " FROM eaAsset INNER JOIN" _
                      & " eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN" _
                      & " xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN" _
                      & " eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID INNER JOIN" _
                      & " eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID"

                ' Assets without a matching location, department, condition or type row are left
                ' out by the inner joins.
                dsDataset = clsGeneralMethods.returnSQLDataset(SQL, "Asset")

            End If

            ' A Nothing result from the reader is marked as an incorrect format.
            ' Exceptions are swallowed and are marked the same way.
            If Not dsDataset Is Nothing Then
                'populate datagrid
                dg.DataSource = dsDataset
                dg.DataBind()

                ' Rows.Count is read after DataBind, so with 25 rows the box shows "1 of 25", and
                ' an empty source shows "1 of 0".
                txtGridLocation.Text = 1 & " of " & dg.Rows.Count
                'place status in label
                lblSummary.Text = "File format is correct... ready to import."
                lblSummary.ForeColor = Color.Black
            Else
                'place status in label
                lblSummary.Text = "File format is incorrect... please check data in import file."
                lblSummary.ForeColor = Color.Red
            End If
        Catch ex As Exception
            ' An exception from a reader or from binding ends with the same red text as a Nothing
            ' result, so Import stays blocked.
            lblSummary.Text = "File format is incorrect... please check data in import file."
            lblSummary.ForeColor = Color.Red
        End Try

    End Sub

#End Region

#Region "click events"

    ''' <summary>
    ''' Dispatches on the explorer bar item key, with each branch independent; any exception is
    ''' shown with the handler's name as prefix.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Key
                Case "Validate Data Import"
                    If String.IsNullOrEmpty(txtLocation.Text) = True Then
                        MessageBox.Show("Select a file to import.", "Select File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    Else
                        ' The extension is the text after the last dot and is compared
                        ' without regard to case. Any other extension leaves
                        ' the grid and label unchanged.
                        Dim strStepNames() As String = Split(txtLocation.Text, ".")
                        ' For "D:\in\assets.v2.CSV", Split gives {"D:\in\assets", "v2", "CSV"},
                        ' and the last piece lowercased is "csv". A path with no dot yields the
                        ' whole path as the only piece, which matches no case.
                        Select Case LCase(strStepNames(strStepNames.Length - 1))
                            Case "csv"
                                PopulateAssetDG(True, frmImportExport.File_Type.csv)
                            Case "txt"
                                PopulateAssetDG(True, frmImportExport.File_Type.txt)
                            Case "xls"
                                PopulateAssetDG(True, frmImportExport.File_Type.xls)
                            Case "xlsx"
                                PopulateAssetDG(True, frmImportExport.File_Type.xlsx)
                        End Select

                    End If
                Case "Import"
                    ' An empty label means nothing has been validated since the form loaded,
                    ' because the Load handler clears it.
                    If String.IsNullOrEmpty(lblSummary.Text) = True Then
                        MessageBox.Show("Please validate you import file first...", "Validate Import File", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If

                    ' The label text acts as validation state, so these literals must stay
                    ' identical to those written in PopulateAssetDG. After an import the label
                    ' holds the result message, which matches neither text, so a repeated click
                    ' does nothing until the file is validated again.
                    If lblSummary.Text = "File format is incorrect... please check data in import file." Then
                        MessageBox.Show("Please correct your import file...", "Validate Import File", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If

                    If lblSummary.Text = "File format is correct... ready to import." Then
                        'start importing file
                        lblSummary.Text = "Please wait importing..."
                        ' DoEvents lets the new label text paint before the one-second sleep and
                        ' the import block the UI thread.
                        Application.DoEvents()
                        'short pause before importing
                        Threading.Thread.Sleep(1000)
                        Cursor.Current = Cursors.WaitCursor
                        ' The returned success text or exception message becomes the label, which
                        ' also ends the ready state.
                        lblSummary.Text = ImportAsset(dsDataset)
                        Cursor.Current = Cursors.Default
                        Exit Sub
                    End If
                Case "Validate Data Export"
                    ' Only the exact text "Asset Type" picks the type query; "Asset" or anything
                    ' else typed into the combo falls through to the asset query.
                    If cmbType.Text = "Asset Type" Then
                        PopulateAssetTypeDG(False)
                    Else
                        ' The file type is not read when blnIsImport is False. This path also
                        ' writes the ready-to-import text to the label, so Import would then act
                        ' on the database rows now in dsDataset.
                        PopulateAssetDG(False, frmImportExport.File_Type.xls)
                    End If
                Case "Export"
                    ' Export writes whatever dsDataset holds at this point, so its content comes
                    ' from the last validation of either kind.
                    If String.IsNullOrEmpty(txtLocation.Text) = True Then
                        MessageBox.Show("Select a folder where you wish to save the export file.", "Select path", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    Else
                        Dim _General As New clsGeneralMethods
                        'place status in label
                        lblSummary.Text = "Exporting..."
                        'force updateing label
                        Application.DoEvents()
                        ' The path from txtLocation is passed as is; no extension check is made
                        ' here, unlike the import validation.
                        _General.WritetocsvFile(txtLocation.Text, dsDataset)

                        'place status in label
                        lblSummary.Text = "Exporting complete..."
                        'force updateing label
                        Application.DoEvents()

                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show("UltraExplorerBar1_ItemClick - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This relabels, and enables the type for an export only (an import always reads assets).
    ''' txtLocation and the grid keep their content across groups.
    ''' </summary>
    Private Sub UltraExplorerBar1_SelectedGroupChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar1.SelectedGroupChanged
        ' Any group key other than "Export" disables the type combo. Keys other than the two
        ' handled below leave the labels unchanged.
        cmbType.Enabled = (e.Group.Key = "Export")
        Select Case e.Group.Key
            Case "Import"
                lblFile.Text = "Import File :"
                lblType.Text = "Import Type :"
                UltraGroupBox1.Text = "Import"
            Case "Export"
                lblFile.Text = "Export File :"
                lblType.Text = "Export Type :"
                UltraGroupBox1.Text = "Export"
        End Select
    End Sub

    ''' <summary>
    ''' Clearing the label puts the form in the not-yet-validated state that the Import branch
    ''' checks for.
    ''' </summary>
    Private Sub frmImportExport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'populate cmbType
        PopulateCombo()
        'reset label
        lblSummary.Text = ""

    End Sub

    ''' <summary>
    ''' One save dialog picks the path for both import and export, and OverwritePrompt is off so an
    ''' existing file can be chosen without a warning. FilterIndex is 1-based, so 2 preselects the
    ''' txt filter. The dialog result is not checked: txtLocation takes FileName however the dialog
    ''' closed.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        SaveFileDialog1.DefaultExt = "c:\"
        SaveFileDialog1.Filter = "csv files (*.csv)|*.csv|txt files (*.txt)|*.txt|Excel workbook (*.xls)|*.xls|Excel workbook (*.xlsx)|*.xlsx"

        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.OverwritePrompt = False
        SaveFileDialog1.ShowDialog()
        txtLocation.Text = SaveFileDialog1.FileName

    End Sub

#End Region

#Region "function"

    ''' <summary>
    ''' Looks up an active company of type Supplier or Manufacturer by name and returns the first
    ''' matching CompanyID, or 0 if none matches or the query throws. Single quotes are doubled, so
    ''' A'B is sent as N'A''B'. LIKE still treats % and _ in the name as wildcards, and with several
    ''' matches the first row returned wins.
    ''' </summary>
    Private Function GetCompanyID(ByVal strName As String, ByVal blnIsSupplier As Boolean) As Long
        Dim SQL As String
        Dim dsData As DataSet
        ' Assigning the function name gives the result 0 on paths that fall through without a
        ' Return.
        GetCompanyID = 0
        Try

            If blnIsSupplier = True Then
                SQL = "SELECT xCompanies.CompanyID" _
                      & " FROM xCompanies INNER JOIN xCompanyTypes ON xCompanies.CompanyTypeID = xCompanyTypes.CompanyTypeID" _
                      & " WHERE (xCompanyTypes.CompanyTypeName LIKE N'Supplier')" _
                      & " AND (xCompanies.CompanyName LIKE N'" & Replace(strName, "'", "''") & "')" _
                      & " AND (xCompanies.CompanyIsActive = 1)"

                dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

                'must only return one row
                If dsData.Tables(0).Rows.Count >= 1 Then
                    ' The first column of the first row is converted to Long on return.
                    Return dsData.Tables(0).Rows(0)(0)
                End If


            Else
                SQL = "SELECT xCompanies.CompanyID" _
                      & " FROM xCompanies INNER JOIN xCompanyTypes ON xCompanies.CompanyTypeID = xCompanyTypes.CompanyTypeID" _
                      & " WHERE (xCompanyTypes.CompanyTypeName LIKE N'Manufacturer')" _
                      & " AND (xCompanies.CompanyName LIKE N'" & Replace(strName, "'", "''") & "')" _
                      & " AND (xCompanies.CompanyIsActive = 1)"

                dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

                'must only return one row
                If dsData.Tables(0).Rows.Count >= 1 Then
                    Return dsData.Tables(0).Rows(0)(0)
                End If

            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest MaintenanceID, which ImportAsset reads straight after MaintenanceInsert
    ''' to get the ID of the row just added. MAX over an empty table yields one row holding DBNull,
    ''' whose conversion to Long throws and is caught, giving 0.
    ''' </summary>
    Private Function GetMantenanceID() As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetMantenanceID = 0
        Try

            SQL = "SELECT MAX(MaintenanceID) AS ID" _
                  & " FROM eaMaintenance"

            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Works like GetMantenanceID for eaMaintenanceOccurs; ImportAsset passes the result to the
    ''' maintenance row it inserts next.
    ''' </summary>
    Private Function GetOccurID() As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetOccurID = 0
        Try

            SQL = "SELECT MAX(MaintenanceOccursID) AS ID" _
                  & " FROM eaMaintenanceOccurs"

            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Matches the asset number exactly with =, not LIKE, so ImportAsset treats any existing row
    ''' with this number as already present. The result 0 means not found or a query error.
    ''' </summary>
    Private Function GetAssetID(ByVal strAssetNumber As String) As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetAssetID = 0
        Try

            SQL = "SELECT AssetID" _
                  & " FROM eaAsset" _
                  & " WHERE (AssetNo = N'" & Replace(strAssetNumber, "'", "''") & "')"

            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Department names are matched with LIKE and no active flag, so an inactive department still
    ''' counts as existing.
    ''' </summary>
    Private Function GetDepartmentID(ByVal strDepartment As String) As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetDepartmentID = 0
        Try

            SQL = "SELECT DepartmentID" _
                  & " FROM xDepartment" _
                  & " WHERE (DepartmentName LIKE N'" & Replace(strDepartment, "'", "''") & "')"

            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Only active types match, so for a name held only by an inactive type this returns 0 and
    ''' ImportAsset inserts another type of that name.
    ''' </summary>
    Private Function GetAssetTypeID(ByVal strType As String) As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetAssetTypeID = 0
        Try

            SQL = "SELECT AssetTypeID" _
                  & " FROM eaAssetType" _
                  & " WHERE (AssetTypeName LIKE N'" & Replace(strType, "'", "''") & "')" _
                  & " AND (AssetTypeIsActive = 1)"


            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Only active categories match, so an inactive category of the same description leads
    ''' ImportAsset to insert a new one.
    ''' </summary>
    Private Function GetCategoryID(ByVal strCategory As String) As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetCategoryID = 0
        Try

            SQL = "SELECT AssetCategoryID" _
                  & " FROM eaAssetCategory" _
                  & " WHERE (AssetCategoryIsActive = 1)" _
                  & " AND (AssetCategoryDescription LIKE N'" & Replace(strCategory, "'", "''") & "')"


            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other helpers, it names the site table with a three-part database.schema.table
    ''' name, and only active sites are considered.
    ''' </summary>
    Private Function GetSiteID(ByVal strSite As String) As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetSiteID = 0
        Try

            SQL = "SELECT [SiteID] FROM [CyrofenAssetSystem].[dbo].[eaSite]" _
                  & " WHERE [SiteIsActive] =1 and [SiteName] LIKE '" & Replace(strSite, "'", "''") & "'"

            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The lookup filters by the numeric site ID as well as the active flag and the name, so the
    ''' same location name under two sites resolves separately.
    ''' </summary>
    Private Function GetLocationID(ByVal lngSiteID As Long, ByVal strLocation As String) As Long
        Dim SQL As String
        Dim dsData As DataSet
        GetLocationID = 0
        Try

            SQL = "SELECT  [LocationID] FROM [CyrofenAssetSystem].[dbo].[eaLocation]" _
                  & " WHERE [LocationIsActive] = 1 AND [SiteID ] = " & lngSiteID & " AND [LocationName] LIKE '" & Replace(strLocation, "'", "''") & "'"

            dsData = clsGeneralMethods.returnSQLDataset(SQL, "table")

            'must only return one row
            If dsData.Tables(0).Rows.Count >= 1 Then
                Return dsData.Tables(0).Rows(0)(0)
            End If


        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Walks the rows of the first table. For each row that has the required values, it makes sure
    ''' the site, location, category, asset type and department exist, inserting any that are
    ''' missing and then re-reading their IDs. It then inserts the asset only if its number is not
    ''' yet in eaAsset; existing assets are not updated. Each insert stands alone, so an exception
    ''' part way leaves earlier rows and reference records in place and returns the exception text.
    ''' </summary>
    Private Function ImportAsset(ByVal ds As DataSet) As String
        ImportAsset = ""
        Try
            'loop
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                'get the correct location, department, category, amd type IDs
                Dim lngSiteID As Long
                ' VB keeps the values of these loop-local variables across iterations, but each
                ' one is assigned in the current row before it is read.
                Dim lngLocationID As Long
                Dim lngCategoryID As Long
                Dim lngDepartmentID As Long
                Dim lngTypeID As Long
                Dim lngManufactureID As Long
                Dim lngSupplierID As Long
                Dim lngAssetID As Long

                'first check if all fields that cannot be null has a value
                If ds.Tables(0).Rows(i).Item("Site") Is DBNull.Value OrElse String.IsNullOrEmpty(CStr(ds.Tables(0).Rows(i).Item("Site"))) = True Then
                    ' A row with no Site is skipped, and the loop goes on with the next row.
                    ' The success message is still returned. Site is the only
                    ' column also checked for an empty string.
                    Continue For
                End If
                ' Values are trimmed after the null checks, so "  Main  " is stored and looked up
                ' as "Main". A Site of only spaces passes the empty check above and becomes an
                ' empty name.
                Dim strSite As String = Trim(CStr(ds.Tables(0).Rows(i).Item("Site")))

                ' As with Site, a DBNull here skips the row. Empty strings are not rejected for
                ' these columns, so they are looked up and inserted under an empty name.
                If ds.Tables(0).Rows(i).Item("Location") Is DBNull.Value Then
                    Continue For
                End If
                Dim strLocation As String = Trim(CStr(ds.Tables(0).Rows(i).Item("Location")))

                If ds.Tables(0).Rows(i).Item("Department") Is DBNull.Value Then
                    Continue For
                End If
                Dim strDepartment As String = Trim(CStr(ds.Tables(0).Rows(i).Item("Department")))

                If ds.Tables(0).Rows(i).Item("Category") Is DBNull.Value Then
                    Continue For
                End If
                Dim strCategory As String = Trim(CStr(ds.Tables(0).Rows(i).Item("Category")))

                If ds.Tables(0).Rows(i).Item("Type") Is DBNull.Value Then
                    Continue For
                End If
                Dim strType As String = Trim(CStr(ds.Tables(0).Rows(i).Item("Type")))

                If ds.Tables(0).Rows(i).Item("Asset Number") Is DBNull.Value Then
                    Continue For
                End If
                Dim strAssetNumber As String = Trim(CStr(ds.Tables(0).Rows(i).Item("Asset Number")))

                ' Optional columns must still exist in the table: Item with an unknown column name
                ' throws, which ends the whole import with that message.
                Dim strSerialNumber As String
                If ds.Tables(0).Rows(i).Item("Serial Number") Is DBNull.Value Then
                    strSerialNumber = ""
                Else
                    strSerialNumber = Trim(CStr(ds.Tables(0).Rows(i).Item("Serial Number")))
                End If

                Dim strAdditionalInformations As String
                If ds.Tables(0).Rows(i).Item("Additional Information") Is DBNull.Value Then
                    strAdditionalInformations = ""
                Else
                    strAdditionalInformations = Trim(CStr(ds.Tables(0).Rows(i).Item("Additional Information")))
                End If

                'check if site exists
                lngSiteID = GetSiteID(strSite)
                ' A new site cannot have the location yet, so the location is inserted without a
                ' lookup; both IDs are re-read after the branch in either case.
                If lngSiteID = 0 Then
                    'insert site
                    clsDatabaseFunctions.SiteInsert(strSite, strSite, strSite & " - imported on " & Date.Now, True)
                    'get site id
                    lngSiteID = GetSiteID(strSite)
                    'insert location
                    clsDatabaseFunctions.LocationInsert(strLocation, strLocation, strLocation & " - imported on " & Date.Now, lngSiteID, True)
                Else
                    'check if location exists
                    lngLocationID = GetLocationID(lngSiteID, strLocation)
                    If lngLocationID = 0 Then
                        'insert location
                        clsDatabaseFunctions.LocationInsert(strLocation, strLocation, strLocation & " - imported on " & Date.Now, lngSiteID, True)
                    End If
                End If
                ' Re-reading both IDs covers the inserted and the existing case alike; if an
                ' insert added nothing, the lookup gives 0 and that 0 is used below.
                lngSiteID = GetSiteID(strSite)
                lngLocationID = GetLocationID(lngSiteID, strLocation)

                ' Lookup, insert if missing, lookup again: type and department below follow the
                ' same pattern, so each ID comes from the database rather than from the insert
                ' call.
                lngCategoryID = GetCategoryID(strCategory)
                If lngCategoryID = 0 Then
                    clsDatabaseFunctions.AssetCategoryInsert(strCategory, True)
                End If
                lngCategoryID = GetCategoryID(strCategory)

                lngTypeID = GetAssetTypeID(strType)
                If lngTypeID = 0 Then
                    'get manufacturer and supplier
                    lngSupplierID = GetCompanyID("Unassigned", True)
                    lngManufactureID = GetCompanyID("Unassigned", False)

                    ' The type is inserted under the category ID resolved just above, so the
                    ' category must be handled first.
                    clsDatabaseFunctions.AssetTypeInsert(strType, strType, "", 0, lngSupplierID, 0, 0, 0, 1, lngCategoryID, lngManufactureID, True)
                End If
                lngTypeID = GetAssetTypeID(strType)

                lngDepartmentID = GetDepartmentID(strDepartment)
                If lngDepartmentID = 0 Then
                    'create a new department
                    clsDatabaseFunctions.DepartmentInsert(strDepartment, strDepartment)
                End If
                lngDepartmentID = GetDepartmentID(strDepartment)

                ' Rows whose asset number already exists insert nothing, so re-importing the same
                ' file adds no duplicate assets.
                lngAssetID = GetAssetID(strAssetNumber)
                ' Each new asset gets its own maintenance records: an occurs row first, then a
                ' maintenance row that takes the occurs ID, and the asset then takes the
                ' maintenance ID. Each ID is read with a MAX query right after its insert.
                If lngAssetID = 0 Then
                    'insert maitenance
                    clsDatabaseFunctions.MaintenanceOccursInsert("", 0, 0, 0, 0, True, True, 1)
                    'get occurID
                    Dim _occurID As Long = GetOccurID()
                    'insert maintenace
                    clsDatabaseFunctions.MaintenanceInsert(_occurID, "", 0, Date.Now, Date.Now, Date.Now, "", True)
                    'get maintenance id
                    Dim _maintenanceID As Long = GetMantenanceID()

                    'no picture
                    gAssetPicture = Nothing

                    'insert asset
                    clsDatabaseFunctions.AssetInsert(lngLocationID, lngDepartmentID, strSerialNumber, 3, _
                                        strAdditionalInformations, _maintenanceID, _
                                        "", "", "", _
                                        "", "", 0, _
                                        0, 0, 0, 0, _
                                        Date.Now, Date.Now, Date.Now, Date.Now, _
                                        Date.Now, strAssetNumber, lngTypeID, False, gAssetPicture, False, Date.Now)

                End If
            Next
            ' This is reached whenever the loop ends without an exception, including when
            ' rows were skipped for a missing value.
            ImportAsset = "File was successfully imported..."
        Catch ex As Exception
            ' The exception text replaces the label, so Import stays blocked until the file is
            ' validated again; rows processed before the failure remain in the database.
            ImportAsset = ex.Message
        End Try
    End Function

#End Region

#Region "Grid Click events"

    ''' <summary>
    ''' Moves to the first row and shows the 1-based position, so ActiveRow.Index 0 of 25 rows reads
    ''' "1 of 25". Nothing happens with zero or one row, and errors are logged rather than shown.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGridStart.Click
        Try
            'make sure there are rows in table
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmAssetView - btnGridStart_Click:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Steps one row up; from row index 4 the new active index is 3, and the box reads "4 of N".
    ''' </summary>
    Private Sub btnGridPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGridPrevious.Click
        Try
            'make sure there are rows in table
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmAssetView - btnGridPrevious_Click:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Steps one row down; from row index 4 the new active index is 5, and the box reads "6 of N".
    ''' </summary>
    Private Sub btnGridNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGridNext.Click
        Try
            'make sure there are rows in table
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowRow)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmAssetView - btnGridNext_Click:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the last row; with 25 rows ActiveRow.Index becomes 24 and the box reads "25 of 25".
    ''' </summary>
    Private Sub btnGridFinalRecord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGridFinalRecord.Click
        Try
            'make sure there are rows in table
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
            LogError("frmAssetView - btnGridFinalRecord_Click:" & ex.Message)
        End Try
    End Sub

#End Region


End Class
