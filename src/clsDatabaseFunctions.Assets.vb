' Shared data-access functions for asset records and the tables around them: transactions,
' transaction types, reasons, assets, asset types, categories, discrepancies, discrepancy
' statuses, missing stock, and the location and site lists for communication. Reads build a typed
' or plain dataset and fill it in one of two ways: through a generated adapter keyed by ID or view
' parameters, or through FillSelect with the values bound to @p0 and @p1. Writes create a
' transaction object, then either add a row to an empty dataset or fill one row by ID and edit it,
' call the adapter's Update, and then Commit, disposing both in Finally. No function lets an
' exception escape: each logs through LogError and returns a default such as 0, -1, "", False, or
' whatever dataset it holds. Number and name lookups turn what the user types into the IDs the
' insert and update functions take.
Imports ValtatiaAsset
Partial Public Class clsDatabaseFunctions

#Region "eaTransaction Functions"

    ''' <summary>
    ''' Maps a transaction type number to its ID by loading every type with an empty description and
    ''' scanning the rows in memory. If no row has the number, or loading fails, the result is 0. If
    ''' several rows share a number, the last one wins, because the loop never exits early. For
    ''' example, with rows (No 2, ID 7) and (No 5, ID 9), passing 5 returns 9.
    ''' </summary>
    Public Shared Function getTransactionTypeID(ByVal intTransactionNo As Long) As Long
        Dim ds As DataSet
        Dim rowTran As DataRow
        Dim lngTransactionTypeID As Long = 0
        Try
            ds = TransactionTypeGetDataset("")
            For Each rowTran In ds.Tables(0).Rows
                ' This is a late-bound comparison of a Long with the row's Object value, so it is
                ' numeric only if the column holds a number.
                If intTransactionNo = rowTran("TransactionTypeNo") Then
                    lngTransactionTypeID = rowTran("TransactionTypeID")
                End If
            Next
        Catch ex As Exception
            LogError("Error " & ex.Message)
        End Try
        Return lngTransactionTypeID
    End Function

    ''' <summary>
    ''' Lists every transaction for one asset from the all-types view. The ID is narrowed to Integer
    ''' for the adapter, so an ID above Integer.MaxValue throws inside the Try and is logged.
    ''' </summary>
    Public Shared Function TransactionGetDatasetAllTypes(ByVal intAssetId As Long) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.vwTransactionAllTypesDataSet
            Dim vwTransactionAllTypesDataAdapter1 As New ValtatiaAsset.vwTransactionAllTypesDataAdapter
            ' If Fill throws, the dataset created on the line above is still returned, with
            ' whatever rows it had received.
            vwTransactionAllTypesDataAdapter1.Fill(CType(dataSet1, ValtatiaAsset.vwTransactionAllTypesDataSet), CInt(intAssetId))
        Catch ex As Exception
            LogError("TransactionGetDatasetAllTypes " & ex.Message)
        End Try
        Return dataSet1
    End Function
    ''' <summary>
    ''' Same as TransactionGetDatasetAllTypes, but the view adapter also filters on the type ID.
    ''' Both IDs are narrowed to Integer.
    ''' </summary>
    Public Shared Function TransactionGetDataset(ByVal intTypeID As Long, ByVal intAssetId As Long) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.vwTransactionByTypeDataSet
            Dim vwTransactionByTypeDataAdapter1 As New ValtatiaAsset.vwTransactionByTypeDataAdapter
            ' The argument order is type first and asset second, matching the adapter's Fill
            ' signature, not the method's own parameter names.
            vwTransactionByTypeDataAdapter1.Fill(CType(dataSet1, ValtatiaAsset.vwTransactionByTypeDataSet), CInt(intTypeID), CInt(intAssetId))
        Catch ex As Exception
            LogError("TransactionGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function
    ''' <summary>
    ''' Loads one transaction row by ID into a typed dataset. An unknown ID leaves the table empty
    ''' rather than throwing. Errors are logged under the TransactionGetDataset label.
    ''' </summary>
    Public Shared Function TransactionGetSingleDataset(ByVal intTransactionID As Long) As DataSet
        Dim ds As New eaTransactionDataSet
        Dim da As New eaTransactionDataAdapter
        Try
            da.Fill(ds, intTransactionID)
        Catch ex As Exception
            LogError("TransactionGetDataset " & ex.Message)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Adds one transaction row and saves it, returning True only when both the save and the commit
    ''' succeed. Cost and assigned-to are passed as Long but stored as Integer, and an overflow
    ''' there lands in the Catch and returns False.
    ''' </summary>
    Public Shared Function TransactionInsert(ByVal intTypeID As Long, ByVal dateTransactionDate As DateTime, ByVal intLocationToID As Long, ByVal intLocationFromID As Long, ByVal intAssetID As Long, ByVal intUserID As Long, ByVal intReasonID As Long, ByVal strComments As String, ByVal intCost As Long, ByVal intAssignedTo As Long, ByVal strPO As String, ByVal strInvoice As String, ByVal strAssignedType As String, ByVal intContactID As Long) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaTransactionDataSet
        Dim da As New eaTransactionDataAdapter
        Dim strSQL As String
        Try
            ' Only type ID 3 takes this path. It first clears the current flag on the asset's
            ' other transactions through a separate SQL call, so at most one row per asset is left
            ' with the flag set after this insert.
            If intTypeID = 3 Then
                'need to mark any existing current transactions as NOT current
                strSQL = "UPDATE eaTransaction SET TransactionIsCurrent = 0 WHERE (TransactionIsCurrent = 1) AND (AssetID = " & intAssetID & ")"
                ' This statement runs through clsGeneralMethods, outside the dataset and adapter.
                ' If the later Update fails, the flags already cleared here are not restored by
                ' this method.
                clsGeneralMethods.nonquerySQL(strSQL)
                ' The final True is the only difference from the Else branch, so the new row is
                ' the one marked current for the asset.
                ds.eaTransaction.AddeaTransactionRow(intTypeID, dateTransactionDate, intLocationToID, intLocationFromID, intAssetID, intUserID, intReasonID, strComments, strPO, strInvoice, CInt(intAssignedTo), CInt(intCost), strAssignedType, intContactID, True)
            Else
                ' Every other type is stored with that final flag False, and the asset's existing
                ' rows are left untouched.
                ds.eaTransaction.AddeaTransactionRow(intTypeID, dateTransactionDate, intLocationToID, intLocationFromID, intAssetID, intUserID, intReasonID, strComments, strPO, strInvoice, CInt(intAssignedTo), CInt(intCost), strAssignedType, intContactID, False)
            End If
            ' The order is Update and then Commit. If Update throws, Commit is skipped, the result
            ' is False, and Finally still disposes the dataset and the transaction object.
            da.Update(ds)
            Transaction.Commit()
            TransactionInsert = True
        Catch ex As Exception
            TransactionInsert = False
            LogError("TransactionInsert " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every editable field of an existing transaction. Neither the current flag nor the
    ''' set of current rows is changed, so changing the type to or from 3 does not move the current
    ''' marker.
    ''' </summary>
    Public Shared Function TransactionUpdate(ByVal intTransactionID As Long, ByVal intTypeID As Long, ByVal dateTransactionDate As DateTime, ByVal intLocationToID As Long, ByVal intLocationFromID As Long, ByVal intAssetID As Long, ByVal intUserID As Long, ByVal intReasonID As Long, ByVal strComments As String, ByVal intCost As Long, ByVal intAssignedTo As Long, ByVal strPO As String, ByVal strInvoice As String, ByVal strAssignedType As String, ByVal intContactID As Long) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaTransactionDataSet
        Dim da As New eaTransactionDataAdapter
        Try
            ' With an unknown ID the table stays empty, and the next line throws at row 0. Nothing
            ' is saved and the method returns False.
            da.Fill(ds, intTransactionID)
            ds.eaTransaction(0).TransactionTypeID = intTypeID
            ds.eaTransaction(0).TransactionDate = dateTransactionDate
            ds.eaTransaction(0).TransactionLocationToID = intLocationToID
            ds.eaTransaction(0).TransactionLocationFromID = intLocationFromID
            ds.eaTransaction(0).AssetID = intAssetID
            ds.eaTransaction(0).UserID = intUserID
            ds.eaTransaction(0).ReasonID = intReasonID
            ds.eaTransaction(0).TransactionCost = CInt(intCost)
            ds.eaTransaction(0).TransactionAssignedTo = CInt(intAssignedTo)
            ds.eaTransaction(0).TransactionPO = strPO
            ds.eaTransaction(0).TransactionInvoice = strInvoice
            ds.eaTransaction(0).TransactionAssignedType = strAssignedType
            ds.eaTransaction(0).TransactionComments = strComments
            ds.eaTransaction(0).ContactID = intContactID
            ' Only the fields changed above go to the database. The row's other columns keep the
            ' values loaded by Fill.
            da.Update(ds)
            Transaction.Commit()
            TransactionUpdate = True
        Catch ex As Exception
            TransactionUpdate = False
            LogError("TransactionUpdate " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

#End Region

#Region "eaTransactionTypes and eaReason Functions"

    ''' <summary>
    ''' An empty description lists every type; getTransactionTypeID reads TransactionTypeNo and
    ''' TransactionTypeID from it.
    ''' </summary>
    Public Shared Function TransactionTypeGetDataset(ByVal strDescription As String) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.eaTransactionTypesDataSet
            ' Both @p0 occurrences take the same value, so one argument drives both the "list all"
            ' test and the exact match.
            FillSelect(dataSet1, "SELECT * FROM eaTransactionTypes WHERE (@p0 = '' OR TransactionTypeDescription = @p0)", strDescription)
        Catch ex As Exception
            LogError("TransactionTypeGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    ''' <summary>
    ''' An empty description lists every reason. Combos use ReasonNo as value and ReasonDescription
    ''' as text.
    ''' </summary>
    Public Shared Function ReasonsGetDataset(ByVal strReasonDescription As String) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.eaReasonDataSet
            ' Same pattern as the type lookup. An exact description returns just that reason, and
            ' an empty one returns the whole table.
            FillSelect(dataSet1, "SELECT * FROM eaReason WHERE (@p0 = '' OR ReasonDescription = @p0)", strReasonDescription)
        Catch ex As Exception
            LogError("ReasonsGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    ''' <summary>
    ''' Maps a ReasonNo to its ReasonID, as getTransactionTypeID does for types. No match, or an
    ''' error, returns 0.
    ''' </summary>
    Public Shared Function GetReasonID(ByVal intReasonNo As Long) As Long
        Dim lngReasonID As Long = 0
        Try
            ' If several reasons share the number, the first row returned supplies the ID.
            ' getTransactionTypeID takes the last match instead.
            Dim ds As DataSet = FillSelect(New ValtatiaAsset.eaReasonDataSet, "SELECT * FROM eaReason WHERE ReasonNo = @p0", intReasonNo)
            If ds.Tables(0).Rows.Count > 0 Then lngReasonID = ds.Tables(0).Rows(0)("ReasonID")
        Catch ex As Exception
            LogError("GetReasonID " & ex.Message)
        End Try
        Return lngReasonID
    End Function

    ''' <summary>
    ''' The description of the reason with this ReasonID; "" when there is none.
    ''' </summary>
    Public Shared Function GetReasonDescription(ByVal intReasonID As Long) As String
        Dim strDescription As String = ""
        Dim ds As New eaReasonDataSet
        Dim da As New eaReasonDataAdapter
        Try
            ' An unknown ID leaves the table empty, so row 0 on the next line throws. The error is
            ' logged and the empty default is returned.
            da.Fill(ds, intReasonID)
            strDescription = ds.eaReason(0).ReasonDescription
        Catch ex As Exception
            LogError("GetReasonDescription " & ex.Message)
        End Try
        Return strDescription
    End Function

#End Region

#Region "eaAsset Functions"

    ''' <summary>
    ''' The assets with this whole AssetNo (empty = all) and this disposed flag. Thirty columns,
    ''' AssetNo at 11 so that it is the one frmReportMaintenance leaves visible: 0 AssetID,
    ''' 1 LocationID, 2 DepartmentID, 3 AssetSerialNo, 4 ConditionID, 5 AssetAdditionalInfo,
    ''' 6 MaintenanceID, 7 AssetTypeID, 8 AssetIsDisposed, 9 AssetIsMaintained, 10 AssetIsCheckedOut,
    ''' 11 AssetNo, 12-26 AssetUserDefined1-15, 27 AssetNextMaintenance, 28 AssetDueBackDate, 29 SiteID.
    ''' </summary>
    Public Shared Function AssetGetDataset(ByVal strAssetNo As String, ByVal boolIsDisposed As Boolean) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New DataSet
            ' A plain DataSet is filled, so columns are found only by position. Reorder this
            ' SELECT list only together with the index list in the summary and the screens that
            ' rely on it. boolIsDisposed binds to @p1, so disposed and live assets are never
            ' returned together.
            FillSelect(dataSet1, "SELECT AssetID, LocationID, DepartmentID, AssetSerialNo, ConditionID, AssetAdditionalInfo, MaintenanceID, AssetTypeID, AssetIsDisposed," & _
                       " AssetIsMaintained, AssetIsCheckedOut, AssetNo, AssetUserDefined1, AssetUserDefined2, AssetUserDefined3, AssetUserDefined4, AssetUserDefined5," & _
                       " AssetUserDefined6, AssetUserDefined7, AssetUserDefined8, AssetUserDefined9, AssetUserDefined10, AssetUserDefined11, AssetUserDefined12," & _
                       " AssetUserDefined13, AssetUserDefined14, AssetUserDefined15, AssetNextMaintenance, AssetDueBackDate, SiteID" & _
                       " FROM eaAsset WHERE (@p0 = '' OR AssetNo = @p0) AND AssetIsDisposed = @p1", strAssetNo, boolIsDisposed)
        Catch ex As Exception
            LogError("AssetGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    ''' <summary>
    ''' The site is not passed: it is taken from the location. The asset starts not checked out,
    ''' with no due-back date; the fixed False callers pass is AssetIsDisposed.
    ''' </summary>
    Public Shared Function AssetInsert(ByVal intLocationID As Long, ByVal intDepartmentID As Long, ByVal strSerialNo As String, ByVal intConditionID As Long, ByVal strAdditionalInfo As String, ByVal intMaintenanceID As Long, _
                                       ByVal strUserDefined1 As String, ByVal strUserDefined2 As String, ByVal strUserDefined3 As String, ByVal strUserDefined4 As String, ByVal strUserDefined5 As String, _
                                       ByVal decUserDefined6 As Decimal, ByVal decUserDefined7 As Decimal, ByVal decUserDefined8 As Decimal, ByVal decUserDefined9 As Decimal, ByVal decUserDefined10 As Decimal, _
                                       ByVal dateUserDefined11 As Date, ByVal dateUserDefined12 As Date, ByVal dateUserDefined13 As Date, ByVal dateUserDefined14 As Date, ByVal dateUserDefined15 As Date, _
                                       ByVal strAssetNo As String, ByVal intAssetTypeID As Long, ByVal boolIsDisposed As Boolean, ByVal bytPicture() As Byte, ByVal boolIsMaintained As Boolean, ByVal dateNextMaintenance As Date) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetDataSet
        Dim da As New eaAssetDataAdapter
        Dim dsLocation As New eaLocationDataSet
        Dim daLocation As New eaLocationDataAdapter
        Dim lngSiteID As Long = 0
        Try
            ' The location is read first so that the asset's SiteID follows it. An unknown
            ' location leaves SiteID at 0 and the insert still goes ahead.
            daLocation.Fill(dsLocation, intLocationID)
            If dsLocation.eaLocation.Rows.Count > 0 Then lngSiteID = dsLocation.eaLocation(0).SiteID
            ' The trailing arguments give the not-checked-out flag, a placeholder Date and the
            ' site found above. Keep their order in step with the typed add method, not with this
            ' method's parameter list.
            Dim row As eaAssetDataSet.eaAssetRow = ds.eaAsset.AddeaAssetRow(intLocationID, intDepartmentID, strSerialNo, intConditionID, strAdditionalInfo, intMaintenanceID, _
                strUserDefined1, strUserDefined2, strUserDefined3, strUserDefined4, strUserDefined5, decUserDefined6, decUserDefined7, decUserDefined8, decUserDefined9, decUserDefined10, _
                dateUserDefined11, dateUserDefined12, dateUserDefined13, dateUserDefined14, dateUserDefined15, strAssetNo, intAssetTypeID, boolIsDisposed, bytPicture, boolIsMaintained, _
                dateNextMaintenance, False, Date.Now, lngSiteID)
            ' A VB Date cannot be Nothing, so the typed add method cannot store a null due-back
            ' date. The column is cleared through the untyped indexer before Update writes the
            ' row.
            row("AssetDueBackDate") = DBNull.Value
            da.Update(ds)
            Transaction.Commit()
            AssetInsert = True
        Catch ex As Exception
            AssetInsert = False
            LogError("AssetInsert " & ex.Message)
        Finally
            ds.Dispose()
            dsLocation.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes the same columns as AssetInsert but the next maintenance date, and moves the site
    ''' with the location. An unknown asset ID returns False.
    ''' </summary>
    Public Shared Function AssetUpdate(ByVal intAssetID As Long, ByVal intLocationID As Long, ByVal intDepartmentID As Long, ByVal strSerialNo As String, ByVal intConditionID As Long, ByVal strAdditionalInfo As String, ByVal intMaintenanceID As Long, _
                                       ByVal strUserDefined1 As String, ByVal strUserDefined2 As String, ByVal strUserDefined3 As String, ByVal strUserDefined4 As String, ByVal strUserDefined5 As String, _
                                       ByVal decUserDefined6 As Decimal, ByVal decUserDefined7 As Decimal, ByVal decUserDefined8 As Decimal, ByVal decUserDefined9 As Decimal, ByVal decUserDefined10 As Decimal, _
                                       ByVal dateUserDefined11 As Date, ByVal dateUserDefined12 As Date, ByVal dateUserDefined13 As Date, ByVal dateUserDefined14 As Date, ByVal dateUserDefined15 As Date, _
                                       ByVal strAssetNo As String, ByVal intAssetTypeID As Long, ByVal boolIsDisposed As Boolean, ByVal bytPicture() As Byte, ByVal boolIsMaintained As Boolean) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetDataSet
        Dim da As New eaAssetDataAdapter
        Dim dsLocation As New eaLocationDataSet
        Dim daLocation As New eaLocationDataAdapter
        Try
            ' With an unknown asset ID the table stays empty, so ds.eaAsset(0) throws and the
            ' method returns False without saving anything.
            da.Fill(ds, intAssetID)
            With ds.eaAsset(0)
                .LocationID = intLocationID
                ' The location lookup sits inside the With block so that SiteID is set on the same
                ' row. If the location has no row, the asset keeps its old site while its
                ' LocationID changes.
                daLocation.Fill(dsLocation, intLocationID)
                If dsLocation.eaLocation.Rows.Count > 0 Then .SiteID = dsLocation.eaLocation(0).SiteID
                .DepartmentID = intDepartmentID
                .AssetSerialNo = strSerialNo
                .ConditionID = intConditionID
                .AssetAdditionalInfo = strAdditionalInfo
                .MaintenanceID = intMaintenanceID
                .AssetUserDefined1 = strUserDefined1
                .AssetUserDefined2 = strUserDefined2
                .AssetUserDefined3 = strUserDefined3
                .AssetUserDefined4 = strUserDefined4
                .AssetUserDefined5 = strUserDefined5
                .AssetUserDefined6 = decUserDefined6
                .AssetUserDefined7 = decUserDefined7
                .AssetUserDefined8 = decUserDefined8
                .AssetUserDefined9 = decUserDefined9
                .AssetUserDefined10 = decUserDefined10
                .AssetUserDefined11 = dateUserDefined11
                .AssetUserDefined12 = dateUserDefined12
                .AssetUserDefined13 = dateUserDefined13
                .AssetUserDefined14 = dateUserDefined14
                .AssetUserDefined15 = dateUserDefined15
                .AssetNo = strAssetNo
                .AssetTypeID = intAssetTypeID
                .AssetIsDisposed = boolIsDisposed
                ' A missing picture clears the stored one through the untyped indexer, because the
                ' typed property needs an actual byte array.
                If bytPicture Is Nothing Then
                    .Item("AssetPicture") = DBNull.Value
                Else
                    .AssetPicture = bytPicture
                End If
                .AssetIsMaintained = boolIsMaintained
            End With
            da.Update(ds)
            Transaction.Commit()
            AssetUpdate = True
        Catch ex As Exception
            AssetUpdate = False
            LogError("AssetUpdate " & ex.Message)
        Finally
            ds.Dispose()
            dsLocation.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' A thin wrapper that sets the disposed flag to True. The shared logic and its error handling
    ''' are in AssetSetDisposed.
    ''' </summary>
    Public Shared Function AssetDispose(ByVal intAssetID As Long) As Boolean
        Return AssetSetDisposed(intAssetID, True)
    End Function

    ''' <summary>
    ''' The counterpart of AssetDispose. It clears the flag so the asset appears again when
    ''' AssetGetDataset is called with False.
    ''' </summary>
    Public Shared Function AssetRecall(ByVal intAssetID As Long) As Boolean
        Return AssetSetDisposed(intAssetID, False)
    End Function

    ''' <summary>
    ''' Sets AssetIsDisposed for AssetDispose (True) and AssetRecall (False). An unknown asset ID
    ''' returns False.
    ''' </summary>
    Private Shared Function AssetSetDisposed(ByVal intAssetID As Long, ByVal boolIsDisposed As Boolean) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetDataSet
        Dim da As New eaAssetDataAdapter
        Try
            da.Fill(ds, intAssetID)
            ' Only the disposed flag changes. Location, site and check-out state stay as they were
            ' loaded.
            ds.eaAsset(0).AssetIsDisposed = boolIsDisposed
            da.Update(ds)
            Transaction.Commit()
            AssetSetDisposed = True
        Catch ex As Exception
            AssetSetDisposed = False
            LogError("AssetSetDisposed " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The ID of the one asset, disposed or not, with this AssetNo; -1 when none or several
    ''' match, 0 on an error.
    ''' </summary>
    Public Shared Function getAssetID(ByVal strAssetNo As String) As Long
        Dim lngAssetID As Long = 0
        Try
            ' The match is on the whole AssetNo with no disposed filter. If two assets, one
            ' disposed and one not, share a number, the count is 2 and the result is -1.
            Dim ds As DataSet = FillSelect(New DataSet, "SELECT AssetID FROM eaAsset WHERE AssetNo = @p0", strAssetNo)
            If ds.Tables(0).Rows.Count = 1 Then
                lngAssetID = ds.Tables(0).Rows(0)("AssetID")
            Else
                lngAssetID = -1
            End If
        Catch ex As Exception
            LogError("getAssetID " & ex.Message)
        End Try
        Return lngAssetID
    End Function

    ''' <summary>
    ''' The AssetNo of the asset; "" for an unknown ID (the reports pass 0 for all assets).
    ''' </summary>
    Public Shared Function AssetGetAssetNo(ByVal intAssetID As Long) As String
        Dim strAssetNo As String = ""
        Dim ds As New eaAssetDataSet
        Dim da As New eaAssetDataAdapter
        Try
            ' Filling with ID 0 or any unknown ID yields no rows, so the count check below keeps
            ' the empty default instead of throwing.
            da.Fill(ds, intAssetID)
            If ds.eaAsset.Rows.Count > 0 Then strAssetNo = ds.eaAsset(0).AssetNo
        Catch ex As Exception
            LogError("AssetGetAssetNo " & ex.Message)
        Finally
            ds.Dispose()
        End Try
        Return strAssetNo
    End Function

#End Region

#Region "eaAssetType Functions"

    ''' <summary>
    ''' Names and descriptions starting with the given texts; empty texts list every type. The
    ''' columns are those of eaAssetType (0 AssetTypeID, 1 AssetTypeName, 2 AssetTypeDescription, ...).
    ''' </summary>
    Public Shared Function AssetTypeGetDataset(ByVal strAssetTypeName As String, ByVal strAssetTypeDescription As String) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.eaAssetTypeDataSet
            ' Both filters are prefix matches. Passing "Lap" and "" returns every type whose name
            ' starts with "Lap", whatever its description. A % or _ typed by the user acts as a
            ' LIKE wildcard here.
            FillSelect(dataSet1, "SELECT * FROM eaAssetType WHERE AssetTypeName LIKE CONCAT(@p0, '%') AND AssetTypeDescription LIKE CONCAT(@p1, '%')", strAssetTypeName, strAssetTypeDescription)
        Catch ex As Exception
            LogError("AssetTypeGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    ''' <summary>
    ''' The ID of the one type with this whole name; -1 when none or several match, 0 on an error.
    ''' </summary>
    Public Shared Function AssetTypeGetID(ByVal strAssetTypeName As String) As Long
        Dim lngAssetTypeID As Long = 0
        Try
            ' Unlike AssetTypeGetDataset this is an exact match, so "Lap" finds nothing when only
            ' "Laptop" exists, and the method returns -1.
            Dim ds As DataSet = FillSelect(New ValtatiaAsset.eaAssetTypeDataSet, "SELECT * FROM eaAssetType WHERE AssetTypeName = @p0", strAssetTypeName)
            If ds.Tables(0).Rows.Count = 1 Then
                lngAssetTypeID = ds.Tables(0).Rows(0)("AssetTypeID")
            Else
                lngAssetTypeID = -1
            End If
        Catch ex As Exception
            LogError("AssetTypeGetID " & ex.Message)
        End Try
        Return lngAssetTypeID
    End Function

    ''' <summary>
    ''' The supplier comes fifth here but is stored in CompanyID, after the manufacturer.
    ''' </summary>
    Public Shared Function AssetTypeInsert(ByVal strAssetTypeName As String, ByVal strAssetTypeDescription As String, ByVal strAssetTypeModel As String, ByVal decLength As Decimal, ByVal intSupplierID As Long, _
                                           ByVal decWidth As Decimal, ByVal decHeight As Decimal, ByVal decWeight As Decimal, ByVal intCheckoutLength As Integer, _
                                           ByVal intAssetCategoryID As Long, ByVal intManufacturerID As Long, ByVal boolIsActive As Boolean) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetTypeDataSet
        Dim da As New eaAssetTypeDataAdapter
        Try
            ' The add call takes length, width, height, weight, checkout length, category,
            ' manufacturer, supplier, active. This differs from the parameter order, where the
            ' supplier follows length, so edits must follow the column order.
            ds.eaAssetType.AddeaAssetTypeRow(strAssetTypeName, strAssetTypeDescription, strAssetTypeModel, decLength, decWidth, decHeight, decWeight, intCheckoutLength, intAssetCategoryID, intManufacturerID, intSupplierID, boolIsActive)
            da.Update(ds)
            Transaction.Commit()
            AssetTypeInsert = True
        Catch ex As Exception
            AssetTypeInsert = False
            LogError("AssetTypeInsert " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    Public Shared Function AssetTypeUpdate(ByVal intAssetTypeID As Long, ByVal strAssetTypeName As String, ByVal strAssetTypeDescription As String, ByVal strAssetTypeModel As String, ByVal decLength As Decimal, ByVal intSupplierID As Long, _
                                           ByVal decWidth As Decimal, ByVal decHeight As Decimal, ByVal decWeight As Decimal, ByVal intCheckoutLength As Integer, _
                                           ByVal intAssetCategoryID As Long, ByVal intManufacturerID As Long, ByVal boolIsActive As Boolean) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetTypeDataSet
        Dim da As New eaAssetTypeDataAdapter
        Try
            ' An unknown type ID throws at row 0, so nothing is saved and False is returned.
            da.Fill(ds, intAssetTypeID)
            ' The supplier parameter is written to CompanyID. The manufacturer goes to
            ' AssetManufacturerID, just as the insert stores them.
            With ds.eaAssetType(0)
                .AssetTypeName = strAssetTypeName
                .AssetTypeDescription = strAssetTypeDescription
                .AssetTypeModel = strAssetTypeModel
                .AssetTypeLength = decLength
                .AssetTypeWidth = decWidth
                .AssetTypeHeight = decHeight
                .AssetTypeWeight = decWeight
                .AssetTypeCheckoutLength = intCheckoutLength
                .AssetCategoryID = intAssetCategoryID
                .AssetManufacturerID = intManufacturerID
                .CompanyID = intSupplierID
                .AssetTypeIsActive = boolIsActive
            End With
            da.Update(ds)
            Transaction.Commit()
            AssetTypeUpdate = True
        Catch ex As Exception
            AssetTypeUpdate = False
            LogError("AssetTypeUpdate " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

#End Region

#Region "eaAssetCategory Functions"

    ''' <summary>
    ''' An empty description lists every category with the given active flag; otherwise the whole
    ''' description must match.
    ''' </summary>
    Public Shared Function AssetCategoryGetDataset(ByVal strDescription As String, ByVal boolIsActive As Boolean) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.eaAssetCategoryDataSet
            ' The active flag always filters, so an inactive category never shows when True is
            ' passed, even if its description matches exactly.
            FillSelect(dataSet1, "SELECT * FROM eaAssetCategory WHERE (@p0 = '' OR AssetCategoryDescription = @p0) AND AssetCategoryIsActive = @p1", strDescription, boolIsActive)
        Catch ex As Exception
            LogError("AssetCategoryGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    ''' <summary>
    ''' The ID of the first category, active or not, with this whole description; 0 when there is
    ''' none, which frmCategoryEdit takes as "insert".
    ''' </summary>
    Public Shared Function AssetCategoryGetID(ByVal strDescription As String) As Long
        Dim lngCategoryID As Long = 0
        Try
            ' No active filter is applied here. If several rows share the description, the first
            ' one returned supplies the ID.
            Dim ds As DataSet = FillSelect(New ValtatiaAsset.eaAssetCategoryDataSet, "SELECT * FROM eaAssetCategory WHERE AssetCategoryDescription = @p0", strDescription)
            If ds.Tables(0).Rows.Count > 0 Then lngCategoryID = ds.Tables(0).Rows(0)("AssetCategoryID")
        Catch ex As Exception
            LogError("AssetCategoryGetID " & ex.Message)
        End Try
        Return lngCategoryID
    End Function

    ''' <summary>
    ''' Adds a category without checking for an existing description. Callers avoid duplicates by
    ''' first checking that AssetCategoryGetID returns 0.
    ''' </summary>
    Public Shared Function AssetCategoryInsert(ByVal strDescription As String, ByVal boolIsActive As Boolean) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetCategoryDataSet
        Dim da As New eaAssetCategoryDataAdapter
        Try
            ds.eaAssetCategory.AddeaAssetCategoryRow(strDescription, boolIsActive)
            da.Update(ds)
            Transaction.Commit()
            AssetCategoryInsert = True
        Catch ex As Exception
            AssetCategoryInsert = False
            LogError("AssetCategoryInsert " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    Public Shared Function AssetCategoryUpdate(ByVal intCategoryID As Long, ByVal strDescription As String, ByVal boolIsActive As Boolean) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaAssetCategoryDataSet
        Dim da As New eaAssetCategoryDataAdapter
        Try
            ' An unknown category ID leaves the table empty. The next line throws at row 0, so
            ' nothing is saved and False is returned.
            da.Fill(ds, intCategoryID)
            ds.eaAssetCategory(0).AssetCategoryDescription = strDescription
            ds.eaAssetCategory(0).AssetCategoryIsActive = boolIsActive
            da.Update(ds)
            Transaction.Commit()
            AssetCategoryUpdate = True
        Catch ex As Exception
            AssetCategoryUpdate = False
            LogError("AssetCategoryUpdate " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

#End Region

#Region "Checked Out Check function"

    ''' <summary>
    ''' Counts overdue checked-out assets. The result is the count only, and 0 is returned when
    ''' nothing matches or the query fails.
    ''' </summary>
    Public Shared Function CheckedOutCheckOverDue() As Long
        Dim ds As DataSet
        Dim lngOverDueCount As Long = 0
        Try
            ' An asset is counted when it is checked out, not disposed, and due back between the
            ' fixed lower bound and the last second of yesterday. Run on any day D, an asset due
            ' back on D is not yet counted, while one due on D-1 is. The upper bound is built from
            ' the local clock.
            Dim strSQL As String = "SELECT AssetID FROM eaAsset WHERE (AssetIsCheckedOut = 1) AND (AssetIsDisposed = 0) AND (AssetDueBackDate BETWEEN CONVERT(DATETIME, '2000-01-01 00:00:00', 102) AND CONVERT(DATETIME, '" & Format(Now.AddDays(-1), "yyyy-MM-dd") & " 23:59:59', 102))"
            ' The query runs through clsGeneralMethods rather than FillSelect, and the table name
            ' passed is only the dataset's table label.
            ds = clsGeneralMethods.returnSQLDataset(strSQL, "table1")
            lngOverDueCount = ds.Tables(0).Rows.Count
        Catch ex As Exception
            LogError("Error " & ex.Message)
        End Try
        Return lngOverDueCount
    End Function

#End Region

#Region "eaDiscrepancyStatus Functions"

    ''' <summary>
    ''' Loads every discrepancy status with no filter. Screens use the result as a full list.
    ''' </summary>
    Public Shared Function DiscrepancyStatusGetDataset() As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.eaDiscrepancyStatusDataSet
            Dim eaDiscrepancyStatusDataAdapter1 As New ValtatiaAsset.eaDiscrepancyStatusDataAdapter
            eaDiscrepancyStatusDataAdapter1.Fill(dataSet1)
        Catch ex As Exception
            LogError("DiscrepancyStatusGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function
    Public Shared Function DiscrepancyStatusInsert(ByVal strStausString As String) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaDiscrepancyStatusDataSet
        Dim da As New eaDiscrepancyStatusDataAdapter
        Try
            ' In this typed dataset the table is named DiscrepancyStatus, without the ea prefix
            ' used by the other tables in this file.
            ds.DiscrepancyStatus.AddDiscrepancyStatusRow(strStausString)
            da.Update(ds)
            Transaction.Commit()
            DiscrepancyStatusInsert = True
        Catch ex As Exception
            DiscrepancyStatusInsert = False
            LogError("DiscrepancyStatusInsert " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function
    Public Shared Function DiscrepancyStatusUpdate(ByVal intStatusID As Long, ByVal strStausString As String) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaDiscrepancyStatusDataSet
        Dim da As New eaDiscrepancyStatusDataAdapter
        Try
            ' An unknown status ID leaves the table empty, so row 0 throws and False is returned.
            da.Fill(ds, intStatusID)
            ds.DiscrepancyStatus(0).DiscrepancyStatusDescription = strStausString
            da.Update(ds)
            Transaction.Commit()
            DiscrepancyStatusUpdate = True
        Catch ex As Exception
            DiscrepancyStatusUpdate = False
            LogError("DiscrepancyStatusUpdate " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

#End Region

#Region "eaDiscrepancy Functions"

    ''' <summary>
    ''' Reads the discrepancy view filtered by location, asset number and type description. The
    ''' delete-by functions below call it with empty texts for the filters they do not use.
    ''' </summary>
    Public Shared Function DiscrepancyGetDataset(ByVal intLocationID As Long, ByVal strAssetNo As String, ByVal strTypeDescription As String) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.vwDiscrepancyDataSet
            Dim vwDiscrepancyDataAdapter1 As New ValtatiaAsset.vwDiscrepancyDataAdapter
            vwDiscrepancyDataAdapter1.Fill(CType(dataSet1, ValtatiaAsset.vwDiscrepancyDataSet), CInt(intLocationID), strAssetNo, strTypeDescription)
        Catch ex As Exception
            LogError("DiscrepancyGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    Public Shared Function DiscrepancyInsert(ByVal strAssetNo As String, ByVal intLocationID As Long, ByVal intSiteId As Long, ByVal intStatusID As Long) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaDiscrepancyDataSet
        Dim da As New eaDiscrepancyDataAdapter
        Try
            ' The dataset is new, so the row just added is row 0. That is why the next line can
            ' set SiteID through index 0; the typed add method does not take a site.
            ds.eaDiscrepancy.AddeaDiscrepancyRow(intLocationID, intStatusID, strAssetNo)
            ds.eaDiscrepancy(0).SiteID = intSiteId
            da.Update(ds)
            Transaction.Commit()
            DiscrepancyInsert = True
        Catch ex As Exception
            DiscrepancyInsert = False
            LogError("DiscrepancyInsert " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    Public Shared Function DiscrepancyUpdate(ByVal intDiscrepancyID As Long, ByVal strAssetNo As String, ByVal intLocationID As Long, ByVal intSiteId As Long, ByVal intStatusID As Long) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaDiscrepancyDataSet
        Dim da As New eaDiscrepancyDataAdapter
        Try
            ' An unknown discrepancy ID leaves the table empty, so row 0 throws. Nothing is saved
            ' and False is returned.
            da.Fill(ds, intDiscrepancyID)
            ds.eaDiscrepancy(0).DiscrepancyAssetNo = strAssetNo
            ds.eaDiscrepancy(0).DiscrepancyStatusID = intStatusID
            ds.eaDiscrepancy(0).LocationID = intLocationID
            ds.eaDiscrepancy(0).SiteID = intSiteId
            da.Update(ds)
            Transaction.Commit()
            DiscrepancyUpdate = True
        Catch ex As Exception
            DiscrepancyUpdate = False
            LogError("DiscrepancyUpdate " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes every discrepancy that the view returns for the location, one row per pass. No
    ''' transaction object is created here, so rows deleted before a failure stay deleted; the loop
    ''' stops there and the method returns False.
    ''' </summary>
    Public Shared Function DiscrepancyDeleteByLocationID(ByVal intLocationID As Long) As Boolean
        Dim ds As New eaDiscrepancyDataSet
        Dim da As New eaDiscrepancyDataAdapter
        Dim ds1 As DataSet
        Dim row1 As DataRow
        ' The result is set to True first, so a location with no discrepancies returns True
        ' without touching the database.
        DiscrepancyDeleteByLocationID = True
        Try
            ds1 = DiscrepancyGetDataset(intLocationID, "", "")
            For Each row1 In ds1.Tables(0).Rows
                ' Each pass refills the same dataset by ID and deletes row 0. It relies on the
                ' previous pass's saved delete having left the table empty again before this fill.
                da.Fill(ds, row1("DiscrepancyID"))
                ds.eaDiscrepancy(0).Delete()
                da.Update(ds)
            Next
        Catch ex As Exception
            DiscrepancyDeleteByLocationID = False
            LogError("MissingStockDeleteByLocationID " & ex.Message)
        Finally
            ds.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same one-by-one delete as DiscrepancyDeleteByLocationID, except that the view is also
    ''' filtered by asset number. The type description filter is left empty.
    ''' </summary>
    Public Shared Function DiscrepancyDeleteByAssetNo(ByVal strAssetNo As String, ByVal intLocationID As Long) As Boolean
        Dim ds As New eaDiscrepancyDataSet
        Dim da As New eaDiscrepancyDataAdapter
        Dim ds1 As DataSet
        Dim row1 As DataRow
        DiscrepancyDeleteByAssetNo = True
        Try
            ds1 = DiscrepancyGetDataset(intLocationID, strAssetNo, "")
            For Each row1 In ds1.Tables(0).Rows
                da.Fill(ds, row1("DiscrepancyID"))
                ds.eaDiscrepancy(0).Delete()
                da.Update(ds)
            Next
        Catch ex As Exception
            DiscrepancyDeleteByAssetNo = False
            LogError("MissingStockDeleteByLocationID " & ex.Message)
        Finally
            ds.Dispose()
        End Try
    End Function
#End Region

#Region "eaMissingStock Functions"

    ''' <summary>
    ''' Reads the missing-stock view for one location. The ID is narrowed to Integer, so an overflow
    ''' is logged and the dataset is returned as it stands.
    ''' </summary>
    Public Shared Function MissingStockGetDataset(ByVal intLocationID As Long) As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.vwMissingStockByLocationDataSet
            Dim vwMissingStockByLocationDataAdapter1 As New ValtatiaAsset.vwMissingStockByLocationDataAdapter
            vwMissingStockByLocationDataAdapter1.Fill(CType(dataSet1, ValtatiaAsset.vwMissingStockByLocationDataSet), CInt(intLocationID))
        Catch ex As Exception
            LogError("MissingStockGetDataset " & ex.Message)
        End Try
        Return dataSet1
    End Function

    Public Shared Function MissingStockInsert(ByVal intAssetID As Long, ByVal intLocationID As Long) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaMissingStockDataSet
        Dim da As New eaMissingStockDataAdapter
        Try
            ' The location is stored as Integer and the asset ID is passed through unchanged, in
            ' the add method's order: asset first, then location.
            ds.eaMissingStock.AddeaMissingStockRow(intAssetID, CInt(intLocationID))
            da.Update(ds)
            Transaction.Commit()
            MissingStockInsert = True
        Catch ex As Exception
            MissingStockInsert = False
            LogError("MissingStockInsert " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    Public Shared Function MissingStockUpdate(ByVal intMissingStockID As Long, ByVal intLocationID As Long, ByVal intAssetID As Long, ByVal strAssetNo As String) As Boolean
        Dim Transaction As New ValtatiaAsset.DeklaritTransaction
        Dim ds As New eaMissingStockDataSet
        Dim da As New eaMissingStockDataAdapter
        Try
            ' An unknown missing-stock ID leaves the table empty, so row 0 throws and False is
            ' returned. AssetNo is written together with AssetID, and the two are not checked
            ' against each other.
            da.Fill(ds, intMissingStockID)
            ds.eaMissingStock(0).AssetID = intAssetID
            ds.eaMissingStock(0).AssetNo = strAssetNo
            ds.eaMissingStock(0).MissingStockLocationID = CInt(intLocationID)
            da.Update(ds)
            Transaction.Commit()
            MissingStockUpdate = True
        Catch ex As Exception
            MissingStockUpdate = False
            LogError("MissingStockUpdate " & ex.Message)
        Finally
            ds.Dispose()
            Transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes one missing-stock row by ID without a transaction object. The result starts as True,
    ''' so only an exception, such as an unknown ID at row 0, turns it to False.
    ''' </summary>
    Public Shared Function MissingStockDelete(ByVal intMissingStockID As Long) As Boolean
        Dim ds As New eaMissingStockDataSet
        Dim da As New eaMissingStockDataAdapter
        MissingStockDelete = True
        Try
            da.Fill(ds, intMissingStockID)
            ds.eaMissingStock(0).Delete()
            da.Update(ds)
        Catch ex As Exception
            MissingStockDelete = False
            LogError("MissingStockDelete " & ex.Message)
        Finally
            ds.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes every missing-stock row the view returns for the location, saving each delete on its
    ''' own. A failure partway leaves the earlier deletes saved and returns False.
    ''' </summary>
    Public Shared Function MissingStockDeleteByLocationID(ByVal intLocationID As Long) As Boolean
        Dim ds As New eaMissingStockDataSet
        Dim da As New eaMissingStockDataAdapter
        Dim ds1 As DataSet
        Dim row1 As DataRow
        MissingStockDeleteByLocationID = True
        Try
            ds1 = MissingStockGetDataset(intLocationID)
            For Each row1 In ds1.Tables(0).Rows
                ' As with discrepancies, the shared dataset is refilled by ID each pass, and row 0
                ' is taken to be the row just loaded.
                da.Fill(ds, row1("MissingStockID"))
                ds.eaMissingStock(0).Delete()
                da.Update(ds)
            Next
        Catch ex As Exception
            MissingStockDeleteByLocationID = False
            LogError("MissingStockDeleteByLocationID " & ex.Message)
        Finally
            ds.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads all of the location's missing-stock rows, then filters by asset in memory, so only
    ''' rows that match both the location and the asset are deleted.
    ''' </summary>
    Public Shared Function MissingStockDeleteByAssetID(ByVal intAssetID As Long, ByVal intLocationID As Long) As Boolean
        Dim ds As New eaMissingStockDataSet
        Dim da As New eaMissingStockDataAdapter
        Dim ds1 As DataSet
        Dim row1 As DataRow
        MissingStockDeleteByAssetID = True
        Try
            ds1 = MissingStockGetDataset(intLocationID)
            For Each row1 In ds1.Tables(0).Rows
                ' This is a late-bound comparison of the row's AssetID with the Long parameter.
                ' For example, with rows for assets 4 and 9 at the location, passing 9 deletes
                ' only the second.
                If row1("AssetID") = intAssetID Then
                    da.Fill(ds, row1("MissingStockID"))
                    ds.eaMissingStock(0).Delete()
                    da.Update(ds)
                End If
            Next
        Catch ex As Exception
            MissingStockDeleteByAssetID = False
            LogError("MissingStockDeleteByAssetID " & ex.Message)
        Finally
            ds.Dispose()
            ' Unlike the other delete-by functions, this one also disposes the view dataset it
            ' read from.
            ds1.Dispose()
        End Try
    End Function

#End Region

#Region "eaCommunication Functions"

    ''' <summary>
    ''' Fills the communication location view with no filter. An error is logged with a generic
    ''' label and the dataset is returned as filled.
    ''' </summary>
    Public Shared Function CommunicationGetLocations() As DataSet
        Dim dataSet1 As DataSet
        Try
            dataSet1 = New ValtatiaAsset.vwCommsLocationDataSet
            Dim vwCommsLocationDataAdapter1 As New ValtatiaAsset.vwCommsLocationDataAdapter
            vwCommsLocationDataAdapter1.Fill(dataSet1)
        Catch ex As Exception
            LogError("Error " & ex.Message)
        End Try
        Return dataSet1
    End Function
    Public Shared Function CommunicationGetSites() As DataSet
        Dim dataSet1 As DataSet
        Try
            ' Delegates to SiteGetDataset with an empty text and True, and returns that dataset
            ' unchanged. The only thing this method adds is its own error logging.
            dataSet1 = SiteGetDataset("", True)
        Catch ex As Exception
            LogError("Error " & ex.Message)
        End Try
        Return dataSet1
    End Function

#End Region

End Class
