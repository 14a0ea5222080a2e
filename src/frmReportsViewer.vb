' Loads a Crystal Reports file named by ApplicationVariables.gRptFileName, builds a DataSet for it
' and shows it in the form's viewer when the form loads. That file name does two jobs: it locates
' the .rpt under the startup folder, and it picks, by exact match, the branch that fetches the
' data and fills the report's text objects. Filter values arrive in shared ApplicationVariables
' fields set before the form opens, and most branches reset the ones they consume. Any error is
' shown in a message box. The report document is closed and disposed only on failure, while the
' DataSet, when one was built, is disposed on the way out.
Imports CrystalDecisions.CrystalReports.Engine
Imports ValtatiaAsset

Public Class frmReportsViewer

#Region "CODE"

    Private Sub frmReportsViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Region "DECLARE DATA VARIABLES"
        ' Stays Nothing until a branch assigns it. The Finally block disposes it only when set,
        ' and if no branch runs, the binding after the Select fails on it.
        Dim ds As DataSet
        ' Starts as Nothing so the outer Catch can tell whether a document was created before the
        ' failure.
        Dim lRptdocument As ReportDocument = Nothing

#End Region

        Try

            Dim sFile As String
            Dim sTitle As String
            Dim sSql As String
            Dim dSiteDataset As DataSet
            Dim sAssetNo As String
            Dim sSiteName As TextObject
            Dim sLocationName As TextObject
            Dim sSupplierName As TextObject
            Dim sEmployeeName As TextObject
            Dim sDepartment As TextObject
            Dim sCompanyName As TextObject
            Dim sCustomerName As TextObject
            Dim sAuditType As TextObject
            Dim sEndDate As TextObject
            Dim sStartDate As TextObject
            Dim sDeptCode As String
            Dim sAssetCategoryDescription As String
            Dim sAssetTypeDescriptionX As String
            Dim sAssetNoX As String
            Dim sSerialNumber As String
            Dim sAuditAssetNo As String
            Dim sAuditFilter As String

