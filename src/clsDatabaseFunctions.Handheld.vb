' Moves asset data between the database and a handheld: the Communication methods hand out lookup
' datasets, and each Mobile region stages one kind of handheld action in its own eaMobile table.
' Inserts add one row to a typed dataset, send it with the adapter's Update, then Commit a
' DeklaritTransaction. Deletes fill the row by its ID, mark it deleted and call Update without a
' transaction. The check-out reports run a joined SQL query and pass it through
' GetNewestDateSubSet, which keeps the newest row per AssetNo. Most failures are logged or shown
' in a message box rather than thrown, so callers get Nothing, False or partial data.
Imports ValtatiaAsset
Imports clsGeneralMethods


Partial Public Class clsDatabaseFunctions

#Region "Communications"


    ''' <summary>
    ''' On failure the error is logged and objDataSet is returned as it stands. That is Nothing if
    ''' constructing the dataset threw, or otherwise whatever Fill loaded before it failed. The
    ''' other Communication and report wrappers below return their results the same way.
    ''' </summary>
    Public Shared Function CommunicationGetAssetTypes() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New vwCommsAssetTypeDataSet
            Dim objDataAdapter As New vwCommsAssetTypeDataAdapter
            objDataAdapter.Fill(objDataSet)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet

    End Function

    ''' <summary>
    ''' The four codes go to the view adapter's Fill in parameter order, followed by a fixed False.
    ''' No code is checked or trimmed here, so how an empty code filters is up to the adapter.
    ''' </summary>
    Public Shared Function CommunicationGetAsset(ByVal strSiteCode As String, _
                                          ByVal strLocationCode As String, _
                                          ByVal strDepartmentCode As String, _
                                          ByVal strAssetTypeCode As String) As DataSet
        Dim objDataSet As DataSet



        Try
            objDataSet = New vwCommsAssetDataSet
            Dim objDataAdapter As New vwCommsAssetDataAdapter
            objDataAdapter.Fill(objDataSet, strSiteCode, strLocationCode, strDepartmentCode, strAssetTypeCode, False)


        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function


    Public Shared Function CommunicationGetContacts() As DataSet
        ' Unlike its neighbours, this method creates the dataset before the Try. A failing Fill
        ' therefore returns an empty or partly filled typed dataset rather than Nothing.
        Dim objDataSet As New vwCommsContactsDataSet

        Try
            Dim objDataAdapter As New vwCommsContactsDataAdapter
            objDataAdapter.Fill(objDataSet)


        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet

    End Function

    Public Shared Function CommunicationGetDepartments() As DataSet
        Dim objDataSet As DataSet

        Try

            ' Reuses the desktop department lookup with an empty filter, so any exception it lets
            ' through is logged here instead of reaching the handheld export.
            objDataSet = clsDatabaseFunctions.DepartmentGetDataset("")

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function CommunicationGetUsers() As DataSet
        Dim objDataSet As DataSet

        Try
            ' By UsersGetDataset's contract, the two empty texts apply no name or second filter,
            ' and True is passed as the active flag.
            objDataSet = clsDatabaseFunctions.UsersGetDataset("", "", True)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function

    ''' <summary>
    ''' Like the department, user, condition and reason exports, this only wraps an existing
    ''' GetDataset method so that a failure is logged and the caller receives Nothing.
    ''' </summary>
    Public Shared Function CommunicationGetCategory() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = clsDatabaseFunctions.AssetCategoryGetDataset("", True)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function CommunicationGetCondition() As DataSet
        Dim objDataSet As DataSet


        Try
            objDataSet = clsDatabaseFunctions.ConditionGetDataset("", True)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function CommunicationGetReason() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = clsDatabaseFunctions.ReasonsGetDataset("")

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function


#End Region

#Region "Checked Out Reports"

    ''' <summary>
    ''' Lists every transaction with TransactionTypeNo 3 whose assigned type contains Customer, for
    ''' companies whose name contains strCompanyName anywhere. An empty name gives LIKE '%%', which
    ''' matches every company with a non-null name. The inner joins drop transactions lacking an
    ''' asset, asset type, contact or company. Several rows per asset can come back;
    ''' ReportCheckOutCustomer reduces them.
    ''' </summary>
    Public Shared Function GetCheckOutCustomer(ByVal strCompanyName As String) As DataSet
        Dim objDataSet As DataSet = Nothing
        Dim strSQL As String
        ' Replace doubles each single quote so that a company name containing an apostrophe stays
        ' inside the quoted LIKE pattern. Percent and underscore characters in the name still act
        ' as LIKE wildcards.
        strSQL = "SELECT     dbo.eaTransaction.TransactionDate, dbo.eaTransaction.TransactionComments," & _
                "dbo.eaAssetType.AssetTypeDescription, dbo.eaAsset.AssetNo" & _
                " FROM         dbo.eaAsset INNER JOIN" & _
                " dbo.eaTransaction ON dbo.eaAsset.AssetID = dbo.eaTransaction.AssetID INNER JOIN" & _
                " dbo.eaTransactionTypes ON dbo.eaTransaction.TransactionTypeID = dbo.eaTransactionTypes.TransactionTypeID INNER JOIN" & _
                " dbo.xContacts ON dbo.eaTransaction.ContactID = dbo.xContacts.ContactID INNER JOIN" & _
                " dbo.xCompanies ON dbo.xContacts.CompanyID = dbo.xCompanies.CompanyID INNER JOIN" & _
                " dbo.eaAssetType ON dbo.eaAsset.AssetTypeID = dbo.eaAssetType.AssetTypeID" & _
                " WHERE     (dbo.eaTransactionTypes.TransactionTypeNo = 3) AND (dbo.eaTransaction.TransactionAssignedType LIKE '%Customer%')" & _
                " AND (dbo.xCompanies.CompanyName LIKE '%" + Replace(strCompanyName, "'", "''") + "%')"

        Try
            objDataSet = returnSQLDataset(strSQL, "Item")
        Catch ex As Exception
            ' This path shows a message box instead of calling LogError, and objDataSet stays
            ' Nothing. GetNewestDateSubSet then turns that into an empty result.
            MessageBox.Show("Error Getting Item")
        End Try
        Return objDataSet
    End Function

    ''' <summary>
    ''' Same shape as GetCheckOutCustomer, but limited to contacts of the company whose ID is
    ''' ApplicationVariables.gInternalCompanyID, with strContactCode matched anywhere in
    ''' ContactCode. It also returns the contact's ID and names, which GetNewestDateSubSet later
    ''' leaves out.
    ''' </summary>
    Public Shared Function GetCheckOutEmployee(ByVal strContactCode As String) As DataSet
        Dim objDataSet As DataSet = Nothing
        Dim strSQL As String
        ' The contact code gets the same quote doubling as the customer query, while the internal
        ' company ID is joined into the text unquoted.
        strSQL = "SELECT dbo.eaTransaction.TransactionDate, dbo.eaTransaction.TransactionComments," & _
                                "dbo.eaAsset.AssetNo, dbo.eaAssetType.AssetTypeDescription, dbo.xContacts.ContactID," & _
                                "dbo.xContacts.ContactFirstName, dbo.xContacts.ContactLastName" & _
                                " FROM dbo.eaTransaction INNER JOIN" & _
                                " dbo.eaTransactionTypes ON dbo.eaTransaction.TransactionTypeID = dbo.eaTransactionTypes.TransactionTypeID INNER JOIN" & _
                                " dbo.xContacts ON dbo.eaTransaction.ContactID = dbo.xContacts.ContactID INNER JOIN" & _
                                " dbo.eaAsset ON dbo.eaTransaction.AssetID = dbo.eaAsset.AssetID INNER JOIN" & _
                                " dbo.eaAssetType ON dbo.eaAsset.AssetTypeID = dbo.eaAssetType.AssetTypeID INNER JOIN" & _
                                " dbo.xCompanies ON dbo.xContacts.CompanyID = dbo.xCompanies.CompanyID" & _
                                " WHERE((dbo.eaTransactionTypes.TransactionTypeNo = '3') AND (dbo.xCompanies.CompanyID = " & ApplicationVariables.gInternalCompanyID & _
                                ") AND (dbo.xContacts.ContactCode LIKE '%" & Replace(strContactCode, "'", "''") & "%'))"


        Try
            objDataSet = returnSQLDataset(strSQL, "Item")
        Catch ex As Exception
            MessageBox.Show("Error Getting Item")
        End Try
        Return objDataSet
    End Function

    ''' <summary>
    ''' Collapses the customer query to one row per asset. If GetCheckOutCustomer returns Nothing,
    ''' GetNewestDateSubSet catches the resulting error and still returns its empty four-column
    ''' dataset.
    ''' </summary>
    Public Shared Function ReportCheckOutCustomer(ByVal strCompanyName As String) As DataSet
        Dim objDataSet As DataSet
        Try
            Dim objLargeDataSet As DataSet = GetCheckOutCustomer(strCompanyName)
            objDataSet = GetNewestDateSubSet(objLargeDataSet)

        Catch ex As Exception
            LogError("Error ReportCheckOutCompany" + ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function ReportCheckOutEmployee(ByVal strContactCode As String) As DataSet
        ' Both datasets start as new instances and objDataSet is only replaced by
        ' GetNewestDateSubSet's result, so this method never returns Nothing, even when the query
        ' fails.
        Dim objDataSet As New DataSet
        Dim objLargeDataSet As New DataSet
        Try
            objLargeDataSet = GetCheckOutEmployee(strContactCode)
            objDataSet = GetNewestDateSubSet(objLargeDataSet)


        Catch ex As Exception
            LogError("Error ReportCheckOutEmployee" + ex.Message)
        End Try

        Return objDataSet
    End Function

    ''' <summary>
    ''' Builds a fresh dataset with one table of AssetNo, AssetTypeDescription, TransactionComments
    ''' and TransactionDate. For each AssetNo, in order of first appearance, it imports the row that
    ''' ReturnLatestRow picks as newest. Example: input rows A1 day 1, B7 day 2, A1 day 5 give A1
    ''' day 5, then B7 day 2. The ByRef parameter is only read, never reassigned.
    ''' </summary>
    Public Shared Function GetNewestDateSubSet(ByRef dsLargeDataSet As DataSet) As DataSet
        Dim objDataSet As New DataSet
        Dim objDataTable As New DataTable
        Dim strAssetNo As String = ""
        Dim objNewRow As DataRow
        Dim objRow As DataRow
        Dim strCheck As String
        ' strAssetNo is used here only for its String type; the loop overwrites it.
        objDataTable.Columns.Add("AssetNo", strAssetNo.GetType())
        objDataTable.Columns.Add("AssetTypeDescription", strAssetNo.GetType())
        objDataTable.Columns.Add("TransactionComments", strAssetNo.GetType())
        objDataTable.Columns.Add("TransactionDate", GetType(Date))
        ' The table is added before the loop so that checkIfInDataSetAlready and ImportRow both
        ' work on Tables(0) of the result.
        objDataSet.Tables.Add(objDataTable)

        strCheck = ""
        Try
            ' Every input row is visited, but only the first occurrence of an AssetNo causes a
            ' ReturnLatestRow scan. Both helpers scan their tables linearly, so the running time
            ' grows roughly with the square of the row count.
            For Each objRow In dsLargeDataSet.Tables(0).Rows
                ' CStr throws on a DBNull AssetNo. The catch below then ends the whole loop,
                ' keeping only the rows imported so far.
                strAssetNo = CStr(objRow.Item("AssetNo"))

                If checkIfInDataSetAlready(objDataSet, strAssetNo) = False Then
                    objNewRow = ReturnLatestRow(dsLargeDataSet, strAssetNo)
                    ' ImportRow copies the source row into this table, so the result holds only
                    ' the four columns defined above, and the input dataset keeps its rows.
                    objDataSet.Tables(0).ImportRow(objNewRow)
                End If

            Next


        Catch ex As Exception
            ' Reached on a Nothing input, an input with no tables or a failed cast; the dataset is
            ' returned with whatever rows were imported before the error, possibly none.
            LogError("Error ReportCheckOutCompany" + ex.Message)
        End Try


        Return objDataSet

    End Function

    ''' <summary>
    ''' Scans every row of the first table and returns True if any AssetNo equals strAssetNo; the
    ''' loop keeps going after a match. The String-to-Object comparison is resolved at run time. On
    ''' an error the value found so far is logged and returned.
    ''' </summary>
    Public Shared Function checkIfInDataSetAlready(ByRef dsReturnDataSet As DataSet, ByVal strAssetNo As String) As Boolean
        Dim objRow As DataRow
        Dim bolReturn As Boolean = False

        Try

            For Each objRow In dsReturnDataSet.Tables(0).Rows
                If strAssetNo = objRow.Item("AssetNo") Then
                    bolReturn = True
                End If
            Next
        Catch ex As Exception
            LogError("Error checkIfInDataSetAlready" + ex.Message)
        End Try

        Return bolReturn
    End Function

    ''' <summary>
    ''' Returns the row with the newest TransactionDate among rows whose AssetNo equals strAssetNo.
    ''' On equal dates the earlier row wins, because the test is strictly greater. The seed is read
    ''' before the Try and throws on an empty table. GetNewestDateSubSet only calls this while
    ''' iterating existing rows, so it always passes a non-empty table.
    ''' </summary>
    Public Shared Function ReturnLatestRow(ByRef dsLargeDataSet As DataSet, ByVal strAssetNo As String) As DataRow

        Dim datMaxDate As Date = CDate(dsLargeDataSet.Tables(0).Rows(0).Item("TransactionDate"))
        Dim objRow As DataRow
        Dim lngCounter As Long = 0
        ' Stays 0 when no row matches, so an unknown AssetNo yields the table's first row rather
        ' than Nothing.
        Dim lngDefined As Long = 0
        Dim bolFound As Boolean = False
        Try

            For Each objRow In dsLargeDataSet.Tables(0).Rows
                If objRow.Item("AssetNo") = strAssetNo Then
                    ' bolFound lets the first matching row win outright, so the seed from row 0,
                    ' which may belong to another asset with a later date, cannot hide this
                    ' asset's rows. Example: row 0 is B7 day 9 and A1 has days 1 and 5; A1 day 1
                    ' is taken first, then day 5 replaces it.
                    If Not bolFound OrElse objRow.Item("TransactionDate") > datMaxDate Then
                        bolFound = True
                        lngDefined = lngCounter
                        datMaxDate = CDate(objRow.Item("TransactionDate"))

                    End If
                End If
                ' Counts every row, matching or not, so lngDefined is an index into the whole
                ' table.
                lngCounter += 1
            Next

            ' objRow is reused to hold the chosen row, which is the input table's own DataRow
            ' object rather than a copy.
            objRow = dsLargeDataSet.Tables(0).Rows(lngDefined)

        Catch ex As Exception
            LogError("Error ReturnLatestRow" + ex.Message)
        End Try
        Return objRow
    End Function

