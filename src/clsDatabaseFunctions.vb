Imports System.Management
Imports ValtatiaAsset
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

Partial Public Class clsDatabaseFunctions
    ''' <summary>
    ''' Errors are only logged. A dataset created before a failed Fill is still returned, possibly
    ''' empty; Nothing is returned if creating the dataset itself fails. The other GetDataset
    ''' functions below behave the same way.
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

    Public Shared Function LocationGetDataset(ByVal strLocationName As String, ByVal intSiteID As Long) As DataSet
        Try
            LocationGetDataset = New vwLocationDataSet
            Dim myAdapter As New vwLocationDataAdapter
            myAdapter.Fill(LocationGetDataset, intSiteID, strLocationName)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    Public Shared Function LocationInsert(ByVal strLocationName As String, ByVal strLocationDescription As String, ByVal strLocationNotes As String, ByVal intSiteID As Long, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaLocationDataSet
        Dim da As New eaLocationDataAdapter
        Try
            ' The site ID goes first in the row method, ahead of the name, unlike this method's
            ' parameter order.
            ds.eaLocation.AddeaLocationRow(intSiteID, strLocationName, strLocationDescription, strLocationNotes, boolIsActive)
            ' Commit runs only after Update succeeds. When anything throws, the transaction is
            ' disposed without Commit and False is returned.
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

    Public Shared Function LocationUpdate(ByVal intLocationID As Long, ByVal strLocationName As String, ByVal strLocationDescription As String, ByVal strLocationNotes As String, ByVal intSiteID As Long, ByVal boolIsActive As Boolean) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaLocationDataSet
        Dim da As New eaLocationDataAdapter
        Try
            ' Fill by ID, then edit row 0. An unknown ID throws, nothing is saved and False is
            ' returned. Failure is only reported through the return value; nothing is logged.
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

    Public Shared Function CheckLocationIsPresent(ByVal intLocationID As Long) As Boolean
        Try
            ' A location counts as present when MissingStockGetDataset returns at least one row
            ' for this ID. On error a message is shown and the default False is returned.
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

    Public Shared Function LocationDelete(ByVal intLocationID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaLocationDataSet
        Dim da As New eaLocationDataAdapter
        Try
            ' An unknown ID throws at row 0, nothing is saved and False is returned. Failure is
            ' only reported through the return value; nothing is logged.
            da.Fill(ds, intLocationID)
            ' This deactivates the row rather than removing it, so the location keeps its ID and
            ' can still be fetched by ID.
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

    Public Shared Function getLocationID(ByVal strLocation As String, ByVal intSiteID As Long) As Long
        getLocationID = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.LocationGetDataset(strLocation, intSiteID)
            ' Exactly one row is required, so both no match and duplicate names give -1. The value
            ' 0 stays only when the lookup throws before a value is set.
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

    Public Shared Function getLocationIDAssetInLocation(ByVal strAssetNo As String) As Long
        getLocationIDAssetInLocation = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.AssetGetDataset(strAssetNo, False)
            ' Exactly one asset row is required, so no match and duplicates both give -1. The
            ' value 0 stays only when the lookup throws first.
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

    Public Shared Function getLocationName(ByVal intLocationID As Long) As String
        getLocationName = ""
        Try
            Dim ds As New eaLocationDataSet
            Dim da As New eaLocationDataAdapter
            da.Fill(ds, intLocationID)
            ' A missing row for the ID raises an error here, which is shown and leaves the empty
            ' string as the result.
            getLocationName = ds.eaLocation(0).LocationName
        Catch ex As Exception
            MessageBox.Show("Error getLocationName " & ex.Message)
        End Try

    End Function

#Region " xXXXDepartmentDataSet"
    ''' <summary>
    ''' The lookup is by department code, which getDepartmentID relies on to find a single ID.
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

    Public Shared Function DepartmentUpdate(ByVal intDepartmentID As Long, ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xDepartmentDataSet
        Dim da As New xDepartmentDataAdapter
        Try
            ' An unknown ID throws at row 0, so nothing is saved and False is returned.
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


    Public Shared Function getDepartmentID(ByVal strDepartmentCode As String) As Long
        getDepartmentID = 0
        Dim ds As DataSet
        Try
            ds = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode)
            ' Exactly one row is required, so no match and duplicate codes both give -1. The value
            ' 0 stays only when the lookup throws first.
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

    Public Shared Function ContactAttachmentGetDataset(ByVal intForeignID As Long) As DataSet
        Try
            ContactAttachmentGetDataset = New vwContactAttachmentDataSet
            Dim myAdapter As New vwContactAttachmentDataAdapter
            myAdapter.Fill(ContactAttachmentGetDataset, intForeignID)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    Public Shared Function ContactAttachmentInsert(ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Long, ByVal intForeignID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentDataSet
        Dim da As New xContactAttachmentDataAdapter
        Try
            ' The row method takes the foreign ID before the attachment type ID, the reverse of
            ' this method's parameters.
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

    Public Shared Function ContactAttachmentUpdate(ByVal intAttachmentID As Long, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Long, ByVal intForeignID As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New xContactAttachmentDataSet
        Dim da As New xContactAttachmentDataAdapter
        Try
            ' Only the file name and type are written to the filled row. An unknown ID throws at
            ' row 0 and gives False.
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

#Region " AttachmentType"

    Public Shared Function AttachmentTypeGetDataset(ByVal strTypeDescription As String) As DataSet
        Try
            AttachmentTypeGetDataset = New vwContactAttachmentTypeDataSet
            Dim myAdapter As New vwContactAttachmentTypeDataAdapter
            myAdapter.Fill(AttachmentTypeGetDataset, strTypeDescription)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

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
    ''' Rows are filtered by both description and the active flag, so an inactive condition is not
    ''' found when True is passed.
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

    Public Shared Function ConditionGetDefault() As Long
        Dim drconditiondefault As DataSet
        ' The value 0 is returned only if the lookup throws.
        ConditionGetDefault = 0
        Try
            ' The default is the active condition described "Excellent"; -1 is returned when none
            ' exists.
            drconditiondefault = clsDatabaseFunctions.ConditionGetDataset("Excellent", True)
            If drconditiondefault.Tables(0).Rows.Count = 0 Then
                ConditionGetDefault = -1
            Else
                Dim row As DataRow
                ' With several matches the loop leaves the ID of the last row. For example, rows
                ' with IDs 3 then 7 give 7.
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

    Public Shared Function MaintenanceOccursGetDataset(ByVal strMaintenanceOccursDescription As String) As DataSet
        Try
            MaintenanceOccursGetDataset = New vwMaintenanceOccursDataSet
            Dim myAdapter As New vwMaintenanceOccursDataAdapter
            myAdapter.Fill(MaintenanceOccursGetDataset, strMaintenanceOccursDescription)
        Catch ex As System.Exception
            mdlLogging.LogError("Error " & ex.Message)
        End Try
    End Function

    Public Shared Function MaintenanceOccursInsert(ByVal strDescription As String, ByVal intDays As Long, ByVal intMonths As Long, _
                                                    ByVal intDayOfTheWeek As Long, ByVal intNoOfWeeks As Long, _
                                                    ByVal boolUseFirstMonthMethod As Boolean, ByVal boolIsActive As Boolean, _
                                                    ByVal intSelectedTab As Long) As Boolean
        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceOccursDataSet
        Dim da As New eaMaintenanceOccursDataAdapter
        Try
            ' The row method takes IsActive fourth, before day of week, number of weeks, month
            ' method and tab, which differs from this method's parameter order. Match the
            ' arguments by meaning when editing.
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
    ''' The selected tab comes before IsActive here, the reverse of MaintenanceOccursInsert, so
    ''' positional calls to the two methods are not interchangeable.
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

    Public Shared Function MaintenanceOccursUpdateDate(ByVal intMaintenanceOccursID As Long, ByVal strDescription As String) As Boolean

        Dim trans As New DeklaritTransaction
        Dim ds As New eaMaintenanceOccursDataSet
        Dim da As New eaMaintenanceOccursDataAdapter
        Try
            da.Fill(ds, intMaintenanceOccursID)
            ' Only the description column is written. GetMaintenanceEntry parses a column of this
            ' name with CDate, so the text passed here needs to be a date it can read.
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
                    ' MaintenanceOccursDescription is read as a date here, so every row must hold
                    ' text that CDate can parse under the current culture. One unparsable value
                    ' ends the loop, shows a message and returns only the rows imported before it.
                    maintenancedate = CDate(row("MaintenanceOccursDescription"))
                    ' Keeps rows that are due now or earlier. A date of yesterday, or one equal to
                    ' Date.Now, is kept; a date of tomorrow is dropped.
                    If Date.Compare(maintenancedate, Date.Now) <= 0 Then
                        ' ImportRow copies the row into the separate result dataset, so the filled
                        ' dataset keeps all its rows.
                        dsMaintenanceDate.Tables(0).ImportRow(row)
                    End If

                Next
            Else
                ' Without date filtering, the filled dataset itself is returned with every row the
                ' filter parameters matched.
                dsMaintenanceDate = ds
            End If


        Catch ex As Exception
            MessageBox.Show("Error GetMaintenanceEntry " & ex.Message)
        End Try
        ' This is returned even after an error, so callers get an empty or partial dataset rather
        ' than Nothing.
        Return dsMaintenanceDate
    End Function

#End Region

End Class