#Region "RUN REPORT"
            lRptdocument = New ReportDocument
            sFile = Application.StartupPath
            ' gRptFileName starts with a backslash, as the Case labels show, so appending it gives
            ' for example <startup folder>\Reports\rptAssets.rpt.
            sFile &= ApplicationVariables.gRptFileName

            lRptdocument.Load(sFile)

            ' Every report is expected to carry a txtCompanyName text object. If it is absent or
            ' of another kind, this assignment fails and the outer handler reports the error.
            sTitle = clsDatabaseFunctions.CompanyGetInternalCompanyName
            sCompanyName = lRptdocument.ReportDefinition.ReportObjects("txtCompanyName")
            sCompanyName.Text = sTitle

            ' The whole path string is matched, so a name that differs from these labels in any
            ' character runs no branch and leaves ds empty.
            Select Case ApplicationVariables.gRptFileName
                Case "\Reports\rptAssetCheckedOut.rpt"
                    Try
                        Dim strLocationName As String
                        Dim strSiteName As String
                        Dim strDueBack As String
                        Dim strLastName As String
                        Dim strFirstName As String
                        Dim sDueDate As Date
                        strLocationName = ApplicationVariables.gLocationName
                        strSiteName = ApplicationVariables.gSiteName
                        strFirstName = ApplicationVariables.gFirstName
                        strLastName = ApplicationVariables.gLastName
                        ds = New sAssetDataSet
                        ' The status picks the upper bound for the due-back date. For "Checked
                        ' Out" the bound is a hundred years ahead, so any due date after the fixed
                        ' lower bound qualifies. Otherwise the bound is yesterday, so only assets
                        ' whose due-back day has passed are listed.
                        If ApplicationVariables.gStatus = "Checked Out" Then
                            sDueDate = Now()
                            strDueBack = sDueDate.AddYears(100)
                        Else
                            sDueDate = Now()
                            ' Example: run on the 15th, this gives the 14th, so the query's upper
                            ' bound becomes the 14th at 23:59:59 and an asset due back on the 15th
                            ' is left out.
                            strDueBack = sDueDate.AddDays(-1)
                        End If
                        ' strDueBack holds the date as text; CDate turns it back into a Date and
                        ' Format writes it as yyyy-MM-dd. The appended 23:59:59 keeps the whole
                        ' final day inside BETWEEN. Quotes in the location, site and contact names
                        ' are doubled so those values stay inside their SQL string literals.
                        sSql = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAssetType.AssetTypeDescription, eaSite.SiteDescription, " & _
                          "eaLocation.LocationDescription, xDepartment.DepartmentName, eaAssetCategory.AssetCategoryDescription, eaAsset.AssetSerialNo, " & _
                          "xContacts.ContactFirstName, xContacts.ContactLastName, eaAsset.AssetDueBackDate FROM eaAsset INNER JOIN " & _
                          "eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN eaLocation ON eaAsset.LocationID = eaLocation.LocationID " & _
                          "INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN eaCondition ON eaAsset.ConditionID = eaCondition.ConditionID " & _
                          "INNER JOIN xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID INNER JOIN eaAssetCategory ON " & _
                          "eaAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID INNER JOIN eaTransaction ON eaAsset.AssetID = eaTransaction.AssetID " & _
                          "INNER JOIN xContacts ON eaTransaction.ContactID = xContacts.ContactID WHERE (eaAsset.AssetIsCheckedOut = 1) AND " & _
                          "(eaAsset.AssetIsDisposed = 0) AND (eaLocation.LocationDescription LIKE '" & Replace(strLocationName, "'", "''") & _
                          "%') AND (eaSite.SiteDescription LIKE '" & Replace(strSiteName, "'", "''") & "%') AND (eaAsset.AssetSerialNo LIKE '" & sSerialNumber & _
                          "%') AND (xDepartment.DepartmentName LIKE '" & sDeptCode & "%') AND (eaAssetCategory.AssetCategoryDescription LIKE '" & sAssetCategoryDescription & _
                          "%') AND (eaAsset.AssetNo LIKE '" & sAssetNoX & "%') AND (eaAssetType.AssetTypeDescription LIKE '" & sAssetTypeDescriptionX & _
                          "%') AND (xContacts.ContactFirstName LIKE N'" & Replace(strFirstName, "'", "''") & "%') AND (xContacts.ContactLastName LIKE N'" & _
                          Replace(strLastName, "'", "''") & "%')  AND (eaAsset.AssetDueBackDate BETWEEN CONVERT(DATETIME, '2000-01-01 00:00:00', 102) AND CONVERT(DATETIME,'" & _
                          Format(CDate(strDueBack), "yyyy-MM-dd") & " 23:59:59', 102)) AND (eaTransaction.TransactionIsCurrent = 1) ORDER BY eaAsset.AssetDueBackDate"
                        ' The table keeps the name table1 given here, unlike the branches that
                        ' rename it.
                        ds = clsGeneralMethods.returnSQLDataset(sSql, "table1")

                    Catch ex As Exception
                        ' Errors here, as in the other cases, are logged and passed on to the
                        ' outer handler, which shows them.
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptAssets.rpt"
                    Try
                        'Create the DataSet
                        ds = New sAssetDataSet
                        Dim da As New sAssetDataAdapter
                        ' The site and location headings come from the same globals that filter
                        ' the fill, so the report shows the filter in force.
                        sSiteName = lRptdocument.ReportDefinition.ReportObjects("txtSite")
                        sSiteName.Text = ApplicationVariables.gSiteName
                        sLocationName = lRptdocument.ReportDefinition.ReportObjects("txtLocation")
                        sLocationName.Text = ApplicationVariables.gLocationName

                        da.Fill(ds, ApplicationVariables.gLocationName, ApplicationVariables.gSiteName, "", "", "", "", "", False)
                        ' The first table is renamed, and the DataSet named, before binding; the
                        ' binding after the Select passes only Tables(0).
                        ds.Tables(0).TableName = "eaAsset"
                        ds.DataSetName = "sAsset"

                        ' Both filters are cleared after the fill so they do not carry into the
                        ' next report run.
                        ApplicationVariables.gLocationName = ""
                        ApplicationVariables.gSiteName = ""

                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptAssetType.rpt"
                    Try
                        'Create the DataSet
                        ds = New vwReportAssetTypesDataSet
                        Dim da As New vwReportAssetTypesDataAdapter
                        ' gSupplierString filters the fill and is also echoed in the txtSupplier
                        ' heading before it is cleared.
                        da.Fill(ds, ApplicationVariables.gSupplierString)
                        sSupplierName = lRptdocument.ReportDefinition.ReportObjects("txtSupplier")
                        sSupplierName.Text = ApplicationVariables.gSupplierString
                        ds.Tables(0).TableName = "eaAsset"
                        ds.DataSetName = "vwReportAssetTypes"
                        ApplicationVariables.gSupplierString = ""
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptCheckOutCompany.rpt"
                    Try
                        ' gCompanyString serves as both heading and filter here and, unlike in the
                        ' customers report, is not cleared.
                        sTitle = ApplicationVariables.gCompanyString
                        sCompanyName = lRptdocument.ReportDefinition.ReportObjects("txtCompany")
                        sCompanyName.Text = sTitle
                        ds = clsDatabaseFunctions.ReportCheckOutCustomer(sTitle)
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptCheckOutEmployee.rpt"
                    Try
                        Dim sEmployeeTitle As String
                        sEmployeeTitle = ApplicationVariables.gEmployeeString
                        sEmployeeName = lRptdocument.ReportDefinition.ReportObjects("txtEmployeeName")
                        sEmployeeName.Text = sEmployeeTitle
                        ' The stored employee ID is first turned into a contact code, and the
                        ' report query takes that code. The ID is reset to 0 only when the query
                        ' succeeds.
                        ds = clsDatabaseFunctions.ReportCheckOutEmployee(clsDatabaseFunctions.ContactGetCode(ApplicationVariables.gEmployeeID))
                        ApplicationVariables.gEmployeeID = 0
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptCustomers.rpt"
                    Try
                        ' The company string labels the txtCustomer heading and filters the fill,
                        ' then is cleared.
                        sTitle = ApplicationVariables.gCompanyString
                        sCustomerName = lRptdocument.ReportDefinition.ReportObjects("txtCustomer")
                        sCustomerName.Text = sTitle
                        'Create the DataSet
                        ds = New vwReportCustomersDataSet
                        Dim da As New vwReportCustomersDataAdapter
                        da.Fill(ds, ApplicationVariables.gCompanyString)
                        ds.Tables(0).TableName = "xAddresses"
                        ds.DataSetName = "vwReportCustomers"
                        ApplicationVariables.gCompanyString = ""
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptEmployee.rpt"
                    Try
                        ds = New ValtatiaAsset.vwReportsEmployeeDataSet
                        Dim da As New ValtatiaAsset.vwReportsEmployeeDataAdapter
                        sDepartment = lRptdocument.ReportDefinition.ReportObjects("txtDepartment")
                        ' gDeptCode both labels and filters this report and is left set after use.
                        sDepartment.Text = ApplicationVariables.gDeptCode

                        da.Fill(ds, ApplicationVariables.gDeptCode)
                        ds.Tables(0).TableName = "xContacts"
                        ds.DataSetName = "vwReportEmployee"
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptLocation.rpt"
                    Try
                        ds = New ValtatiaAsset.vwReportLocationDataSet
                        Dim da As New ValtatiaAsset.vwReportLocationDataAdapter
                        sSiteName = lRptdocument.ReportDefinition.ReportObjects("txtSite")
                        If ApplicationVariables.gSiteName = "" Then
                            sSiteName.Text = ""
                        Else
                            ' The site name is looked up to get its description, and a lookup with
                            ' no row throws; the error is logged and shown. The fill filters by the
                            ' label text, so a blank label means every site.
                            dSiteDataset = clsDatabaseFunctions.SiteGetDataset(ApplicationVariables.gSiteName, True)
                            sSiteName.Text = dSiteDataset.Tables(0).Rows(0).Item("SiteDescription")
                        End If

                        da.Fill(ds, sSiteName.Text)

                        ds.Tables(0).TableName = "eaLocation"
                        ds.DataSetName = "vwReportLocation"
                        ApplicationVariables.gSiteName = ""
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                Case "\Reports\rptMaintenanceByAsset.rpt"
                    Try
                        ' The asset ID is resolved to its asset number, which the maintenance
                        ' query filters on. The ID is reset to 0 only after the data is returned,
                        ' so a failure leaves it set.
                        sAssetNo = clsDatabaseFunctions.AssetGetAssetNo(ApplicationVariables.gAssetID)
                        ds = clsDatabaseFunctions.ReportMaintenanceByAsset(sAssetNo)
                        ds.Tables(0).TableName = "eaTransaction"
                        ds.DataSetName = "vwReportMaintenanceByAsset"
                        ApplicationVariables.gAssetID = 0
                    Catch ex As Exception
                        LogError("Error " & ex.Message)
                        Throw
                    End Try

                ' This branch has no inner Try, so its errors reach the outer handler without
                ' going through LogError.
                Case "\Reports\rptAudit.rpt"
                    sAuditAssetNo = ""
                    ' With no asset ID set (0), an empty asset number is passed instead of looking
                    ' one up.
                    If ApplicationVariables.gAssetID = 0 Then
                        sAuditAssetNo = ""
                    Else
                        sAuditAssetNo = clsDatabaseFunctions.AssetGetAssetNo(ApplicationVariables.gAssetID)
                    End If

                    sAuditFilter = ""
                    ' Each of the four filter names maps to a code passed to the audit query. Any
                    ' other value leaves the code empty and the txtAuditType heading unchanged.
                    If ApplicationVariables.gAuditReportFilter = "All" Then
                        sAuditFilter = "5"
                        sAuditType = lRptdocument.ReportDefinition.ReportObjects("txtAuditType")
                        sAuditType.Text = ApplicationVariables.gAuditReportFilter
                    ElseIf ApplicationVariables.gAuditReportFilter = "Show Missing" Then
                        sAuditFilter = "8"
                        sAuditType = lRptdocument.ReportDefinition.ReportObjects("txtAuditType")
                        sAuditType.Text = ApplicationVariables.gAuditReportFilter
                    ElseIf ApplicationVariables.gAuditReportFilter = "Show Found" Then
                        sAuditFilter = "9"
                        sAuditType = lRptdocument.ReportDefinition.ReportObjects("txtAuditType")
                        sAuditType.Text = ApplicationVariables.gAuditReportFilter
                    ElseIf ApplicationVariables.gAuditReportFilter = "Show Wrong Location" Then
                        sAuditFilter = "10"
                        sAuditType = lRptdocument.ReportDefinition.ReportObjects("txtAuditType")
                        sAuditType.Text = ApplicationVariables.gAuditReportFilter
                    End If
                    ' The heading shows the value as chosen, including "All", and only afterwards
                    ' is "All" changed to an empty string for the query. Reversing the order would
                    ' print a blank heading.
                    sSiteName = lRptdocument.ReportDefinition.ReportObjects("txtSite")
                    sSiteName.Text = ApplicationVariables.gSiteName
                    If ApplicationVariables.gSiteName = "All" Then
                        ApplicationVariables.gSiteName = ""
                    End If

                    sLocationName = lRptdocument.ReportDefinition.ReportObjects("txtLocation")
                    sLocationName.Text = ApplicationVariables.gLocationName
                    If ApplicationVariables.gLocationName = "All" Then
                        ApplicationVariables.gLocationName = ""
                    End If

                    ' The start and end values go unchanged to both the headings and the query.
                    sStartDate = lRptdocument.ReportDefinition.ReportObjects("txtStartDate")
                    sStartDate.Text = ApplicationVariables.gAuditFrom
                    sEndDate = lRptdocument.ReportDefinition.ReportObjects("txtEndDate")
                    sEndDate.Text = ApplicationVariables.gAuditTo
                    ds = clsDatabaseFunctions.ReportAuditBySiteAndLocation(sAuditAssetNo, ApplicationVariables.gLocationName, ApplicationVariables.gSiteName, sAuditFilter, ApplicationVariables.gAuditFrom, ApplicationVariables.gAuditTo)
                    ds.Tables(0).TableName = "eaTransaction"
                    ds.DataSetName = "vwReportAuditBySiteAndLocation"
                    ' Only the asset ID is reset here; site and location were cleared above only
                    ' when they were "All", so other values remain set.
                    ApplicationVariables.gAssetID = 0

            End Select

#End Region

            ' Only the first table is bound to the report.
            lRptdocument.SetDataSource(ds.Tables(0))
            CrystalReportViewer1.ReportSource = lRptdocument
            CrystalReportViewer1.Refresh()

        Catch ex As Exception
            ' The viewer is detached before the document is closed and disposed, so it no longer
            ' refers to a closed document.
            If lRptdocument IsNot Nothing Then
                CrystalReportViewer1.ReportSource = Nothing
                lRptdocument.Close()
                lRptdocument.Dispose()
            End If
            MessageBox.Show("Report Error :" & ex.Message)
        Finally

            If ds IsNot Nothing Then
                ds.Dispose()
            End If

        End Try
    End Sub

#End Region

End Class