#End Region

#Region "Reports - Maintenance and Audit"

    ''' <summary>
    ''' strAssetNo goes unchanged to the view adapter, which does the filtering. The two audit
    ''' wrappers below differ only in their view and their arguments.
    ''' </summary>
    Public Shared Function ReportMaintenanceByAsset(ByVal strAssetNo As String) As DataSet
        Dim objDataSet As DataSet

        Try

            objDataSet = New vwReportMaintenaceByAssetDataSet
            Dim objDataAdapter As New vwReportMaintenaceByAssetDataAdapter
            objDataAdapter.Fill(objDataSet, strAssetNo)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function ReportAuditByAsset(ByVal strAssetNo As String) As DataSet
        Dim objDataSet As DataSet

        Try

            objDataSet = New vwReportAuditByAssetDataSet
            Dim objDataAdapter As New vwReportAuditByAssetDataAdapter
            objDataAdapter.Fill(objDataSet, strAssetNo)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function ReportAuditBySiteAndLocation(ByVal strAssetNo As String, ByVal strLocationName As String, _
                                                         ByVal strSiteName As String, ByVal strTransactionTypeNo As String, _
                                                         ByVal dateStartDate As Date, ByVal dateEndDate As Date) As DataSet
        Dim objDataSet As DataSet

        Try

            objDataSet = New vwReportAuditBySiteAndLocationDataSet
            Dim objDataAdapter As New vwReportAuditBySiteAndLocationDataAdapter
            ' Fill takes location and site before the asset number, an order unlike this method's
            ' parameters; keep that mapping when changing either signature.
            objDataAdapter.Fill(objDataSet, strLocationName, strSiteName, strAssetNo, strTransactionTypeNo, dateStartDate, dateEndDate)

        Catch ex As Exception
            LogError("Error " + ex.Message)
        End Try

        Return objDataSet
    End Function
