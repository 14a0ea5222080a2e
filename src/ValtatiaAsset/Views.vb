' ValtatiaAsset data layer. Read-only view entities (vw*): a typed dataset with one table and an adapter whose Fill
' overloads are the ones the callers use. Pattern: see the header of Base.vb. A view with exactly a table's columns
' holds that table entity's typed table; the others have their own table of plain EntityRows (no caller reads a typed
' row property of them), and the joined ones select from the SQL views of db/views.sql.
' Text filters: Nothing counts as "" and "" means all; QueryFilter.Prefix gives "starts with", QueryFilter.Exact an
' exact match (for the lookups whose callers need a single row).

Namespace ValtatiaAsset

    Friend NotInheritable Class QueryFilter

        ' The value for "Column LIKE @p": the text followed by %, so "" matches every value.
        Friend Shared Function Prefix(value As String) As String
            Return If(value, "") & "%"
        End Function

        ' The value for "(@p = '' OR Column = @p)".
        Friend Shared Function Exact(value As String) As String
            Return If(value, "")
        End Function
    End Class

    ' Handheld export counts (frmDataTransfer): the rows clsGeneralMethods.SynchToMobile* sends. Text filters are prefixes.
    Public Class vwCommsAssetDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' Hands the dataset its name and a fresh vwCommsAssetDataTable, so each dataset instance
        ''' starts with its own empty table. The vwCommsAsset property below casts MainTable back to
        ''' this same class, so the constructor and the property must always name the same table
        ''' type.
        ''' </summary>
        Public Sub New()
            MyBase.New("vwCommsAssetDataSet", New vwCommsAssetDataTable())
        End Sub

        ''' <summary>
        ''' Typed access to the one table. CType on a reference type throws InvalidCastException
        ''' when the object is of another class, so changing the table passed to MyBase.New without
        ''' changing this cast breaks the first read, not construction.
        ''' </summary>
        Public ReadOnly Property vwCommsAsset As vwCommsAssetDataTable
            Get
                Return CType(MainTable, vwCommsAssetDataTable)
            End Get
        End Property

        ''' <summary>
        ''' A view table of plain EntityRows: callers read its values by column name, not through
        ''' generated row properties, so no row class is declared here.
        ''' </summary>
        Public Class vwCommsAssetDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' The column list gives each column's name and type, in the order the export rows
                ' carry them. AssetIsDisposed is declared Boolean to match the bit compared with
                ' @p4 in Fill below.
                MyBase.New("vwCommsAsset", Nothing, "AssetID Long, AssetNo String, AssetTypeCode String, SiteCode String, LocationCode String, Description String, SerialNo String, DepartmentCode String, AssetIsDisposed Boolean")
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' The adapter is tied to the table type by its generic argument; it only adds a Fill overload
    ''' and leaves the query running to FillSql.
    ''' </summary>
    Public Class vwCommsAssetDataAdapter
        Inherits QueryDataAdapter(Of vwCommsAssetDataSet.vwCommsAssetDataTable)

        Public Function Fill(ds As DataSet, SiteName As String, LocationName As String, DepartmentCode As String, AssetTypeName As String, IsDisposed As Boolean) As Integer
            Return FillSql(ds, "SELECT * FROM vwCommsAsset WHERE SiteCode LIKE @p0 AND LocationCode LIKE @p1 AND DepartmentCode LIKE @p2" &
                           " AND AssetTypeCode LIKE @p3 AND AssetIsDisposed = @p4 ORDER BY AssetID",
                           QueryFilter.Prefix(SiteName), QueryFilter.Prefix(LocationName), QueryFilter.Prefix(DepartmentCode), QueryFilter.Prefix(AssetTypeName), IsDisposed)
        End Function
    End Class

    Public Class vwCommsAssetTypeDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' As with the other views, the table passed here and the type cast in the vwCommsAssetType
        ''' property must be the same class.
        ''' </summary>
        Public Sub New()
            MyBase.New("vwCommsAssetTypeDataSet", New vwCommsAssetTypeDataTable())
        End Sub

        Public ReadOnly Property vwCommsAssetType As vwCommsAssetTypeDataTable
            Get
                Return CType(MainTable, vwCommsAssetTypeDataTable)
            End Get
        End Property

        Public Class vwCommsAssetTypeDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Five columns, among them the CategoryID link and CODuration as an Integer; the
                ' Fill below selects the whole view, so these names are the ones the rows are read
                ' by.
                MyBase.New("vwCommsAssetType", Nothing, "AssetTypeID Long, AssetTypeBarcode String, AssetTypeDescription String, CategoryID Long, CODuration Integer")
            End Sub
        End Class
    End Class

    Public Class vwCommsAssetTypeDataAdapter
        Inherits QueryDataAdapter(Of vwCommsAssetTypeDataSet.vwCommsAssetTypeDataTable)

        ''' <summary>
        ''' There is no filter and no ORDER BY, so every asset type in the view is loaded and the
        ''' row order is whatever the database returns.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillSql(ds, "SELECT * FROM vwCommsAssetType")
        End Function
    End Class

    Public Class vwCommsContactsDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the contacts table that the vwCommsContacts property reads back through
            ' MainTable.
            MyBase.New("vwCommsContactsDataSet", New vwCommsContactsDataTable())
        End Sub

        Public ReadOnly Property vwCommsContacts As vwCommsContactsDataTable
            Get
                Return CType(MainTable, vwCommsContactsDataTable)
            End Get
        End Property

        Public Class vwCommsContactsDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Both flags are Boolean, so a caller can tell employees from other contacts and
                ' active from inactive ones without a second query.
                MyBase.New("vwCommsContacts", Nothing, "ContactsID Long, ContactIsEmployee Boolean, ContactBarcode String, ContactIsActive Boolean")
            End Sub
        End Class
    End Class

    Public Class vwCommsContactsDataAdapter
        Inherits QueryDataAdapter(Of vwCommsContactsDataSet.vwCommsContactsDataTable)

        ''' <summary>
        ''' Loads the whole view unfiltered and unordered; any selection of contacts for the export
        ''' has to happen in the view or in the caller.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillSql(ds, "SELECT * FROM vwCommsContacts")
        End Function
    End Class

    Public Class vwCommsLocationDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the location table that the vwCommsLocation property reads back through
            ' MainTable.
            MyBase.New("vwCommsLocationDataSet", New vwCommsLocationDataTable())
        End Sub

        Public ReadOnly Property vwCommsLocation As vwCommsLocationDataTable
            Get
                Return CType(MainTable, vwCommsLocationDataTable)
            End Get
        End Property

        Public Class vwCommsLocationDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Each row pairs a location barcode with its site's barcode, so a location can be
                ' resolved without a join on the caller's side.
                MyBase.New("vwCommsLocation", Nothing, "LocationCEID Long, LocationBarcode String, SiteBarcode String")
            End Sub
        End Class
    End Class

    Public Class vwCommsLocationDataAdapter
        Inherits QueryDataAdapter(Of vwCommsLocationDataSet.vwCommsLocationDataTable)

        ''' <summary>
        ''' Loads the whole view unfiltered and unordered.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillSql(ds, "SELECT * FROM vwCommsLocation")
        End Function
    End Class

    ' Conditions whose description starts with the text and whose active flag is the one given.
    Public Class vwConditionDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses eaConditionDataSet's typed table instead of declaring its own, so callers get
            ' its typed rows; the property below must cast to that same type.
            MyBase.New("vwConditionDataSet", New eaConditionDataSet.eaConditionDataTable())
        End Sub

        Public ReadOnly Property vwCondition As eaConditionDataSet.eaConditionDataTable
            Get
                ' The cast holds only while the constructor above passes an eaConditionDataTable.
                Return CType(MainTable, eaConditionDataSet.eaConditionDataTable)
            End Get
        End Property
    End Class

    Public Class vwConditionDataAdapter
        Inherits QueryDataAdapter(Of eaConditionDataSet.eaConditionDataTable)

        ''' <summary>
        ''' The SELECT names exactly the three columns of the typed table, so a column added to
        ''' eaCondition's typed table has to be added to this list as well. For example, ("Go",
        ''' True) binds 'Go%' and True: active conditions whose description starts with "Go";
        ''' (Nothing, False) lists every inactive condition. There is no "either" value for IsActive
        ''' and no ORDER BY.
        ''' </summary>
        Public Function Fill(ds As DataSet, ConditionDescription As String, IsActive As Boolean) As Integer
            Return FillSql(ds, "SELECT ConditionID, ConditionDescription, ConditionIsActive FROM eaCondition" &
                           " WHERE ConditionDescription LIKE @p0 AND ConditionIsActive = @p1",
                           QueryFilter.Prefix(ConditionDescription), IsActive)
        End Function
    End Class

    ' The contacts of one company, in the pick-list order: first name, last name, then the hidden IDs.
    Public Class vwContactAssignedToDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the pick-list table that the vwContactAssignedTo property reads back through
            ' MainTable.
            MyBase.New("vwContactAssignedToDataSet", New vwContactAssignedToDataTable())
        End Sub

        Public ReadOnly Property vwContactAssignedTo As vwContactAssignedToDataTable
            Get
                Return CType(MainTable, vwContactAssignedToDataTable)
            End Get
        End Property

        Public Class vwContactAssignedToDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' The column order here matches the order of the SELECT in Fill, with the two ID
                ' columns last.
                MyBase.New("vwContactAssignedTo", Nothing, "ContactFirstName String, ContactLastName String, CompanyID Long, ContactID Long")
            End Sub
        End Class
    End Class

    Public Class vwContactAssignedToDataAdapter
        Inherits QueryDataAdapter(Of vwContactAssignedToDataSet.vwContactAssignedToDataTable)

        ''' <summary>
        ''' Reads xContacts directly rather than a SQL view. CompanyID is a required exact match
        ''' with no "all" value, and there is no ORDER BY, so rows come in the order the database
        ''' returns them.
        ''' </summary>
        Public Function Fill(ds As DataSet, CompanyID As Long) As Integer
            Return FillSql(ds, "SELECT ContactFirstName, ContactLastName, CompanyID, ContactID FROM xContacts WHERE CompanyID = @p0",
                           CompanyID)
        End Function
    End Class

    Public Class vwContactAttachmentDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the attachment table that the vwContactAttachment property reads back
            ' through MainTable.
            MyBase.New("vwContactAttachmentDataSet", New vwContactAttachmentDataTable())
        End Sub

        Public ReadOnly Property vwContactAttachment As vwContactAttachmentDataTable
            Get
                Return CType(MainTable, vwContactAttachmentDataTable)
            End Get
        End Property

        Public Class vwContactAttachmentDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' AttachmentForeignID is the column the Fill below filters on;
                ' AttachmentTypeDescription comes from the view's join, so a caller can show the
                ' type without a second lookup.
                MyBase.New("vwContactAttachment", Nothing, "AttachmentID Long, AttachmentFileName String, AttachmentForeignID Long, AttachmentTypeID Long, AttachmentTypeDescription String")
            End Sub
        End Class
    End Class

    Public Class vwContactAttachmentDataAdapter
        Inherits QueryDataAdapter(Of vwContactAttachmentDataSet.vwContactAttachmentDataTable)

        ''' <summary>
        ''' Exact match on the foreign ID, with no "all" value; for example, ForeignID 12 loads only
        ''' the attachments whose AttachmentForeignID is 12, in no set order.
        ''' </summary>
        Public Function Fill(ds As DataSet, ForeignID As Long) As Integer
            Return FillSql(ds, "SELECT * FROM vwContactAttachment WHERE AttachmentForeignID = @p0",
                           ForeignID)
        End Function
    End Class

    Public Class vwContactAttachmentTypeDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses the typed attachment type table declared in xContactAttachmentTypeDataSet, so
            ' callers get its typed rows.
            MyBase.New("vwContactAttachmentTypeDataSet", New xContactAttachmentTypeDataSet.xAttachmentTypeDataTable())
        End Sub

        Public ReadOnly Property vwContactAttachmentType As xContactAttachmentTypeDataSet.xAttachmentTypeDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, xContactAttachmentTypeDataSet.xAttachmentTypeDataTable)
            End Get
        End Property
    End Class

    Public Class vwContactAttachmentTypeDataAdapter
        Inherits QueryDataAdapter(Of xContactAttachmentTypeDataSet.xAttachmentTypeDataTable)

        ''' <summary>
        ''' Selects exactly the two columns of the typed table from xAttachmentType. For example,
        ''' "Ph" binds 'Ph%', and Nothing or "" binds '%', which loads every type whose description
        ''' is not NULL.
        ''' </summary>
        Public Function Fill(ds As DataSet, TypeDescription As String) As Integer
            Return FillSql(ds, "SELECT AttachmentTypeID, AttachmentTypeDescription FROM xAttachmentType WHERE AttachmentTypeDescription LIKE @p0",
                           QueryFilter.Prefix(TypeDescription))
        End Function
    End Class

    ' All departments, or the one with exactly this code (getDepartmentID needs a single row).
    Public Class vwDepartmentDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses xDepartmentDataSet's typed table, so the department rows returned are typed
            ' rows.
            MyBase.New("vwDepartmentDataSet", New xDepartmentDataSet.xDepartmentDataTable())
        End Sub

        Public ReadOnly Property vwDepartment As xDepartmentDataSet.xDepartmentDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, xDepartmentDataSet.xDepartmentDataTable)
            End Get
        End Property
    End Class

    Public Class vwDepartmentDataAdapter
        Inherits QueryDataAdapter(Of xDepartmentDataSet.xDepartmentDataTable)

        Public Function Fill(ds As DataSet, DepartmentCode As String) As Integer
            Return FillSql(ds, "SELECT DepartmentID, DepartmentCode, DepartmentName FROM xDepartment WHERE (@p0 = '' OR DepartmentCode = @p0)",
                           QueryFilter.Exact(DepartmentCode))
        End Function
    End Class

    ' The depreciation rows of one asset (the filter is the asset ID).
    Public Class vwDepreciationByAssetNoDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses eaDepreciationDataSet's typed table; the Fill below selects exactly its ten
            ' columns.
            MyBase.New("vwDepreciationByAssetNoDataSet", New eaDepreciationDataSet.eaDepreciationDataTable())
        End Sub

        Public ReadOnly Property vwDepreciationByAssetNo As eaDepreciationDataSet.eaDepreciationDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, eaDepreciationDataSet.eaDepreciationDataTable)
            End Get
        End Property
    End Class

    Public Class vwDepreciationByAssetNoDataAdapter
        Inherits QueryDataAdapter(Of eaDepreciationDataSet.eaDepreciationDataTable)

        ''' <summary>
        ''' Selects from eaDepreciation itself. A column added to the typed table must also be added
        ''' to this SELECT. AssetID is a required exact match with no "all" value, and no ORDER BY
        ''' is given, so an asset with several depreciation rows gets them in database order.
        ''' </summary>
        Public Function Fill(ds As DataSet, AssetID As Integer) As Integer
            Return FillSql(ds, "SELECT DepreciationID, DepreciationPurchaseOrder, DepreciationBeginDate, DepreciationPurchaseDate, DepreciationLastDepreciationDate," &
                           " DepreciationPurchaseCost, DepreciationSalvageValue, AssetID, DepreciationPeriod, DepreciationCurrentValue FROM eaDepreciation WHERE AssetID = @p0",
                           AssetID)
        End Function
    End Class

    ' The discrepancies of a location; an asset number or status description narrows them to exact matches.
    Public Class vwDiscrepancyDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the discrepancy table that the vwDiscrepancy property reads back through
            ' MainTable.
            MyBase.New("vwDiscrepancyDataSet", New vwDiscrepancyDataTable())
        End Sub

        Public ReadOnly Property vwDiscrepancy As vwDiscrepancyDataTable
            Get
                Return CType(MainTable, vwDiscrepancyDataTable)
            End Get
        End Property

        Public Class vwDiscrepancyDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Both the IDs and the text columns come from the view, so the Fill can filter on
                ' the asset number and the status description without joins.
                MyBase.New("vwDiscrepancy", Nothing, "DiscrepancyID Long, LocationID Long, SiteID Long, DiscrepancyStatusID Long, DiscrepancyAssetNo String, DiscrepancyStatusDescription String")
            End Sub
        End Class
    End Class

    Public Class vwDiscrepancyDataAdapter
        Inherits QueryDataAdapter(Of vwDiscrepancyDataSet.vwDiscrepancyDataTable)

        Public Function Fill(ds As DataSet, LocationID As Integer, AssetNo As String, StatusDescription As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwDiscrepancy WHERE LocationID = @p0 AND (@p1 = '' OR DiscrepancyAssetNo = @p1)" &
                           " AND (@p2 = '' OR DiscrepancyStatusDescription = @p2)",
                           LocationID, QueryFilter.Exact(AssetNo), QueryFilter.Exact(StatusDescription))
        End Function
    End Class

    Public Class vwEmployeeFilterByNameDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the employee table that the vwEmployeeFilterByName property reads back
            ' through MainTable.
            MyBase.New("vwEmployeeFilterByNameDataSet", New vwEmployeeFilterByNameDataTable())
        End Sub

        Public ReadOnly Property vwEmployeeFilterByName As vwEmployeeFilterByNameDataTable
            Get
                Return CType(MainTable, vwEmployeeFilterByNameDataTable)
            End Get
        End Property

        Public Class vwEmployeeFilterByNameDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Only the ID and the two name parts are kept, matching the three columns selected
                ' in Fill.
                MyBase.New("vwEmployeeFilterByName", Nothing, "ContactID Long, ContactFirstName String, ContactLastName String")
            End Sub
        End Class
    End Class

    Public Class vwEmployeeFilterByNameDataAdapter
        Inherits QueryDataAdapter(Of vwEmployeeFilterByNameDataSet.vwEmployeeFilterByNameDataTable)

        ''' <summary>
        ''' ContactIsEmployee = 1 is fixed in the SQL, so non-employee contacts never appear. Both
        ''' names are prefixes. For example, ("", "Sm") gives every employee whose last name starts
        ''' with "Sm". A NULL first or last name fails LIKE '%', so such contacts drop out even with
        ''' blank filters. There is no ORDER BY.
        ''' </summary>
        Public Function Fill(ds As DataSet, FirstName As String, LastName As String) As Integer
            Return FillSql(ds, "SELECT ContactID, ContactFirstName, ContactLastName FROM xContacts" &
                           " WHERE ContactIsEmployee = 1 AND ContactFirstName LIKE @p0 AND ContactLastName LIKE @p1",
                           QueryFilter.Prefix(FirstName), QueryFilter.Prefix(LastName))
        End Function
    End Class

    ' The active locations of a site, or the one with exactly this name (getLocationID needs a single row).
    ' LocationDelete only clears LocationIsActive, so deleted locations drop out here.
    Public Class vwLocationDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses eaLocationDataSet's typed table; vwLocationAll below uses the same table
            ' class.
            MyBase.New("vwLocationDataSet", New eaLocationDataSet.eaLocationDataTable())
        End Sub

        Public ReadOnly Property vwLocation As eaLocationDataSet.eaLocationDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, eaLocationDataSet.eaLocationDataTable)
            End Get
        End Property
    End Class

    Public Class vwLocationDataAdapter
        Inherits QueryDataAdapter(Of eaLocationDataSet.eaLocationDataTable)

        ''' <summary>
        ''' SiteID is required, LocationName is an optional exact match, and LocationIsActive = 1 is
        ''' fixed in the SQL. For example, (3, "") lists the active locations of site 3, and (3,
        ''' "Store") gives only the active ones on site 3 named exactly "Store". The selected
        ''' columns are exactly the typed table's six.
        ''' </summary>
        Public Function Fill(ds As DataSet, SiteID As Long, LocationName As String) As Integer
            Return FillSql(ds, "SELECT LocationID, SiteID, LocationName, LocationDescription, LocationNotes, LocationIsActive FROM eaLocation" &
                           " WHERE SiteID = @p0 AND (@p1 = '' OR LocationName = @p1) AND LocationIsActive = 1",
                           SiteID, QueryFilter.Exact(LocationName))
        End Function
    End Class

    ' The active locations of any site with exactly this name (the duplicate check of frmLocationEdit).
    Public Class vwLocationAllDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Shares eaLocationDataSet's typed table with vwLocation, so rows from both adapters
            ' have the same shape.
            MyBase.New("vwLocationAllDataSet", New eaLocationDataSet.eaLocationDataTable())
        End Sub

        Public ReadOnly Property vwLocationAll As eaLocationDataSet.eaLocationDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, eaLocationDataSet.eaLocationDataTable)
            End Get
        End Property
    End Class

    Public Class vwLocationAllDataAdapter
        Inherits QueryDataAdapter(Of eaLocationDataSet.eaLocationDataTable)

        Public Function Fill(ds As DataSet, LocationName As String) As Integer
            Return FillSql(ds, "SELECT LocationID, SiteID, LocationName, LocationDescription, LocationNotes, LocationIsActive FROM eaLocation" &
                           " WHERE LocationName = @p0 AND LocationIsActive = 1",
                           QueryFilter.Exact(LocationName))
        End Function
    End Class

    Public Class vwMaintenanceDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the maintenance table that the vwMaintenance property reads back through
            ' MainTable.
            MyBase.New("vwMaintenanceDataSet", New vwMaintenanceDataTable())
        End Sub

        Public ReadOnly Property vwMaintenance As vwMaintenanceDataTable
            Get
                Return CType(MainTable, vwMaintenanceDataTable)
            End Get
        End Property

        Public Class vwMaintenanceDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' One row combines the maintenance record with the fields of its MaintenanceOccurs
                ' schedule, so a caller gets both the instructions and the repeat settings from
                ' one read.
                MyBase.New("vwMaintenance", Nothing, "MaintenanceID Long, MaintenanceOccursID Long, MaintenanceInstructions String, MaintenanceAssignedToID Long, MaintenanceStartDate Date, MaintenanceWarrantyEnds Date, MaintenanceWarrantyBegins Date, MaintenanceWarrantyProvider String, MaintenanceIsActive Boolean, MaintenanceOccursDescription String, MaintenanceOccursNoOfDays Integer, MaintenanceOccursNoOfMonths Integer, MaintenanceOccursIsActive Boolean, MaintenanceOccursDayOfTheWeek Integer, MaintenanceOccursNoOfWeeks Integer, MaintenanceOccursUseMonthMethod1 Boolean, MaintenanceOccursTabSelected Integer")
            End Sub
        End Class
    End Class

    Public Class vwMaintenanceDataAdapter
        Inherits QueryDataAdapter(Of vwMaintenanceDataSet.vwMaintenanceDataTable)

        ''' <summary>
        ''' Exact match on MaintenanceID with no "all" value, so a caller gets the joined row or
        ''' rows for that ID and an empty table when the ID is not present.
        ''' </summary>
        Public Function Fill(ds As DataSet, MaintenanceID As Long) As Integer
            Return FillSql(ds, "SELECT * FROM vwMaintenance WHERE MaintenanceID = @p0",
                           MaintenanceID)
        End Function
    End Class

    ' The schedules with exactly this description (callers pass an asset ID as text and keep the last row,
    ' so the newest comes last).
    Public Class vwMaintenanceOccursDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses eaMaintenanceOccursDataSet's typed table; the Fill below selects exactly its
            ' nine columns.
            MyBase.New("vwMaintenanceOccursDataSet", New eaMaintenanceOccursDataSet.eaMaintenanceOccursDataTable())
        End Sub

        Public ReadOnly Property vwMaintenanceOccurs As eaMaintenanceOccursDataSet.eaMaintenanceOccursDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, eaMaintenanceOccursDataSet.eaMaintenanceOccursDataTable)
            End Get
        End Property
    End Class

    Public Class vwMaintenanceOccursDataAdapter
        Inherits QueryDataAdapter(Of eaMaintenanceOccursDataSet.eaMaintenanceOccursDataTable)

        ''' <summary>
        ''' Plain "=" with no "''" arm, so Nothing or "" matches only schedules whose description is
        ''' empty. ORDER BY MaintenanceOccursID puts the highest ID last; for example, IDs 7 and 12
        ''' sharing the description "15" load as 7 then 12, and a caller that keeps the last row
        ''' gets 12.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As String) As Integer
            Return FillSql(ds, "SELECT MaintenanceOccursID, MaintenanceOccursDescription, MaintenanceOccursNoOfDays, MaintenanceOccursNoOfMonths, MaintenanceOccursIsActive," &
                           " MaintenanceOccursDayOfTheWeek, MaintenanceOccursNoOfWeeks, MaintenanceOccursUseMonthMethod1, MaintenanceOccursTabSelected" &
                           " FROM eaMaintenanceOccurs WHERE MaintenanceOccursDescription = @p0 ORDER BY MaintenanceOccursID",
                           QueryFilter.Exact(Description))
        End Function
    End Class

    Public Class vwMaintenanceOverdueDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the overdue table that the vwMaintenanceOverdue property reads back through
            ' MainTable.
            MyBase.New("vwMaintenanceOverdueDataSet", New vwMaintenanceOverdueDataTable())
        End Sub

        Public ReadOnly Property vwMaintenanceOverdue As vwMaintenanceOverdueDataTable
            Get
                Return CType(MainTable, vwMaintenanceOverdueDataTable)
            End Get
        End Property

        Public Class vwMaintenanceOverdueDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Display columns only (descriptions and names rather than their IDs, apart from
                ' AssetID), shaped for listing the assets.
                MyBase.New("vwMaintenanceOverdue", Nothing, "AssetID Long, AssetNo String, AssetTypeDescription String, SiteDescription String, LocationDescription String, ConditionDescription String, DepartmentName String, AssetCategoryDescription String, AssetIsDisposed Boolean, AssetIsCheckedOut Boolean")
            End Sub
        End Class
    End Class

    Public Class vwMaintenanceOverdueDataAdapter
        Inherits QueryDataAdapter(Of vwMaintenanceOverdueDataSet.vwMaintenanceOverdueDataTable)

        ''' <summary>
        ''' There is no WHERE clause, so which assets count as overdue is decided entirely by the
        ''' SQL view; ORDER BY AssetID keeps the list in ID order.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillSql(ds, "SELECT * FROM vwMaintenanceOverdue ORDER BY AssetID")
        End Function
    End Class

    Public Class vwMissingStockByLocationDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the missing stock table that the vwMissingStockByLocation property reads
            ' back through MainTable.
            MyBase.New("vwMissingStockByLocationDataSet", New vwMissingStockByLocationDataTable())
        End Sub

        Public ReadOnly Property vwMissingStockByLocation As vwMissingStockByLocationDataTable
            Get
                Return CType(MainTable, vwMissingStockByLocationDataTable)
            End Get
        End Property

        Public Class vwMissingStockByLocationDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' MissingStockLocationID is declared Integer, matching the Integer LocationID the
                ' Fill below binds against it; SiteID and AssetIsCheckedOut let a caller group or
                ' flag the missing assets.
                MyBase.New("vwMissingStockByLocation", Nothing, "MissingStockID Long, MissingStockLocationID Integer, AssetNo String, AssetID Long, AssetTypeDescription String, SiteDescription String, LocationDescription String, ConditionDescription String, DepartmentName String, AssetCategoryDescription String, SiteID Long, AssetIsCheckedOut Boolean")
            End Sub
        End Class
    End Class

    Public Class vwMissingStockByLocationDataAdapter
        Inherits QueryDataAdapter(Of vwMissingStockByLocationDataSet.vwMissingStockByLocationDataTable)

        ''' <summary>
        ''' Exact match on the location with no "all" value, ordered by MissingStockID so the
        ''' entries appear in ID order.
        ''' </summary>
        Public Function Fill(ds As DataSet, LocationID As Integer) As Integer
            Return FillSql(ds, "SELECT * FROM vwMissingStockByLocation WHERE MissingStockLocationID = @p0 ORDER BY MissingStockID",
                           LocationID)
        End Function
    End Class

    Public Class vwMobileMoveDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the table that the vwMobileMove property reads back through MainTable.
            MyBase.New("vwMobileMoveDataSet", New vwMobileMoveDataTable())
        End Sub

        Public ReadOnly Property vwMobileMove As vwMobileMoveDataTable
            Get
                Return CType(MainTable, vwMobileMoveDataTable)
            End Get
        End Property

        Public Class vwMobileMoveDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' The column names keep the eaMobileMove prefix of the underlying table, since the
                ' Fill reads eaMobileMove directly and not a SQL view.
                MyBase.New("vwMobileMove", Nothing, "eaMobileMoveID Long, eaMobileMoveAssetNo String, eaMobileMoveSiteCode String, eaMobileMoveLocationCode String")
            End Sub
        End Class
    End Class

    Public Class vwMobileMoveDataAdapter
        Inherits QueryDataAdapter(Of vwMobileMoveDataSet.vwMobileMoveDataTable)

        ''' <summary>
        ''' Optional exact filter: "" or Nothing loads every mobile move, and an asset number loads
        ''' only that asset's moves. ORDER BY eaMobileMoveID keeps them in ID order, so the last row
        ''' has the highest ID.
        ''' </summary>
        Public Function Fill(ds As DataSet, AssetNo As String) As Integer
            Return FillSql(ds, "SELECT eaMobileMoveID, eaMobileMoveAssetNo, eaMobileMoveSiteCode, eaMobileMoveLocationCode FROM eaMobileMove" &
                           " WHERE (@p0 = '' OR eaMobileMoveAssetNo = @p0) ORDER BY eaMobileMoveID",
                           QueryFilter.Exact(AssetNo))
        End Function
    End Class

    ' Report rptAssetType. The filter (gSupplierString, "Supplier" at start) is the start of the supplier's name or of
    ' its company type name.
    Public Class vwReportAssetTypesDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportAssetTypes property reads back through
            ' MainTable.
            MyBase.New("vwReportAssetTypesDataSet", New vwReportAssetTypesDataTable())
        End Sub

        Public ReadOnly Property vwReportAssetTypes As vwReportAssetTypesDataTable
            Get
                Return CType(MainTable, vwReportAssetTypesDataTable)
            End Get
        End Property

        Public Class vwReportAssetTypesDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' CompanyName and CompanyTypeName are the two columns the supplier filter is
                ' tested against; AssetTypeCheckoutLength is an Integer.
                MyBase.New("vwReportAssetTypes", Nothing, "AssetTypeID Long, AssetTypeName String, AssetTypeDescription String, AssetTypeModel String, AssetCategoryDescription String, CompanyName String, CompanyTypeName String, AssetTypeCheckoutLength Integer")
            End Sub
        End Class
    End Class

    Public Class vwReportAssetTypesDataAdapter
        Inherits QueryDataAdapter(Of vwReportAssetTypesDataSet.vwReportAssetTypesDataTable)

        Public Function Fill(ds As DataSet, SupplierString As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportAssetTypes WHERE (CompanyName LIKE @p0 OR CompanyTypeName LIKE @p0) ORDER BY AssetTypeName",
                           QueryFilter.Prefix(SupplierString))
        End Function
    End Class

    ' Report rptAudit for one asset: the same rows as vwReportAuditBySiteAndLocation.
    Public Class vwReportAuditByAssetDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportAuditByAsset property reads back through
            ' MainTable.
            MyBase.New("vwReportAuditByAssetDataSet", New vwReportAuditByAssetDataTable())
        End Sub

        Public ReadOnly Property vwReportAuditByAsset As vwReportAuditByAssetDataTable
            Get
                Return CType(MainTable, vwReportAuditByAssetDataTable)
            End Get
        End Property

        Public Class vwReportAuditByAssetDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Same columns in the same order as vwReportAuditBySiteAndLocationDataTable, since
                ' both are filled from the same SQL view; a change to that view's columns means
                ' changing both lists.
                MyBase.New("vwReportAuditByAsset", Nothing, "TransactionID Long, TransactionDate Date, TransactionTypeNo Integer, TransactionTypeDescription String, AssetNo String, AssetTypeDescription String, SiteName String, LocationName String, UserName String, TransactionComments String")
            End Sub
        End Class
    End Class

    Public Class vwReportAuditByAssetDataAdapter
        Inherits QueryDataAdapter(Of vwReportAuditByAssetDataSet.vwReportAuditByAssetDataTable)

        ''' <summary>
        ''' Unlike the site and location overload, there is no date, site, location or type filter
        ''' here. "" or Nothing loads every row of the view, and an asset number loads that asset's
        ''' rows. Ordering by date and then TransactionID keeps rows with equal dates in a fixed
        ''' order.
        ''' </summary>
        Public Function Fill(ds As DataSet, AssetNo As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportAuditBySiteAndLocation WHERE (@p0 = '' OR AssetNo = @p0) ORDER BY TransactionDate, TransactionID",
                           QueryFilter.Exact(AssetNo))
        End Function
    End Class

    ' Report rptAudit: audit transactions (types 5, 8, 9, 10) between the two dates; "" = every site, location,
    ' asset or audit type.
    Public Class vwReportAuditBySiteAndLocationDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportAuditBySiteAndLocation property reads back
            ' through MainTable.
            MyBase.New("vwReportAuditBySiteAndLocationDataSet", New vwReportAuditBySiteAndLocationDataTable())
        End Sub

        Public ReadOnly Property vwReportAuditBySiteAndLocation As vwReportAuditBySiteAndLocationDataTable
            Get
                Return CType(MainTable, vwReportAuditBySiteAndLocationDataTable)
            End Get
        End Property

        Public Class vwReportAuditBySiteAndLocationDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' TransactionTypeNo is an Integer column, while the Fill below takes the type as
                ' text so that "" can mean every type.
                MyBase.New("vwReportAuditBySiteAndLocation", Nothing, "TransactionID Long, TransactionDate Date, TransactionTypeNo Integer, TransactionTypeDescription String, AssetNo String, AssetTypeDescription String, SiteName String, LocationName String, UserName String, TransactionComments String")
            End Sub
        End Class
    End Class

    Public Class vwReportAuditBySiteAndLocationDataAdapter
        Inherits QueryDataAdapter(Of vwReportAuditBySiteAndLocationDataSet.vwReportAuditBySiteAndLocationDataTable)

        Public Function Fill(ds As DataSet, LocationName As String, SiteName As String, AssetNo As String, TransactionTypeNo As String, StartDate As Date, EndDate As Date) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportAuditBySiteAndLocation WHERE LocationName LIKE @p0 AND SiteName LIKE @p1 AND (@p2 = '' OR AssetNo = @p2)" &
                           " AND (@p3 = '' OR TransactionTypeNo = @p3) AND TransactionDate BETWEEN @p4 AND @p5 ORDER BY TransactionDate, TransactionID",
                           QueryFilter.Prefix(LocationName), QueryFilter.Prefix(SiteName), QueryFilter.Exact(AssetNo), QueryFilter.Exact(TransactionTypeNo), StartDate, EndDate)
        End Function
    End Class

    ' Report rptCustomers: customer companies whose name starts with the text, with their contacts.
    Public Class vwReportCustomersDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportCustomers property reads back through
            ' MainTable.
            MyBase.New("vwReportCustomersDataSet", New vwReportCustomersDataTable())
        End Sub

        Public ReadOnly Property vwReportCustomers As vwReportCustomersDataTable
            Get
                Return CType(MainTable, vwReportCustomersDataTable)
            End Get
        End Property

        Public Class vwReportCustomersDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Company and contact columns share a row, so a company with three contacts
                ' appears on three rows with its company columns repeated.
                MyBase.New("vwReportCustomers", Nothing, "CompanyID Long, CompanyCode String, CompanyName String, ContactFirstName String, ContactLastName String, ContactPhone1 String, ContactMobile String, ContactEmail String")
            End Sub
        End Class
    End Class

    Public Class vwReportCustomersDataAdapter
        Inherits QueryDataAdapter(Of vwReportCustomersDataSet.vwReportCustomersDataTable)

        ''' <summary>
        ''' Prefix filter on the company name, ordered by company and then by contact last name, so
        ''' each company's contacts come together. A blank filter binds '%', which loads every
        ''' company whose name is not NULL.
        ''' </summary>
        Public Function Fill(ds As DataSet, CompanyName As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportCustomers WHERE CompanyName LIKE @p0 ORDER BY CompanyName, ContactLastName",
                           QueryFilter.Prefix(CompanyName))
        End Function
    End Class

    ' Report rptLocation: the active locations of the site with this description ("" = all sites).
    Public Class vwReportLocationDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportLocation property reads back through
            ' MainTable.
            MyBase.New("vwReportLocationDataSet", New vwReportLocationDataTable())
        End Sub

        Public ReadOnly Property vwReportLocation As vwReportLocationDataTable
            Get
                Return CType(MainTable, vwReportLocationDataTable)
            End Get
        End Property

        Public Class vwReportLocationDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Only names and descriptions are carried, no IDs, as the report prints text
                ' alone.
                MyBase.New("vwReportLocation", Nothing, "SiteName String, SiteDescription String, LocationName String, LocationDescription String, LocationNotes String")
            End Sub
        End Class
    End Class

    Public Class vwReportLocationDataAdapter
        Inherits QueryDataAdapter(Of vwReportLocationDataSet.vwReportLocationDataTable)

        ''' <summary>
        ''' Exact match on the site description, with "" for every site; ordering by site name and
        ''' then location name groups each site's locations.
        ''' </summary>
        Public Function Fill(ds As DataSet, SiteDescription As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportLocation WHERE (@p0 = '' OR SiteDescription = @p0) ORDER BY SiteName, LocationName",
                           QueryFilter.Exact(SiteDescription))
        End Function
    End Class

    ' Report rptMaintenanceByAsset: the maintenance transactions of one asset ("" = all assets).
    Public Class vwReportMaintenaceByAssetDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportMaintenaceByAsset property reads back
            ' through MainTable.
            MyBase.New("vwReportMaintenaceByAssetDataSet", New vwReportMaintenaceByAssetDataTable())
        End Sub

        Public ReadOnly Property vwReportMaintenaceByAsset As vwReportMaintenaceByAssetDataTable
            Get
                Return CType(MainTable, vwReportMaintenaceByAssetDataTable)
            End Get
        End Property

        Public Class vwReportMaintenaceByAssetDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' TransactionCost is declared Integer here; ReasonDescription and
                ' ConditionDescription come from the view's joins.
                MyBase.New("vwReportMaintenaceByAsset", Nothing, "AssetNo String, AssetSerialNo String, AssetTypeName String, ContactFirstName String, ContactLastName String, TransactionDate Date, TransactionComments String, TransactionCost Integer, TransactionTypeID Long, ReasonDescription String, ConditionDescription String")
            End Sub
        End Class
    End Class

    Public Class vwReportMaintenaceByAssetDataAdapter
        Inherits QueryDataAdapter(Of vwReportMaintenaceByAssetDataSet.vwReportMaintenaceByAssetDataTable)

        ''' <summary>
        ''' Exact match on the asset number, with "" for every asset. Ordering by AssetNo and then
        ''' TransactionDate groups each asset's history oldest first.
        ''' </summary>
        Public Function Fill(ds As DataSet, AssetNo As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportMaintenaceByAsset WHERE (@p0 = '' OR AssetNo = @p0) ORDER BY AssetNo, TransactionDate",
                           QueryFilter.Exact(AssetNo))
        End Function
    End Class

    ' Report rptEmployee: the employees of the departments whose code starts with the text.
    Public Class vwReportsEmployeeDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the report table that the vwReportsEmployee property reads back through
            ' MainTable.
            MyBase.New("vwReportsEmployeeDataSet", New vwReportsEmployeeDataTable())
        End Sub

        Public ReadOnly Property vwReportsEmployee As vwReportsEmployeeDataTable
            Get
                Return CType(MainTable, vwReportsEmployeeDataTable)
            End Get
        End Property

        Public Class vwReportsEmployeeDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Both DepartmentCode and DepartmentName are carried, so the report can group by
                ' code and print the name.
                MyBase.New("vwReportsEmployee", Nothing, "ContactID Long, ContactCode String, ContactFirstName String, ContactLastName String, ContactPosition String, DepartmentCode String, DepartmentName String, ContactPhone1 String, ContactMobile String, ContactEmail String")
            End Sub
        End Class
    End Class

    Public Class vwReportsEmployeeDataAdapter
        Inherits QueryDataAdapter(Of vwReportsEmployeeDataSet.vwReportsEmployeeDataTable)

        ''' <summary>
        ''' Prefix filter on the department code. For example, "IT" includes the departments "IT"
        ''' and "ITS". Rows are ordered by last name and then first name. An employee whose
        ''' DepartmentCode is NULL fails LIKE '%' and is left out even with a blank filter.
        ''' </summary>
        Public Function Fill(ds As DataSet, DepartmentCode As String) As Integer
            Return FillSql(ds, "SELECT * FROM vwReportsEmployee WHERE DepartmentCode LIKE @p0 ORDER BY ContactLastName, ContactFirstName",
                           QueryFilter.Prefix(DepartmentCode))
        End Function
    End Class

    ' The transactions of one asset, eaTransaction's columns in table order.
    Public Class vwTransactionAllTypesDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Reuses eaTransactionDataSet's typed table; vwTransactionByType below shares the same
            ' class, so rows from both adapters have one shape.
            MyBase.New("vwTransactionAllTypesDataSet", New eaTransactionDataSet.eaTransactionDataTable())
        End Sub

        Public ReadOnly Property vwTransactionAllTypes As eaTransactionDataSet.eaTransactionDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, eaTransactionDataSet.eaTransactionDataTable)
            End Get
        End Property
    End Class

    Public Class vwTransactionAllTypesDataAdapter
        Inherits QueryDataAdapter(Of eaTransactionDataSet.eaTransactionDataTable)

        ''' <summary>
        ''' The SELECT lists eaTransaction's columns explicitly to match the typed table, so a
        ''' column added there must also be added here and in vwTransactionByType. AssetID is
        ''' required with no "all" value. Ordering by TransactionDate and then TransactionID keeps
        ''' same-date transactions in insertion-ID order.
        ''' </summary>
        Public Function Fill(ds As DataSet, AssetID As Integer) As Integer
            Return FillSql(ds, "SELECT TransactionID, TransactionTypeID, TransactionDate, TransactionLocationToID, TransactionLocationFromID, AssetID, UserID, ReasonID," &
                           " TransactionComments, TransactionPO, TransactionInvoice, TransactionAssignedTo, TransactionCost, TransactionAssignedType, ContactID," &
                           " TransactionIsCurrent FROM eaTransaction" &
                           " WHERE AssetID = @p0 ORDER BY TransactionDate, TransactionID",
                           AssetID)
        End Function
    End Class

    ' The transactions of one type (ID) for one asset, eaTransaction's columns in table order (the maintenance
    ' history grid shows 2, 6 and 8).
    Public Class vwTransactionByTypeDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Shares eaTransactionDataSet's typed table with vwTransactionAllTypes.
            MyBase.New("vwTransactionByTypeDataSet", New eaTransactionDataSet.eaTransactionDataTable())
        End Sub

        Public ReadOnly Property vwTransactionByType As eaTransactionDataSet.eaTransactionDataTable
            Get
                ' The cast must name the same table class as the constructor above.
                Return CType(MainTable, eaTransactionDataSet.eaTransactionDataTable)
            End Get
        End Property
    End Class

    Public Class vwTransactionByTypeDataAdapter
        Inherits QueryDataAdapter(Of eaTransactionDataSet.eaTransactionDataTable)

        Public Function Fill(ds As DataSet, TransactionTypeID As Integer, AssetID As Integer) As Integer
            Return FillSql(ds, "SELECT TransactionID, TransactionTypeID, TransactionDate, TransactionLocationToID, TransactionLocationFromID, AssetID, UserID, ReasonID," &
                           " TransactionComments, TransactionPO, TransactionInvoice, TransactionAssignedTo, TransactionCost, TransactionAssignedType, ContactID," &
                           " TransactionIsCurrent FROM eaTransaction" &
                           " WHERE TransactionTypeID = @p0 AND AssetID = @p1 ORDER BY TransactionDate, TransactionID",
                           TransactionTypeID, AssetID)
        End Function
    End Class

    ' Users with the active flag given: all of them, or the one with exactly this name (frmUserEdit's existence
    ' check); the second text is the start of the privilege description.
    Public Class vwUsersDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the users table that the vwUsers property reads back through MainTable.
            MyBase.New("vwUsersDataSet", New vwUsersDataTable())
        End Sub

        Public ReadOnly Property vwUsers As vwUsersDataTable
            Get
                Return CType(MainTable, vwUsersDataTable)
            End Get
        End Property

        Public Class vwUsersDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' PrivilegeDescription is joined in by the view next to PrivilegeID, so the
                ' privilege filter below works on text.
                MyBase.New("vwUsers", Nothing, "UserID Long, UserName String, UserIsActive Boolean, PrivilegeID Long, PrivilegeDescription String")
            End Sub
        End Class
    End Class

    Public Class vwUsersDataAdapter
        Inherits QueryDataAdapter(Of vwUsersDataSet.vwUsersDataTable)

        ''' <summary>
        ''' Three filters bound in order: UserName exact or "" for all, PrivilegeDescription as a
        ''' prefix, and IsActive as a required flag. For example, ("", "", True) lists every active
        ''' user whose privilege description is not NULL, and a non-empty name returns that one user
        ''' only if the user's active flag equals IsActive. There is no ORDER BY.
        ''' </summary>
        Public Function Fill(ds As DataSet, UserName As String, PrivilegeDescription As String, IsActive As Boolean) As Integer
            Return FillSql(ds, "SELECT * FROM vwUsers WHERE (@p0 = '' OR UserName = @p0) AND PrivilegeDescription LIKE @p1 AND UserIsActive = @p2",
                           QueryFilter.Exact(UserName), QueryFilter.Prefix(PrivilegeDescription), IsActive)
        End Function
    End Class

End Namespace
