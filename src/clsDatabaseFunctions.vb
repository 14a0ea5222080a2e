' Shared data-access functions over typed datasets for locations, sites, departments, contact and
' asset attachments, companies and company types, contacts, salutations, attachment types,
' conditions, maintenance schedules and maintenance records. Writes follow one shape: a
' DeklaritTransaction is opened, then a typed dataset is either filled by ID or given a new row.
' The dataset is edited, sent through its adapter's Update and committed, and the function returns
' True, or False on any exception. Dataset functions are filled either by a view adapter or by
' FillSelect with positional parameters. The lookups that resolve a name, code or asset number to
' an ID return the ID for exactly one row, -1 otherwise and 0 on an error. Deletes only clear
' active flags, errors go to mdlLogging.LogError or to a message box depending on the function,
' and the helpers at the end do day-of-week and month-boundary arithmetic on dates.
Imports System.Management
Imports ValtatiaAsset
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

Partial Public Class clsDatabaseFunctions
    ''' <summary>
    ''' Fills the location view dataset for a location name through its view adapter. An error is
    ''' logged and the function returns whatever was assigned before the failure: Nothing if the
    ''' dataset could not be created, otherwise the dataset as far as it got filled.
    ''' </summary>
    Public Shared Function LocationGetAllDataset(ByVal strLocationName As String) As DataSet
        Try
            LocationGetAllDataset = New vwLocationAllDataSet
            Dim myAdapter As New vwLocationAllDataAdapter
            myAdapter.Fill(LocationGetAllDataset, strLocationName)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Like LocationGetAllDataset but narrowed to one site. The adapter takes the site ID before
    ''' the name, the reverse of this method's parameter order. getLocationID relies on this
    ''' returning exactly one row for a name within a site.
    ''' </summary>
    Public Shared Function LocationGetDataset(ByVal strLocationName As String, ByVal intSiteID As Long) As DataSet
        Try
            LocationGetDataset = New vwLocationDataSet
            Dim myAdapter As New vwLocationDataAdapter
            myAdapter.Fill(LocationGetDataset, intSiteID, strLocationName)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one new eaLocation row and writes it. Values go to the row in the order site ID, name,
    ''' description, notes, active flag, which differs from the parameter order, so a change to
    ''' either list must keep this call aligned. No ID is returned; getLocationID can find the row
    ''' again by name and site.
    ''' </summary>
    Public Shared Function LocationInsert(ByVal strLocationName As String, ByVal strLocationDescription As String, ByVal strLocationNotes As String, ByVal intSiteID As Long, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaLocationDataSet
        Dim da As New eaLocationDataAdapter
        ' The transaction is created before the Try and committed only after Update returns, so an
        ' exception from the row add or the write skips Commit and the Finally block just disposes
        ' the dataset and the transaction.
        Try
            ds.eaLocation.AddeaLocationRow(intSiteID, strLocationName, strLocationDescription, strLocationNotes, boolIsActive)
            da.Update(ds)
            trans.Commit()
            LocationInsert = True
        Catch ex As System.Exception
            LocationInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the location by ID, overwrites all five editable columns and writes them back, so
    ''' callers must pass current values for fields they keep. An unknown ID leaves eaLocation
    ''' empty, the row 0 access throws and the result is False; failures here return False without a
    ''' log entry.
    ''' </summary>
    Public Shared Function LocationUpdate(ByVal intLocationID As Long, ByVal strLocationName As String, ByVal strLocationDescription As String, ByVal strLocationNotes As String, ByVal intSiteID As Long, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaLocationDataSet
        Dim da As New eaLocationDataAdapter
        Try
            da.Fill(ds, intLocationID)
            ds.eaLocation(0).SiteID = intSiteID
            ds.eaLocation(0).LocationDescription = strLocationDescription
            ds.eaLocation(0).LocationName = strLocationName
            ds.eaLocation(0).LocationNotes = strLocationNotes
            ds.eaLocation(0).LocationIsActive = boolIsActive
            da.Update(ds)
            trans.Commit()
            LocationUpdate = True
        Catch ex As System.Exception
            LocationUpdate = False
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' True when MissingStockGetDataset for this ID yields any row in its first table. On an error
    ''' the message is shown in a box and the function keeps its default value, False, so a caller
    ''' cannot tell an error from an empty result.
    ''' </summary>
    Public Shared Function CheckLocationIsPresent(ByVal intLocationID As Long) As Boolean
        Try
            Dim myds As DataSet = clsDatabaseFunctions.MissingStockGetDataset(intLocationID)
            If myds.Tables(0).Rows.Count > 0 Then
                CheckLocationIsPresent = True
            Else
                CheckLocationIsPresent = False
            End If
        Catch ex As System.Exception
            MessageBox.Show("CheckLocationIsPresent" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: only LocationIsActive is cleared and the row stays. Calling it again rewrites
    ''' False and returns True once more; an unknown ID throws at row 0 and returns False without
    ''' logging.
    ''' </summary>
    Public Shared Function LocationDelete(ByVal intLocationID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaLocationDataSet
        Dim da As New eaLocationDataAdapter
        Try
            da.Fill(ds, intLocationID)
            ds.eaLocation(0).LocationIsActive = False
            da.Update(ds)
            trans.Commit()
            LocationDelete = True
        Catch ex As System.Exception
            LocationDelete = False
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Resolves a name within a site to its LocationID with three outcomes: the ID when exactly one
    ''' row matches, -1 when none or several do, and 0 only when an exception is caught first.
    ''' Callers should test for both -1 and 0 before using the value as a key.
    ''' </summary>
    Public Shared Function getLocationID(ByVal strLocation As String, ByVal intSiteID As Long) As Long
        getLocationID = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.LocationGetDataset(strLocation, intSiteID)
            If ds.Tables(0).Rows.Count = 1 Then
                getLocationID = ds.Tables(0).Rows(0)("LocationID")
            Else
                getLocationID = -1
            End If
        Catch ex As Exception
            MessageBox.Show("Error getLocationID " & ex.Message)
        Finally
            ds.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Same three outcomes as getLocationID, but reads the LocationID column of the row
    ''' AssetGetDataset returns for this asset number, called with False as its second argument. An
    ''' asset number matching several rows gives -1, not the first location. The error box is titled
    ''' getLocationID, so messages from both methods look alike.
    ''' </summary>
    Public Shared Function getLocationIDAssetInLocation(ByVal strAssetNo As String) As Long
        getLocationIDAssetInLocation = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.AssetGetDataset(strAssetNo, False)
            If ds.Tables(0).Rows.Count = 1 Then
                getLocationIDAssetInLocation = ds.Tables(0).Rows(0)("LocationID")
            Else
                getLocationIDAssetInLocation = -1
            End If
        Catch ex As Exception
            MessageBox.Show("Error getLocationID " & ex.Message)
        Finally
            ds.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Reads the name of the location with this ID. An unknown ID makes the row 0 access throw; the
    ''' message box is shown and "" is returned, so an empty result means either an unknown ID or an
    ''' error.
    ''' </summary>
    Public Shared Function getLocationName(ByVal intLocationID As Long) As String
        getLocationName = ""
        Try
            Dim ds As New eaLocationDataSet
            Dim da As New eaLocationDataAdapter
            da.Fill(ds, intLocationID)
            getLocationName = ds.eaLocation(0).LocationName
        Catch ex As Exception
            MessageBox.Show("Error getLocationName " & ex.Message)
        End Try

    End Function

#Region " Site"

    ''' <summary>
    ''' Appends the rows of a SELECT to Tables(0) of ds (a table is added to a plain DataSet) and
    ''' returns ds. Values are passed as @p0, @p1, ... in order. It runs inside the open
    ''' DeklaritTransaction, if any. Used where a lookup filters on more than the ID.
    ''' </summary>
    Private Shared Function FillSelect(ByVal ds As DataSet, ByVal strSQL As String, ByVal ParamArray args() As Object) As DataSet
        ' Only a table-less DataSet gets a new table; a typed dataset already has its table, so
        ' rows land in that typed table at index 0 and take its column types.
        If ds.Tables.Count = 0 Then ds.Tables.Add("Table")
        ' args arrives as the ParamArray array and is handed on whole, so its order alone ties
        ' each value to @p0, @p1 and so on; a call with no extra arguments passes an empty array.
        DataAccess.Fill(ds.Tables(0), strSQL, args)
        Return ds
    End Function

    ''' <summary>
    ''' An empty name lists every site with the given active flag; otherwise the name must match
    ''' the whole SiteName, so getSiteID and the duplicate check in frmSiteEdit find one site.
    ''' Columns are those of eaSite: 0 SiteID, 1 SiteName, 2 SiteDescription, 3 SiteNotes.
    ''' </summary>
    Public Shared Function SiteGetDataset(ByVal strSiteName As String, ByVal boolIsActive As Boolean) As DataSet
        Try
            SiteGetDataset = New eaSiteDataSet
            ' The same parameter appears twice, so one value drives both the empty test and the
            ' match: "" with True lists every active site, while a name with True returns only
            ' active rows whose SiteName equals it. Because getSiteID passes True, a site
            ' deactivated by SiteDelete can no longer be resolved by name.
            FillSelect(SiteGetDataset, "SELECT * FROM eaSite WHERE (@p0 = '' OR SiteName = @p0) AND SiteIsActive = @p1", strSiteName, boolIsActive)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one site from its name, description, notes and active flag, in eaSite column order.
    ''' Nothing here rejects a duplicate name; if two active sites share one, getSiteID returns -1
    ''' for it.
    ''' </summary>
    Public Shared Function SiteInsert(ByVal strSiteName As String, ByVal strSiteDescription As String, ByVal strSiteNotes As String, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaSiteDataSet
        Dim da As New eaSiteDataAdapter
        Try
            ds.eaSite.AddeaSiteRow(strSiteName, strSiteDescription, strSiteNotes, boolIsActive)
            da.Update(ds)
            trans.Commit()
            SiteInsert = True
        Catch ex As System.Exception
            SiteInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the site by ID and overwrites name, description, notes and active flag together, so
    ''' callers must pass current values for fields they keep. Passing False here has the same
    ''' effect as SiteDelete. An unknown ID throws at row 0 and returns False after logging.
    ''' </summary>
    Public Shared Function SiteUpdate(ByVal intSiteID As Long, ByVal strSiteName As String, ByVal strSiteDescription As String, ByVal strSiteNotes As String, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaSiteDataSet
        Dim da As New eaSiteDataAdapter
        Try
            da.Fill(ds, intSiteID)
            ds.eaSite(0).SiteName = strSiteName
            ds.eaSite(0).SiteDescription = strSiteDescription
            ds.eaSite(0).SiteNotes = strSiteNotes
            ds.eaSite(0).SiteIsActive = boolIsActive
            da.Update(ds)
            trans.Commit()
            SiteUpdate = True
        Catch ex As System.Exception
            SiteUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    Public Shared Function SiteDelete(ByVal intSiteID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaSiteDataSet
        Dim da As New eaSiteDataAdapter
        Try
            ' Like LocationDelete, this only deactivates the site, so its locations and assets
            ' keep a site to point at. An unknown ID gives False.
            da.Fill(ds, intSiteID)
            ds.eaSite(0).SiteIsActive = False
            da.Update(ds)
            trans.Commit()
            SiteDelete = True
        Catch ex As System.Exception
            SiteDelete = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    Public Shared Function getSiteID(ByVal strSiteName As String) As Long
        getSiteID = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.SiteGetDataset(strSiteName, True)
            ' Exactly one active site is required, so no match and duplicate names both give -1.
            ' The value 0 stays only when the lookup throws first.
            If ds.Tables(0).Rows.Count = 1 Then
                getSiteID = ds.Tables(0).Rows(0)("SiteID")
            Else
                getSiteID = -1
            End If
        Catch ex As Exception
            MessageBox.Show("Error getSiteID " & ex.Message)
        Finally
            ds.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' The reverse of getSiteID: reads SiteName for an ID straight from the eaSite adapter rather
    ''' than through SiteGetDataset.
    ''' </summary>
    Public Shared Function getSiteName(ByVal intSiteID As Long) As String
        getSiteName = ""
        Try
            Dim ds As New eaSiteDataSet
            Dim da As New eaSiteDataAdapter
            da.Fill(ds, intSiteID)
            ' A missing row raises an error here, which is shown and leaves the empty string.
            getSiteName = ds.eaSite(0).SiteName
        Catch ex As Exception
            MessageBox.Show("Error getSiteName " & ex.Message)
        End Try

    End Function

#End Region

#Region " xXXXDepartmentDataSet"
    ''' <summary>
    ''' Fills the department view for a department code through its adapter. Errors are logged and
    ''' leave the dataset as created, or Nothing if creation failed. getDepartmentID depends on this
    ''' returning one row per code.
    ''' </summary>
    Public Shared Function DepartmentGetDataset(ByVal strDepartmentCode As String) As DataSet
        Try
            DepartmentGetDataset = New vwDepartmentDataSet
            Dim myAdapter As New vwDepartmentDataAdapter
            myAdapter.Fill(DepartmentGetDataset, strDepartmentCode)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a department from its code and name, in that order. No ID comes back; getDepartmentID
    ''' recovers it by code.
    ''' </summary>
    Public Shared Function DepartmentInsert(ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xDepartmentDataSet
        Dim da As New xDepartmentDataAdapter
        Try
            ds.xDepartment.AddxDepartmentRow(strDepartmentCode, strDepartmentName)
            da.Update(ds)
            trans.Commit()
            DepartmentInsert = True
        Catch ex As System.Exception
            DepartmentInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites both code and name of the department with this ID. Changing the code changes which
    ''' department getDepartmentID finds for the old and the new code.
    ''' </summary>
    Public Shared Function DepartmentUpdate(ByVal intDepartmentID As Long, ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xDepartmentDataSet
        Dim da As New xDepartmentDataAdapter
        Try
            da.Fill(ds, intDepartmentID)
            ds.xDepartment(0).DepartmentCode = strDepartmentCode
            ds.xDepartment(0).DepartmentName = strDepartmentName
            da.Update(ds)
            trans.Commit()
            DepartmentUpdate = True
        Catch ex As System.Exception
            DepartmentUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Same contract as getLocationID: the DepartmentID when exactly one department has this code,
    ''' -1 for none or several, 0 when an error is caught. Errors appear in a message box rather
    ''' than in the log.
    ''' </summary>
    Public Shared Function getDepartmentID(ByVal strDepartmentCode As String) As Long
        getDepartmentID = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode)
            If ds.Tables(0).Rows.Count = 1 Then
                getDepartmentID = ds.Tables(0).Rows(0)("DepartmentID")
            Else
                getDepartmentID = -1
            End If
        Catch ex As Exception
            MessageBox.Show("Error getDepartmentID " & ex.Message)
        Finally
            ds.Dispose()
        End Try

    End Function
#End Region

#Region " ContactAttachment"

    ''' <summary>
    ''' Lists the attachments for one foreign ID through the contact-attachment view adapter; the ID
    ''' is matched against the same value ContactAttachmentInsert stores as the foreign ID.
    ''' </summary>
    Public Shared Function ContactAttachmentGetDataset(ByVal intForeignID As Long) As DataSet
        Try
            ContactAttachmentGetDataset = New vwContactAttachmentDataSet
            Dim myAdapter As New vwContactAttachmentDataAdapter
            myAdapter.Fill(ContactAttachmentGetDataset, intForeignID)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rows of xAttachment take file name, foreign ID, then type ID, while the parameters put the
    ''' type before the foreign ID. The call reorders them, and since both are Long, a swap on
    ''' either side would compile and store the values in the wrong columns.
    ''' </summary>
    Public Shared Function ContactAttachmentInsert(ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Long, ByVal intForeignID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentDataSet
        Dim da As New xContactAttachmentDataAdapter
        Try
            ds.xAttachment.AddxAttachmentRow(strAttachmentFileName, intForeignID, intAttachmentTypeID)
            da.Update(ds)
            trans.Commit()
            ContactAttachmentInsert = True
        Catch ex As System.Exception
            ContactAttachmentInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds the attachment by its own ID, not by the foreign ID, and rewrites the file name and
    ''' type in a single commit.
    ''' </summary>
    Public Shared Function ContactAttachmentUpdate(ByVal intAttachmentID As Long, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Long, ByVal intForeignID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentDataSet
        Dim da As New xContactAttachmentDataAdapter
        Try
            da.Fill(ds, intAttachmentID)
            ds.xAttachment(0).AttachmentFileName = strAttachmentFileName
            ds.xAttachment(0).AttachmentTypeID = intAttachmentTypeID
            da.Update(ds)
            trans.Commit()
            ContactAttachmentUpdate = True
        Catch ex As System.Exception
            ContactAttachmentUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Narrower form of ContactAttachmentUpdate that rewrites only the file name of the attachment
    ''' with this ID, leaving its type and foreign ID as stored.
    ''' </summary>
    Public Shared Function ContactAttachmentUpdateFileName(ByVal intAttachmentID As Long, ByVal strAttachmentFileName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentDataSet
        Dim da As New xContactAttachmentDataAdapter
        Try
            da.Fill(ds, intAttachmentID)
            ds.xAttachment(0).AttachmentFileName = strAttachmentFileName
            da.Update(ds)
            trans.Commit()
            ContactAttachmentUpdateFileName = True
        Catch ex As System.Exception
            ContactAttachmentUpdateFileName = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

#End Region

#Region " AssetAttachment"

    ''' <summary>
    ''' Columns by position for dgAttachment: 0 AssetAttachmentID, 1 AssetID, 2 the stored file
    ''' path, 3 the attachment type's description.
    ''' </summary>
    Public Shared Function AssetAttachmentGetDataset(ByVal intAssetID As Long) As DataSet
        ' The LEFT JOIN keeps attachments whose type ID has no matching xAttachmentType row; for
        ' those, column 3 holds DBNull, so code reading it as text must allow for null. A plain
        ' DataSet is used, so FillSelect adds the table and the columns are untyped, in the select
        ' order.
        Try
            AssetAttachmentGetDataset = New DataSet
            FillSelect(AssetAttachmentGetDataset, "SELECT eaAssetAttachment.AssetAttachmentID, eaAssetAttachment.AssetID, eaAssetAttachment.AssetAttachmentFileName, xAttachmentType.AttachmentTypeDescription" & _
                       " FROM eaAssetAttachment LEFT JOIN xAttachmentType ON eaAssetAttachment.AssetAttachmentTypeID = xAttachmentType.AttachmentTypeID" & _
                       " WHERE eaAssetAttachment.AssetID = @p0", intAssetID)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one attachment for an asset; here the row order matches the parameter order (file name,
    ''' type ID, asset ID), unlike ContactAttachmentInsert. The type ID refers to the
    ''' xAttachmentType rows that AttachmentTypeInsert adds and AssetAttachmentGetDataset joins.
    ''' </summary>
    Public Shared Function AssetAttachmentInsert(ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Long, ByVal intAssetID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaAssetAttachmentDataSet
        Dim da As New eaAssetAttachmentDataAdapter
        Try
            ds.eaAssetAttachment.AddeaAssetAttachmentRow(strAttachmentFileName, intAttachmentTypeID, intAssetID)
            da.Update(ds)
            trans.Commit()
            AssetAttachmentInsert = True
        Catch ex As System.Exception
            AssetAttachmentInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites file name, type and owning asset together, so passing a different intAssetID moves
    ''' the attachment to another asset; callers that only rename must still pass the current type
    ''' and asset.
    ''' </summary>
    Public Shared Function AssetAttachmentUpdate(ByVal intAssetAttachmentID As Long, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Long, ByVal intAssetID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaAssetAttachmentDataSet
        Dim da As New eaAssetAttachmentDataAdapter
        Try
            ' An unknown ID throws at row 0 and gives False.
            da.Fill(ds, intAssetAttachmentID)
            ds.eaAssetAttachment(0).AssetAttachmentFileName = strAttachmentFileName
            ds.eaAssetAttachment(0).AssetAttachmentTypeID = intAttachmentTypeID
            ds.eaAssetAttachment(0).AssetID = intAssetID
            da.Update(ds)
            trans.Commit()
            AssetAttachmentUpdate = True
        Catch ex As System.Exception
            AssetAttachmentUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

#End Region

#Region " Company"

    ''' <summary>
    ''' Nine columns for the company pickers: 0 CompanyID, 1 CompanyCode, 2 CompanyName, 3 CompanyABN,
    ''' 4 CompanyDate, 5 CompanyIsActive, 6 CompanyNote, 7 CompanyTypeName, 8 CompanyWebsite. Code and
    ''' name match from their start and an empty one matches all; the type name matches whole, and
    ''' an empty one gives every type. The flags are the company's and its type's active flags.
    ''' </summary>
    Public Shared Function CompanyGetDataset(ByVal strCompanyCode As String, ByVal strCompanyName As String, ByVal strCompanyTypeName As String, ByVal boolIsActive As Boolean, ByVal boolTypeIsActive As Boolean) As DataSet
        ' LIKE CONCAT(@p0, '%') turns an empty text into '%', which matches every non-null value,
        ' so rows with a NULL code or name are left out even when the filter is empty, and % or _
        ' in the input act as wildcards. The INNER JOIN drops companies whose type ID has no
        ' xCompanyTypes row. Example: code "", name "Ac", type "" and both flags True give the
        ' active companies of active types whose names start with Ac.
        Try
            CompanyGetDataset = New DataSet
            FillSelect(CompanyGetDataset, "SELECT xCompanies.CompanyID, xCompanies.CompanyCode, xCompanies.CompanyName, xCompanies.CompanyABN, xCompanies.CompanyDate, xCompanies.CompanyIsActive," & _
                       " xCompanies.CompanyNote, xCompanyTypes.CompanyTypeName, xCompanies.CompanyWebsite" & _
                       " FROM xCompanies INNER JOIN xCompanyTypes ON xCompanies.CompanyTypeID = xCompanyTypes.CompanyTypeID" & _
                       " WHERE xCompanies.CompanyCode LIKE CONCAT(@p0, '%') AND xCompanies.CompanyName LIKE CONCAT(@p1, '%')" & _
                       " AND (@p2 = '' OR xCompanyTypes.CompanyTypeName = @p2) AND xCompanies.CompanyIsActive = @p3 AND xCompanyTypes.CompanyTypeIsActive = @p4",
                       strCompanyCode, strCompanyName, strCompanyTypeName, boolIsActive, boolTypeIsActive)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a company; the eight values go to xCompanies in parameter order, with the type ID last.
    ''' No check for an existing code is made here.
    ''' </summary>
    Public Shared Function CompanyInsert(ByVal strCompanyCode As String, ByVal strCompanyName As String, ByVal strCompanyABN As String, ByVal dateCompanyDate As Date, ByVal boolIsActive As Boolean, ByVal strCompanyNote As String, ByVal strCompanyWebsite As String, ByVal intCompanyTypeID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xCompaniesDataSet
        Dim da As New xCompaniesDataAdapter
        Try
            ds.xCompanies.AddxCompaniesRow(strCompanyCode, strCompanyName, strCompanyABN, dateCompanyDate, boolIsActive, strCompanyNote, strCompanyWebsite, intCompanyTypeID)
            da.Update(ds)
            trans.Commit()
            CompanyInsert = True
        Catch ex As System.Exception
            CompanyInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the company by ID and rewrites every editable column, type included, so callers must
    ''' supply current values for fields they keep. Clearing boolIsActive removes the company from
    ''' CompanyMaintenanceGetDataset and from CompanyGetDataset searches for active companies.
    ''' </summary>
    Public Shared Function CompanyUpdate(ByVal intCompanyID As Long, ByVal strCompanyCode As String, ByVal strCompanyName As String, ByVal strCompanyABN As String, ByVal dateCompanyDate As Date, ByVal boolIsActive As Boolean, ByVal strCompanyNote As String, ByVal strCompanyWebsite As String, ByVal intCompanyTypeID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xCompaniesDataSet
        Dim da As New xCompaniesDataAdapter
        Try
            da.Fill(ds, intCompanyID)
            ds.xCompanies(0).CompanyCode = strCompanyCode
            ds.xCompanies(0).CompanyName = strCompanyName
            ds.xCompanies(0).CompanyABN = strCompanyABN
            ds.xCompanies(0).CompanyDate = dateCompanyDate
            ds.xCompanies(0).CompanyIsActive = boolIsActive
            ds.xCompanies(0).CompanyNote = strCompanyNote
            ds.xCompanies(0).CompanyWebsite = strCompanyWebsite
            ds.xCompanies(0).CompanyTypeID = intCompanyTypeID
            da.Update(ds)
            trans.Commit()
            CompanyUpdate = True
        Catch ex As System.Exception
            CompanyUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The name of the company whose ID is the InternalCompanyID setting; "" when there is none.
    ''' </summary>
    Public Shared Function CompanyGetInternalCompanyName() As String
        ' Depends on ApplicationVariables.gInternalCompanyID naming an existing company at call
        ' time; an ID with no row leaves the table empty, the row 0 access throws and the error is
        ' logged.
        CompanyGetInternalCompanyName = ""
        Try
            Dim ds As New xCompaniesDataSet
            Dim da As New xCompaniesDataAdapter
            da.Fill(ds, ApplicationVariables.gInternalCompanyID)
            CompanyGetInternalCompanyName = ds.xCompanies(0).CompanyName
        Catch ex As Exception
            mdlLogging.LogError("CompanyGetInternalCompanyName " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The active companies other than the internal one, that maintenance can be assigned out to:
    ''' 0 CompanyID, 1 CompanyName.
    ''' </summary>
    Public Shared Function CompanyMaintenanceGetDataset() As DataSet
        Try
            CompanyMaintenanceGetDataset = New DataSet
            ' CompanyIsActive is compared with the literal 1, so this list never shows inactive
            ' companies. gInternalCompanyID is read at each call, so a change to it takes effect
            ' on the next call.
            FillSelect(CompanyMaintenanceGetDataset, "SELECT CompanyID, CompanyName FROM xCompanies WHERE CompanyIsActive = 1 AND CompanyID <> @p0", ApplicationVariables.gInternalCompanyID)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a company type with its active flag. CompanyGetDataset filters on the type's active
    ''' flag, so companies of an inactive type drop out of searches for active types.
    ''' </summary>
    Public Shared Function CompanyTypeInsert(ByVal strCompanyTypeName As String, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xCompanyTypesDataSet
        Dim da As New xCompanyTypesDataAdapter
        Try
            ds.xCompanyTypes.AddxCompanyTypesRow(strCompanyTypeName, boolIsActive)
            da.Update(ds)
            trans.Commit()
            CompanyTypeInsert = True
        Catch ex As System.Exception
            CompanyTypeInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames a type in place and leaves its active flag as stored. Companies keep their
    ''' CompanyTypeID, so they show the new name and the whole-name filter in CompanyGetDataset
    ''' matches it; ContactGetCustomerContactDataset matches the literal name Customer, so renaming
    ''' that type empties its results.
    ''' </summary>
    Public Shared Function CompanyTypeUpdate(ByVal intCompanyTypeID As Long, ByVal strCompanyTypeName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xCompanyTypesDataSet
        Dim da As New xCompanyTypesDataAdapter
        Try
            da.Fill(ds, intCompanyTypeID)
            ds.xCompanyTypes(0).CompanyTypeName = strCompanyTypeName
            da.Update(ds)
            trans.Commit()
            CompanyTypeUpdate = True
        Catch ex As System.Exception
            CompanyTypeUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

#End Region

#Region " Contact"

    ' The contact pick-lists share this shape: 0 ContactFirstName, 1 ContactLastName,
    ' 2 CompanyName (hidden), 3 ContactID (hidden, the combos' value).
    Private Const strContactListSQL As String = "SELECT xContacts.ContactFirstName, xContacts.ContactLastName, xCompanies.CompanyName, xContacts.ContactID" & _
        " FROM xContacts INNER JOIN xCompanies ON xContacts.CompanyID = xCompanies.CompanyID"

    ''' <summary>
    ''' The company's contacts with this code (whole code; empty = any) and names starting with
    ''' the given text. Columns are those of xContacts, 0 ContactID.
    ''' </summary>
    Public Shared Function ContactGetDataset(ByVal intCompanyID As Long, ByVal strContactCode As String, ByVal strFirstName As String, ByVal strLastName As String) As DataSet
        ' Unlike the other filters, the company ID has no empty case, so every call is limited to
        ' one company. A NULL first or last name fails the LIKE test even with an empty filter, so
        ' such contacts never appear here.
        Try
            ContactGetDataset = New xContactsDataSet
            FillSelect(ContactGetDataset, "SELECT * FROM xContacts WHERE CompanyID = @p0 AND (@p1 = '' OR ContactCode = @p1)" & _
                       " AND ContactFirstName LIKE CONCAT(@p2, '%') AND ContactLastName LIKE CONCAT(@p3, '%')", intCompanyID, strContactCode, strFirstName, strLastName)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The contacts, of any company, whose code is this whole code.
    ''' </summary>
    Public Shared Function ContactCheckCode(ByVal strContactCode As String) As DataSet
        ' There is no company or active filter, so a code used by an inactive contact or by
        ' another company still shows up; ContactGetID counts these rows to decide whether a code
        ' is unique.
        Try
            ContactCheckCode = New xContactsDataSet
            FillSelect(ContactCheckCode, "SELECT * FROM xContacts WHERE ContactCode = @p0", strContactCode)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The active contacts of companies of type Customer, filtered by names starting with the
    ''' given texts; an empty text matches all.
    ''' </summary>
    Public Shared Function ContactGetCustomerContactDataset(ByVal strFirstName As String, ByVal strLastName As String, ByVal strCompanyName As String) As DataSet
        ' The join to xCompanyTypes follows the shared FROM clause and comes before WHERE, as SQL
        ' requires. "Customer" fills @p0, so the caller's values start at @p1, and an empty
        ' company filter still requires a non-null company name.
        Try
            ContactGetCustomerContactDataset = New DataSet
            FillSelect(ContactGetCustomerContactDataset, strContactListSQL & " INNER JOIN xCompanyTypes ON xCompanies.CompanyTypeID = xCompanyTypes.CompanyTypeID" & _
                       " WHERE xCompanyTypes.CompanyTypeName = @p0 AND xContacts.ContactIsActive = 1 AND xContacts.ContactFirstName LIKE CONCAT(@p1, '%')" & _
                       " AND xContacts.ContactLastName LIKE CONCAT(@p2, '%') AND xCompanies.CompanyName LIKE CONCAT(@p3, '%')", "Customer", strFirstName, strLastName, strCompanyName)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The active contacts marked as employees.
    ''' </summary>
    Public Shared Function ContactGetEmployees() As DataSet
        ' No values follow the SQL, so FillSelect gets an empty parameter array and the query has
        ' no placeholders to fill.
        Try
            ContactGetEmployees = New DataSet
            FillSelect(ContactGetEmployees, strContactListSQL & " WHERE xContacts.ContactIsEmployee = 1 AND xContacts.ContactIsActive = 1")
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Active contacts of one company in the shared pick-list shape; an unknown company ID gives an
    ''' empty table, not an error.
    ''' </summary>
    Public Shared Function ContactGetFromCompanyIDDataset(ByVal intCompanyID As Long) As DataSet
        Try
            ContactGetFromCompanyIDDataset = New DataSet
            FillSelect(ContactGetFromCompanyIDDataset, strContactListSQL & " WHERE xContacts.CompanyID = @p0 AND xContacts.ContactIsActive = 1", intCompanyID)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The seventeen values go to AddxContactsRow in parameter order, which must match the
    ''' xContacts row's column order. This is the only method here that sets ContactIsEmployee, the
    ''' flag ContactGetEmployees filters on.
    ''' </summary>
    Public Shared Function ContactInsert(ByVal strContactCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal boolIsActive As Boolean, ByVal intSalutationID As Long, ByVal intCompanyID As Long, ByVal intDepartmentID As Long, ByVal bytPicture() As Byte, ByVal boolIsEmployee As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactsDataSet
        Dim da As New xContactsDataAdapter
        Try
            ds.xContacts.AddxContactsRow(strContactCode, strPosition, strFirstName, strLastName, strInitials, strPhone1, strPhone2, strMobile, strFax, strEmail, strNote, boolIsActive, intSalutationID, intCompanyID, intDepartmentID, bytPicture, boolIsEmployee)
            da.Update(ds)
            trans.Commit()
            ContactInsert = True
        Catch ex As System.Exception
            ContactInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes every column but ContactIsEmployee. A picture of Nothing clears the stored one.
    ''' </summary>
    Public Shared Function ContactUpdate(ByVal intContactID As Long, ByVal strContactCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal boolIsActive As Boolean, ByVal intSalutationID As Long, ByVal intCompanyID As Long, ByVal intDepartmentID As Long, ByVal bytPicture() As Byte) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactsDataSet
        Dim da As New xContactsDataAdapter
        Try
            da.Fill(ds, intContactID)
            ' The With block binds row 0 once, so every assignment goes to the same row; an
            ' unknown ID throws at this point and nothing is written.
            With ds.xContacts(0)
                .ContactCode = strContactCode
                .ContactPosition = strPosition
                .ContactFirstName = strFirstName
                .ContactLastName = strLastName
                .ContactInitials = strInitials
                .ContactPhone1 = strPhone1
                .ContactPhone2 = strPhone2
                .ContactMobile = strMobile
                .ContactFax = strFax
                .ContactEmail = strEmail
                .ContactNote = strNote
                .ContactIsActive = boolIsActive
                .SalutationID = intSalutationID
                .CompanyID = intCompanyID
                .DepartmentID = intDepartmentID
                ' The typed ContactPicture property takes a byte array, so a missing picture is
                ' written as DBNull through the untyped Item indexer, which stores the column as
                ' null.
                If bytPicture Is Nothing Then
                    .Item("ContactPicture") = DBNull.Value
                Else
                    .ContactPicture = bytPicture
                End If
            End With
            da.Update(ds)
            trans.Commit()
            ContactUpdate = True
        Catch ex As System.Exception
            ContactUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    Public Shared Function ContactGetCode(ByVal intContactID As Long) As String
        ContactGetCode = ""
        Try
            Dim ds As New xContactsDataSet
            Dim da As New xContactsDataAdapter
            da.Fill(ds, intContactID)
            ' An unknown ID throws here, is logged, and leaves the empty string.
            ContactGetCode = ds.xContacts(0).ContactCode
        Catch ex As Exception
            mdlLogging.LogError("ContactGetCode " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The ID of the one contact with this code; -1 when none or several match, 0 on an error.
    ''' </summary>
    Public Shared Function ContactGetID(ByVal strContactCode As String) As Long
        ContactGetID = 0
        Try
            Dim ds As DataSet = ContactCheckCode(strContactCode)
            ' Duplicate codes across companies also give -1, because ContactCheckCode does not
            ' filter by company.
            If ds.Tables(0).Rows.Count = 1 Then
                ContactGetID = ds.Tables(0).Rows(0)("ContactID")
            Else
                ContactGetID = -1
            End If
        Catch ex As Exception
            mdlLogging.LogError("ContactGetID " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' "First Last" of the contact; "" for an unknown ID.
    ''' </summary>
    Public Shared Function ContactGetFirstLastName(ByVal intContactID As Long) As String
        ContactGetFirstLastName = ""
        Try
            Dim ds As New xContactsDataSet
            Dim da As New xContactsDataAdapter
            ' The space is always inserted, so an empty last name leaves a trailing space: first
            ' "Ann" and last "" give "Ann ".
            da.Fill(ds, intContactID)
            ContactGetFirstLastName = ds.xContacts(0).ContactFirstName & " " & ds.xContacts(0).ContactLastName
        Catch ex As Exception
            mdlLogging.LogError("ContactGetFirstLastName " & ex.Message)
        End Try
    End Function

#End Region

#Region " Salutation"

    ''' <summary>
    ''' An empty name lists all; otherwise the whole name must match. 0 SalutationID, 1 SalutationName.
    ''' </summary>
    Public Shared Function SalutationGetDataset(ByVal strSalutationName As String) As DataSet
        Try
            SalutationGetDataset = New xSalutationDataSet
            ' Same empty-or-whole-match form as SiteGetDataset: "" returns every salutation, any
            ' other text only the salutation with exactly that name.
            FillSelect(SalutationGetDataset, "SELECT * FROM xSalutation WHERE (@p0 = '' OR SalutationName = @p0)", strSalutationName)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one salutation by name; no duplicate check is made here.
    ''' </summary>
    Public Shared Function SalutationInsert(ByVal strSalutationName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xSalutationDataSet
        Dim da As New xSalutationDataAdapter
        Try
            ds.xSalutation.AddxSalutationRow(strSalutationName)
            da.Update(ds)
            trans.Commit()
            SalutationInsert = True
        Catch ex As System.Exception
            SalutationInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames the salutation with this ID. Contacts store only the SalutationID, so every contact
    ''' using it shows the new name.
    ''' </summary>
    Public Shared Function SalutationUpdate(ByVal intSalutationID As Long, ByVal strSalutationName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xSalutationDataSet
        Dim da As New xSalutationDataAdapter
        Try
            da.Fill(ds, intSalutationID)
            ds.xSalutation(0).SalutationName = strSalutationName
            da.Update(ds)
            trans.Commit()
            SalutationUpdate = True
        Catch ex As System.Exception
            SalutationUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

#End Region

#Region " AttachmentType"

    ''' <summary>
    ''' Lists attachment types for a description through the view adapter; the same xAttachmentType
    ''' rows serve both contact and asset attachments.
    ''' </summary>
    Public Shared Function AttachmentTypeGetDataset(ByVal strTypeDescription As String) As DataSet
        Try
            AttachmentTypeGetDataset = New vwContactAttachmentTypeDataSet
            Dim myAdapter As New vwContactAttachmentTypeDataAdapter
            myAdapter.Fill(AttachmentTypeGetDataset, strTypeDescription)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a type to xAttachmentType, the table AssetAttachmentGetDataset joins for its
    ''' description column.
    ''' </summary>
    Public Shared Function AttachmentTypeInsert(ByVal strTypeDescription As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentTypeDataSet
        Dim da As New xContactAttachmentTypeDataAdapter
        Try
            ds.xAttachmentType.AddxAttachmentTypeRow(strTypeDescription)
            da.Update(ds)
            trans.Commit()
            AttachmentTypeInsert = True
        Catch ex As System.Exception
            AttachmentTypeInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames a type in place; attachments store only its ID, so every attachment of this type
    ''' shows the new description.
    ''' </summary>
    Public Shared Function AttachmentTypeUpdate(ByVal intAttachmentTypeID As Long, ByVal strTypeDescription As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentTypeDataSet
        Dim da As New xContactAttachmentTypeDataAdapter
        Try
            da.Fill(ds, intAttachmentTypeID)
            ds.xAttachmentType(0).AttachmentTypeDescription = strTypeDescription
            da.Update(ds)
            trans.Commit()
            AttachmentTypeUpdate = True
        Catch ex As System.Exception
            AttachmentTypeUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

#End Region

#Region "Condition"

    ''' <summary>
    ''' Fills the condition view for a description and active flag; ConditionGetDefault calls it
    ''' with one fixed description and True.
    ''' </summary>
    Public Shared Function ConditionGetDataset(ByVal strConditionDescription As String, ByVal boolIsActive As Boolean) As DataSet
        Try
            ConditionGetDataset = New vwConditionDataSet
            Dim myAdapter As New vwConditionDataAdapter
            myAdapter.Fill(ConditionGetDataset, strConditionDescription, boolIsActive)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a condition from its description and active flag, in that order.
    ''' </summary>
    Public Shared Function ConditionInsert(ByVal strConditionDescription As String, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaConditionDataSet
        Dim da As New eaConditionDataAdapter
        Try
            ds.eaCondition.AddeaConditionRow(strConditionDescription, boolIsActive)
            da.Update(ds)
            trans.Commit()
            ConditionInsert = True
        Catch ex As System.Exception
            ConditionInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites description and active flag of the condition with this ID; an unknown ID throws at
    ''' row 0 and returns False after logging.
    ''' </summary>
    Public Shared Function ConditionUpdate(ByVal intConditionID As Long, ByVal strConditionDescription As String, boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaConditionDataSet
        Dim da As New eaConditionDataAdapter
        Try
            da.Fill(ds, intConditionID)
            ds.eaCondition(0).ConditionDescription = strConditionDescription
            ds.eaCondition(0).ConditionIsActive = boolIsActive
            da.Update(ds)
            trans.Commit()
            ConditionUpdate = True
        Catch ex As System.Exception
            ConditionUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Picks the default condition by the fixed description "Excellent" among active conditions. No
    ''' match gives -1 and an error gives 0. If several rows match, the loop keeps overwriting the
    ''' result, so the last row wins: rows with IDs 3 and 7, in that order, return 7.
    ''' </summary>
    Public Shared Function ConditionGetDefault() As Long
        Dim drconditiondefault As DataSet
        ConditionGetDefault = 0
        Try
            drconditiondefault = clsDatabaseFunctions.ConditionGetDataset("Excellent", True)
            If drconditiondefault.Tables(0).Rows.Count = 0 Then
                ConditionGetDefault = -1
            Else
                Dim row As DataRow
                For Each row In drconditiondefault.Tables(0).Rows
                    ConditionGetDefault = row("ConditionID")
                Next
            End If
        Catch ex As Exception
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            drconditiondefault.Dispose()
        End Try
    End Function

#End Region

#Region "MaintenanceOccurs"

    ''' <summary>
    ''' Fills the maintenance-occurs view for a description through its adapter; errors are logged.
    ''' </summary>
    Public Shared Function MaintenanceOccursGetDataset(ByVal strMaintenanceOccursDescription As String) As DataSet
        Try
            MaintenanceOccursGetDataset = New vwMaintenanceOccursDataSet
            Dim myAdapter As New vwMaintenanceOccursDataAdapter
            myAdapter.Fill(MaintenanceOccursGetDataset, strMaintenanceOccursDescription)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The row takes the active flag fourth, right after months, while this method takes it second
    ''' to last; the call reorders the values, so both lists must be kept in step. intSelectedTab is
    ''' stored as given in the row's last position.
    ''' </summary>
    Public Shared Function MaintenanceOccursInsert(ByVal strDescription As String, ByVal intDays As Long, ByVal intMonths As Long, _
                                                    ByVal intDayOfTheWeek As Long, ByVal intNoOfWeeks As Long, _
                                                    ByVal boolUseFirstMonthMethod As Boolean, ByVal boolIsActive As Boolean, _
                                                    ByVal intSelectedTab As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceOccursDataSet
        Dim da As New eaMaintenanceOccursDataAdapter
        Try
            ds.eaMaintenanceOccurs.AddeaMaintenanceOccursRow(strDescription, intDays, intMonths, boolIsActive, intDayOfTheWeek, intNoOfWeeks, boolUseFirstMonthMethod, intSelectedTab)
            da.Update(ds)
            trans.Commit()
            MaintenanceOccursInsert = True
        Catch ex As System.Exception
            MaintenanceOccursInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Here intTabSelected comes before boolIsActive, the opposite of MaintenanceOccursInsert, so
    ''' turning a call of one into the other means swapping those two arguments. All eight editable
    ''' columns are overwritten.
    ''' </summary>
    Public Shared Function MaintenanceOccursUpdate(ByVal intMaintenanceOccursID As Long, ByVal strDescription As String, ByVal intDays As Long, ByVal intMonths As Long, _
                                                    ByVal intDayOfTheWeek As Long, ByVal intNoOfWeeks As Long, _
                                                    ByVal boolUseFirstMonthMethod As Boolean, ByVal intTabSelected As Long, ByVal boolIsActive As Boolean) As Boolean

        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceOccursDataSet
        Dim da As New eaMaintenanceOccursDataAdapter
        Try
            da.Fill(ds, intMaintenanceOccursID)
            ds.eaMaintenanceOccurs(0).MaintenanceOccursDescription = strDescription
            ds.eaMaintenanceOccurs(0).MaintenanceOccursNoOfDays = intDays
            ds.eaMaintenanceOccurs(0).MaintenanceOccursNoOfMonths = intMonths
            ds.eaMaintenanceOccurs(0).MaintenanceOccursDayOfTheWeek = intDayOfTheWeek
            ds.eaMaintenanceOccurs(0).MaintenanceOccursNoOfWeeks = intNoOfWeeks
            ds.eaMaintenanceOccurs(0).MaintenanceOccursUseMonthMethod1 = boolUseFirstMonthMethod
            ds.eaMaintenanceOccurs(0).MaintenanceOccursTabSelected = intTabSelected
            ds.eaMaintenanceOccurs(0).MaintenanceOccursIsActive = boolIsActive
            da.Update(ds)
            trans.Commit()
            MaintenanceOccursUpdate = True
        Catch ex As System.Exception
            MaintenanceOccursUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites only MaintenanceOccursDescription, the column GetMaintenanceEntry parses with CDate
    ''' as a date; text that does not parse as a date under the current culture makes that later
    ''' call fail.
    ''' </summary>
    Public Shared Function MaintenanceOccursUpdateDate(ByVal intMaintenanceOccursID As Long, ByVal strDescription As String) As Boolean

        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceOccursDataSet
        Dim da As New eaMaintenanceOccursDataAdapter
        Try
            da.Fill(ds, intMaintenanceOccursID)
            ds.eaMaintenanceOccurs(0).MaintenanceOccursDescription = strDescription
            da.Update(ds)
            trans.Commit()
            MaintenanceOccursUpdateDate = True
        Catch ex As System.Exception
            MaintenanceOccursUpdateDate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills the maintenance-entry dataset with the seven text filters and boolIsChecked; when
    ''' boolDoDate is set it keeps only the due entries, those whose MaintenanceOccursDescription
    ''' read as a date is at or before the current moment. boolSelected is accepted but takes no
    ''' part in the filtering. Errors are shown in a message box and whatever was collected so far
    ''' is returned.
    ''' </summary>
    Public Shared Function GetMaintenanceEntry(strLocationName As String, strSiteName As String, strSerialNo As String, strDepartmentName As String, strCategoryDescription As String, strAssetNo As String, strAssetTypeDescription As String, boolIsChecked As Boolean, boolSelected As Boolean, boolDoDate As Boolean) As DataSet
        Dim da As New sMaintenanceEntryDataAdapter
        Dim ds As New sMaintenanceEntryDataSet
        Dim dsMaintenanceDate As New sMaintenanceEntryDataSet
        Dim maintenancedate As Date
        Try

            da.Fill(ds, strLocationName, strSiteName, strSerialNo, strDepartmentName, strCategoryDescription, strAssetNo, strAssetTypeDescription, boolIsChecked)


            If boolDoDate Then
                Dim row As DataRow
                For Each row In ds.Tables(0).Rows
                    ' CDate parses the text with the current culture; a value that is not a date
                    ' throws, ends the loop, and leaves only the rows imported before it.
                    maintenancedate = CDate(row("MaintenanceOccursDescription"))
                    ' Date.Compare includes the time of day, so an entry due later today is left
                    ' out until that time passes, while <= 0 keeps one due exactly now.
                    If Date.Compare(maintenancedate, Date.Now) <= 0 Then
                        ' ImportRow copies the row with its values and row state into the second
                        ' dataset's table of the same schema, leaving ds untouched.
                        dsMaintenanceDate.Tables(0).ImportRow(row)
                    End If

                Next
            Else
                ' Without the date filter the caller gets ds itself, not a copy, and the empty
                ' second dataset is dropped.
                dsMaintenanceDate = ds
            End If


        Catch ex As Exception
            MessageBox.Show("Error GetMaintenanceEntry " & ex.Message)
        End Try
        Return dsMaintenanceDate
    End Function

#End Region

#Region "Maintenance"

    ''' <summary>
    ''' Adds a maintenance record in parameter order: schedule ID, instructions, assignee ID, start
    ''' date, warranty end, warranty begin, provider, active flag. The warranty end comes before its
    ''' begin in both this list and the row, so the two dates are easy to swap; nothing here checks
    ''' that begin precedes end.
    ''' </summary>
    Public Shared Function MaintenanceInsert(ByVal intMaintenanceOccursID As Long, ByVal strInstructions As String, ByVal intAssignedToID As Long, _
                                             ByVal dateStartDate As Date, ByVal dateWarrantyEnds As Date, ByVal dateWarrantyBegins As Date, _
                                             ByVal strWarrantyProvider As String, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceDataSet
        Dim da As New eaMaintenanceDataAdapter
        Try
            ds.eaMaintenance.AddeaMaintenanceRow(intMaintenanceOccursID, strInstructions, intAssignedToID, dateStartDate, dateWarrantyEnds, dateWarrantyBegins, strWarrantyProvider, boolIsActive)
            da.Update(ds)
            trans.Commit()
            MaintenanceInsert = True
        Catch ex As System.Exception
            MaintenanceInsert = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the record by ID and overwrites all eight editable columns, so callers that change one
    ''' field must pass the current values of the rest.
    ''' </summary>
    Public Shared Function MaintenanceUpdate(ByVal intMaintenanceID As Long, ByVal intMaintenanceOccursID As Long, ByVal strInstructions As String, ByVal intAssignedToID As Long, _
                                             ByVal dateStartDate As Date, ByVal dateWarrantyEnds As Date, ByVal dateWarrantyBegins As Date, _
                                             ByVal strWarrantyProvider As String, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceDataSet
        Dim da As New eaMaintenanceDataAdapter
        Try
            da.Fill(ds, intMaintenanceID)
            ds.eaMaintenance(0).MaintenanceOccursID = intMaintenanceOccursID
            ds.eaMaintenance(0).MaintenanceInstructions = strInstructions
            ds.eaMaintenance(0).MaintenanceAssignedToID = intAssignedToID
            ds.eaMaintenance(0).MaintenanceStartDate = dateStartDate
            ds.eaMaintenance(0).MaintenanceWarrantyEnds = dateWarrantyEnds
            ds.eaMaintenance(0).MaintenanceWarrantyBegins = dateWarrantyBegins
            ds.eaMaintenance(0).MaintenanceWarrantyProvider = strWarrantyProvider
            ds.eaMaintenance(0).MaintenanceIsActive = boolIsActive
            da.Update(ds)
            trans.Commit()
            MaintenanceUpdate = True
        Catch ex As System.Exception
            MaintenanceUpdate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Moves only the start date of one maintenance record; schedule, assignee and warranty fields
    ''' stay as stored.
    ''' </summary>
    Public Shared Function MaintenanceUpdateStartDate(ByVal intMaintenanceID As Long, ByVal dateStartDate As Date) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceDataSet
        Dim da As New eaMaintenanceDataAdapter
        Try
            da.Fill(ds, intMaintenanceID)
            ds.eaMaintenance(0).MaintenanceStartDate = dateStartDate
            da.Update(ds)
            trans.Commit()
            MaintenanceUpdateStartDate = True
        Catch ex As System.Exception
            MaintenanceUpdateStartDate = False
            mdlLogging.LogError("Error " & ex.Message)
        Finally
            ds.Dispose()
            trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' True when a maintenance row with this ID exists.
    ''' </summary>
    Public Shared Function checkMaintenanceExits(ByVal intMaintenanceID As Long) As Boolean
        checkMaintenanceExits = False
        Try
            Dim ds As New eaMaintenanceDataSet
            Dim da As New eaMaintenanceDataAdapter
            da.Fill(ds, intMaintenanceID)
            ' A failed fill or any other error is logged and leaves the default False, so False
            ' does not prove that the row is absent.
            checkMaintenanceExits = (ds.eaMaintenance.Rows.Count > 0)
        Catch ex As Exception
            mdlLogging.LogError("checkMaintenanceExits " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The MaintenanceOccursID of the maintenance row; 0 for an unknown ID.
    ''' </summary>
    Public Shared Function getOccursID(ByVal intMaintenanceID As Long) As Long
        getOccursID = 0
        Try
            Dim ds As New eaMaintenanceDataSet
            Dim da As New eaMaintenanceDataAdapter
            da.Fill(ds, intMaintenanceID)
            ' An unknown ID throws here and is logged; the default 0 stays, as it does for any
            ' other error.
            getOccursID = ds.eaMaintenance(0).MaintenanceOccursID
        Catch ex As Exception
            mdlLogging.LogError("getOccursID " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Days to add to a date falling on dayCurrent to reach the next intDayOfWeek (Sunday=0 ..
    ''' Saturday=6, as System.DayOfWeek); 0 when it already falls on it. Monday to Friday gives 4.
    ''' </summary>
    Public Shared Function GetDaysOfWeekToAdd(ByVal dayCurrent As Long, ByVal intDayOfWeek As Long) As Long
        ' The +7 keeps the left side of Mod non-negative, because Mod takes the sign of the
        ' dividend: Friday (5) to Monday (1) is (1 - 5 + 7) Mod 7 = 3, whereas (1 - 5) Mod 7 would
        ' be -4. Both inputs must be in 0..6; dayCurrent 9 with target 0 gives -2.
        Return (intDayOfWeek - dayCurrent + 7) Mod 7
    End Function

    ''' <summary>
    ''' The first day of the date's month, at the same time of day.
    ''' </summary>
    Public Shared Function SetDayToStartOfMonth(ByVal dateValue As DateTime) As DateTime
        ' Day is 1-based, so the offset is 1 - Day: the 17th moves back 16 days to the 1st, and
        ' the 1st moves by 0. Month, year and time of day are unchanged.
        Return dateValue.AddDays(1 - dateValue.Day)
    End Function

    ''' <summary>
    ''' The last day of the date's month, at the same time of day.
    ''' </summary>
    Public Shared Function SetDayToEndOfMonth(ByVal dateValue As DateTime) As DateTime
        ' DaysInMonth covers month length and leap years: in a 30-day month the 10th gets 20 added
        ' and lands on the 30th, and in a 28-day month it gets 18 and lands on the 28th.
        Return dateValue.AddDays(Date.DaysInMonth(dateValue.Year, dateValue.Month) - dateValue.Day)
    End Function

#End Region

End Class