#End Region

#Region "Users"

    ''' <summary>
    ''' The users as vwUsers lists them for a user name, its second filter and the active flag;
    ''' empty texts list all.
    ''' </summary>
    Public Shared Function UsersGetDataset(ByVal strUserName As String, ByVal strFilter As String, ByVal boolIsActive As Boolean) As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New vwUsersDataSet
            Dim objDataAdapter As New vwUsersDataAdapter
            objDataAdapter.Fill(objDataSet, strUserName, strFilter, boolIsActive)

        Catch ex As Exception
            LogError("UsersGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

    ''' <summary>
    ''' Every privilege: 0 PrivilegeID, 1 PrivilegeLevel, 2 PrivilegeDescription.
    ''' </summary>
    Public Shared Function PrivilegeGetDataset() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New xPrivilegeDataSet
            Dim objDataAdapter As New xPrivilegeDataAdapter
            objDataAdapter.Fill(objDataSet)

        Catch ex As Exception
            LogError("PrivilegeGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

    ''' <summary>
    ''' Adds one xUsers row, sends it with Update, and commits only after Update returns. Any
    ''' exception skips Commit, is logged and gives False. Finally disposes the dataset and the
    ''' transaction on both paths.
    ''' </summary>
    Public Shared Function UsersInsert(ByVal strUserName As String, ByVal strPassword As String, ByVal boolIsActive As Boolean, ByVal intPrivilegeID As Long) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New xUsersDataSet
        Dim adp As New xUsersDataAdapter

        Try
            ds.xUsers.AddxUsersRow(strUserName, strPassword, boolIsActive, intPrivilegeID)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("UsersInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

    ''' <summary>
    ''' Returns False when the ID has no user.
    ''' </summary>
    Public Shared Function UsersUpdate(ByVal intUserID As Long, ByVal strUserName As String, ByVal strPassword As String, ByVal boolIsActive As Boolean, ByVal intPrivilegeID As Long) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New xUsersDataSet
        Dim adp As New xUsersDataAdapter

        Try
            adp.Fill(ds, intUserID)
            ds.xUsers(0).UserName = strUserName
            ds.xUsers(0).UserPassword = strPassword
            ds.xUsers(0).UserIsActive = boolIsActive
            ds.xUsers(0).PrivilegeID = intPrivilegeID
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("UsersUpdate " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

#End Region

#Region "Mobile - New Location"

    ''' <summary>
    ''' Stages a location code the handheld created, with the ID of its site (-1 when the site
    ''' name was not found).
    ''' </summary>
    Public Shared Function MobileLocationInsert(ByVal strLocationCode As String, ByVal intSiteID As Long) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileNewLocationDataSet
        Dim adp As New eaMobileNewLocationDataAdapter

        Try
            ' intSiteID is stored as given, including -1, so a location whose site was not found
            ' is still staged and later lists through the LEFT JOIN below.
            ds.eaMobileNewLocation.AddeaMobileNewLocationRow(strLocationCode, intSiteID)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileLocationInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

    ''' <summary>
    ''' Fills the staged row by its ID, marks it deleted and sends the delete with Update, without a
    ''' DeklaritTransaction. An unknown ID makes the (0) index throw, which is logged and returns
    ''' False. The other Mobile delete methods follow this same shape.
    ''' </summary>
    Public Shared Function MobileLocationDelete(ByVal intMobileNewLocationID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileNewLocationDataSet
        Dim adp As New eaMobileNewLocationDataAdapter
        Try
            adp.Fill(ds, intMobileNewLocationID)

            ds.eaMobileNewLocation(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileLocationDelete " & ex.Message)
        End Try
        Return bolReturn
    End Function

    ''' <summary>
    ''' Three columns: 0 MobileNewLocationCode, 1 SiteName (DBNull when the site is unknown),
    ''' 2 MobileNewLocationID, the key MobileLocationDelete takes.
    ''' </summary>
    Public Shared Function LocationMobileGetDataset() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New DataSet
            ' The statement has no WHERE clause, so every staged location is listed on each call.
            FillSelect(objDataSet, "SELECT eaMobileNewLocation.MobileNewLocationCode, eaSite.SiteName, eaMobileNewLocation.MobileNewLocationID" & _
                       " FROM eaMobileNewLocation LEFT JOIN eaSite ON eaMobileNewLocation.SiteID = eaSite.SiteID")

        Catch ex As Exception
            LogError("LocationMobileGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

#End Region

#Region "Mobile - New Asset Type"

    ''' <summary>
    ''' Stages an asset type the handheld created; the category is the desktop's AssetCategoryID,
    ''' which the handheld got from the category export.
    ''' </summary>
    Public Shared Function AssetTypeMobileInsert(ByVal strAssetTypeCode As String, ByVal strAssetTypeDescription As String, ByVal intCODuration As Integer, ByVal intCategoryID As Long) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileNewAssetTypeDataSet
        Dim adp As New eaMobileNewAssetTypeDataAdapter

        Try
            ' intCategoryID is not looked up here. An ID with no matching category is still staged
            ' and lists with a DBNull category description through the LEFT JOIN in
            ' AssetTypeMobileGetDataset.
            ds.eaMobileNewAssetType.AddeaMobileNewAssetTypeRow(strAssetTypeCode, strAssetTypeDescription, intCODuration, intCategoryID)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("AssetTypeMobileInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

    Public Shared Function MobileAssetTypeDelete(ByVal intMobileNewAssetTypeID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileNewAssetTypeDataSet
        Dim adp As New eaMobileNewAssetTypeDataAdapter
        Try
            adp.Fill(ds, intMobileNewAssetTypeID)

            ds.eaMobileNewAssetType(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileAssetTypeDelete " & ex.Message)
        End Try
        Return bolReturn
    End Function

    ''' <summary>
    ''' Five columns: 0 code, 1 description, 2 check-out duration, 3 the category's description,
    ''' 4 MobileNewAssetTypeID, the key MobileAssetTypeDelete takes. Code and description match
    ''' from their start; empty texts list all.
    ''' </summary>
    Public Shared Function AssetTypeMobileGetDataset(ByVal strAssetTypeCode As String, ByVal strAssetTypeDescription As String) As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New DataSet
            ' Unlike the check-out queries, the filters travel as the values @p0 and @p1 instead
            ' of being joined into the SQL text, so no quote doubling is needed. Percent or
            ' underscore typed into them still act as LIKE wildcards.
            FillSelect(objDataSet, "SELECT eaMobileNewAssetType.MobileNewAssetTypeCode, eaMobileNewAssetType.MobileNewAssetTypeDescription, eaMobileNewAssetType.MobileNewAssetTypeCODuration," & _
                       " eaAssetCategory.AssetCategoryDescription, eaMobileNewAssetType.MobileNewAssetTypeID" & _
                       " FROM eaMobileNewAssetType LEFT JOIN eaAssetCategory ON eaMobileNewAssetType.AssetCategoryID = eaAssetCategory.AssetCategoryID" & _
                       " WHERE eaMobileNewAssetType.MobileNewAssetTypeCode LIKE CONCAT(@p0, '%') AND eaMobileNewAssetType.MobileNewAssetTypeDescription LIKE CONCAT(@p1, '%')", _
                       strAssetTypeCode, strAssetTypeDescription)

        Catch ex As Exception
            LogError("AssetTypeMobileGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

#End Region

#Region "Mobile - Edit Asset"

    ''' <summary>
    ''' Stages an asset the handheld edited, by its codes as the handheld holds them.
    ''' </summary>
    Public Shared Function AssetMobileInsert(ByVal strAssetNo As String, ByVal strAssetTypeCode As String, ByVal strSiteCode As String, ByVal strLocationCode As String, _
                                             ByVal strDescription As String, ByVal strSerialNo As String, ByVal strDepartmentCode As String) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileEditAssetDataSet
        Dim adp As New eaMobileEditAssetDataAdapter

        Try
            ' No code is checked against the desktop tables here; every value is staged as text
            ' exactly as the handheld sent it.
            ds.eaMobileEditAsset.AddeaMobileEditAssetRow(strAssetNo, strAssetTypeCode, strSiteCode, strLocationCode, strDescription, strSerialNo, strDepartmentCode)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("AssetMobileInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

    Public Shared Function MobileAssetDelete(ByVal intMobileEditAssetID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileEditAssetDataSet
        Dim adp As New eaMobileEditAssetDataAdapter
        Try
            adp.Fill(ds, intMobileEditAssetID)

            ds.eaMobileEditAsset(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileAssetDelete " & ex.Message)
        End Try
        Return bolReturn
    End Function

    ''' <summary>
    ''' The staged assets in eaMobileEditAsset's column order: 0 ID, 1 AssetNo, 2 type code, 3 site,
    ''' 4 location, 5 description, 6 serial number, 7 department. An empty AssetNo lists all.
    ''' </summary>
    Public Shared Function AssetMobileGetDataset(ByVal strAssetNo As String) As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New eaMobileEditAssetDataSet
            ' Matches the asset number exactly, unlike the prefix match in
            ' AssetTypeMobileGetDataset.
            FillSelect(objDataSet, "SELECT * FROM eaMobileEditAsset WHERE (@p0 = '' OR MobileEditAssetNo = @p0)", strAssetNo)

        Catch ex As Exception
            LogError("AssetMobileGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

#End Region

#Region "Mobile - Move"

    ''' <summary>
    ''' The rows come from the vwMobileMove view, filtered on strAssetNo by its adapter, not
    ''' directly from the eaMobileMove table that MobileMoveInsert writes.
    ''' </summary>
    Public Shared Function MobileMoveGetDataset(ByVal strAssetNo As String) As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New vwMobileMoveDataSet
            Dim objDataAdapter As New vwMobileMoveDataAdapter
            objDataAdapter.Fill(objDataSet, strAssetNo)

        Catch ex As Exception
            LogError("MobileMoveGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

    Public Shared Function MobileMoveInsert(ByVal strAssetNo As String, _
                                          ByVal strSiteCode As String, _
                                          ByVal strLocationCode As String) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileMoveDataSet
        Dim adp As New eaMobileMoveDataAdapter

        Try
            ' The generated row method takes location before site, the reverse of this method's
            ' parameters; keep the arguments in this order.
            ds.eaMobileMove.AddeaMobileMoveRow(strAssetNo, strLocationCode, strSiteCode)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileMoveInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn

    End Function

    ''' <summary>
    ''' An ID with no staged move makes eaMobileMove(0) throw, which is logged and returns False;
    ''' nothing is deleted then.
    ''' </summary>
    Public Shared Function MobileMoveDelete(ByVal intMobileMoveID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileMoveDataSet
        Dim adp As New eaMobileMoveDataAdapter
        Try
            adp.Fill(ds, intMobileMoveID)

            ds.eaMobileMove(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileMoveDelete " & ex.Message)
        End Try
        Return bolReturn


    End Function

#End Region

#Region "Mobile - Dispose"

    Public Shared Function MobileDisposeInsert(ByVal strAssetNo As String, ByVal intReasonID As Long) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileDisposeDataSet
        Dim adp As New eaMobileDisposeDataAdapter

        Try
            ' intReasonID is staged as given, with no check against the reasons that
            ' CommunicationGetReason exports.
            ds.eaMobileDispose.AddeaMobileDisposeRow(strAssetNo, intReasonID)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileDisposeInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn

    End Function

    Public Shared Function MobileDisposeDelete(ByVal intMobileDisposeID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileDisposeDataSet
        Dim adp As New eaMobileDisposeDataAdapter
        Try
            adp.Fill(ds, intMobileDisposeID)

            ds.eaMobileDispose(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileDisposeDelete " & ex.Message)
        End Try
        Return bolReturn


    End Function

    ''' <summary>
    ''' Fill is called without a key, so the listing is whatever the adapter's parameterless Fill
    ''' returns for the staging table.
    ''' </summary>
    Public Shared Function MobileDisposeGetDataset() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New eaMobileDisposeDataSet
            Dim objDataAdapter As New eaMobileDisposeDataAdapter
            objDataAdapter.Fill(objDataSet)

        Catch ex As Exception
            LogError("MobileDisposeGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function
#End Region

#Region "Mobile - Check Out"

    Public Shared Function MobileCheckOutInsert(ByVal strAssetNo As String, ByVal intContactId As Long, ByVal dateCheckedOutTill As Date) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileCheckOutDataSet
        Dim adp As New eaMobileCheckOutDataAdapter

        Try
            ' The row method takes the contact ID first, then the asset number and the end date,
            ' which differs from this method's parameter order.
            ds.eaMobileCheckOut.AddeaMobileCheckOutRow(intContactId, strAssetNo, dateCheckedOutTill)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileCheckOutInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn

    End Function

    ''' <summary>
    ''' Same delete pattern as MobileLocationDelete; a missing ID is logged and gives False.
    ''' </summary>
    Public Shared Function MobileCheckOutDelete(ByVal intMobileCheckOutID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileCheckOutDataSet
        Dim adp As New eaMobileCheckOutDataAdapter
        Try
            adp.Fill(ds, intMobileCheckOutID)

            ds.eaMobileCheckOut(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileCheckOutDelete " & ex.Message)
        End Try
        Return bolReturn
    End Function

    Public Shared Function MobileCheckOutGetDataset() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New eaMobileCheckOutDataSet
            Dim objDataAdapter As New eaMobileCheckOutDataAdapter
            objDataAdapter.Fill(objDataSet)

        Catch ex As Exception
            LogError("MobileCheckOutGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

#End Region

#Region "Mobile - Check In"

    Public Shared Function MobileCheckInInsert(ByVal strAssetNo As String) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileCheckInDataSet
        Dim adp As New eaMobileCheckInDataAdapter

        Try
            ' Only the asset number is staged, and this method does no duplicate check, so two
            ' calls for one asset add two rows.
            ds.eaMobileCheckIn.AddeaMobileCheckInRow(strAssetNo)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileCheckInInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

    Public Shared Function MobileCheckInDelete(ByVal intMobileCheckInID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileCheckInDataSet
        Dim adp As New eaMobileCheckInDataAdapter
        Try
            adp.Fill(ds, intMobileCheckInID)

            ds.eaMobileCheckIn(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileCheckInDelete " & ex.Message)
        End Try
        Return bolReturn
    End Function

    Public Shared Function MobileCheckInGetDataset() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New eaMobileCheckInDataSet
            Dim objDataAdapter As New eaMobileCheckInDataAdapter
            objDataAdapter.Fill(objDataSet)

        Catch ex As Exception
            LogError("MobileCheckInGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

#End Region

#Region "Mobile - Audit"

    Public Shared Function MobileAuditInsert(ByVal strAssetNo As String, ByVal intAuditTypeID As Long, ByVal strSiteCode As String, ByVal strLocationCode As String) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileAuditDataSet
        Dim adp As New eaMobileAuditDataAdapter

        Try
            ' Site and location are staged as codes while the audit type is an ID. Unlike
            ' MobileMoveInsert, this row method takes site before location, matching the
            ' parameters.
            ds.eaMobileAudit.AddeaMobileAuditRow(strAssetNo, intAuditTypeID, strSiteCode, strLocationCode)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileAuditInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

    Public Shared Function MobileAuditDelete(ByVal intMobileAuditID As Long) As Boolean
        Dim bolReturn As Boolean = True
        Dim ds As New eaMobileAuditDataSet
        Dim adp As New eaMobileAuditDataAdapter
        Try
            adp.Fill(ds, intMobileAuditID)

            ds.eaMobileAudit(0).Delete()
            adp.Update(ds)

        Catch ex As Exception
            bolReturn = False
            LogError("MobileAuditDelete " & ex.Message)
        End Try
        Return bolReturn
    End Function

    ''' <summary>
    ''' Lists staged audits through the adapter's parameterless Fill. A failure is logged and
    ''' returns Nothing or a partly filled dataset.
    ''' </summary>
    Public Shared Function MobileAuditGetDataset() As DataSet
        Dim objDataSet As DataSet

        Try
            objDataSet = New eaMobileAuditDataSet
            Dim objDataAdapter As New eaMobileAuditDataAdapter
            objDataAdapter.Fill(objDataSet)

        Catch ex As Exception
            LogError("MobileAuditGetDataset " & ex.Message)
        End Try

        Return objDataSet
    End Function

#End Region

#Region "Mobile - Maintenance"

    ''' <summary>
    ''' Stages one maintenance record with the completion date, condition ID and contact ID as
    ''' given. As in the other inserts, Commit runs only after Update succeeds, and any exception is
    ''' logged and returns False.
    ''' </summary>
    Public Shared Function MobileMaintenanceInsert(ByVal strAssetNo As String, ByVal strNotes As String, ByVal dateCompleted As Date, ByVal intConditionID As Long, ByVal intContactID As Long) As Boolean
        Dim bolReturn As Boolean
        Dim objTran As New DeklaritTransaction
        Dim ds As New eaMobileMaintenanceDataSet
        Dim adp As New eaMobileMaintenanceDataAdapter

        Try
            ds.eaMobileMaintenance.AddeaMobileMaintenanceRow(strAssetNo, strNotes, dateCompleted, intConditionID, intContactID)
            adp.Update(ds)
            objTran.Commit()
            bolReturn = True

        Catch ex As Exception
            bolReturn = False
            LogError("MobileMaintenanceInsert " & ex.Message)
        Finally
            ds.Dispose()
            objTran.Dispose()
        End Try

        Return bolReturn
    End Function

#End Region

End Class
