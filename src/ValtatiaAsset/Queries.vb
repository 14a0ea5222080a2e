' ValtatiaAsset data layer. Read-only query entities (s*): a typed dataset with one table and an adapter whose Fill
' overloads are the ones the callers use. Pattern and text filters: see the header of Views.vb. The asset lists
' select from the SQL view vwAssetList (db/views.sql) and match the names the callers' combos show (LocationName,
' SiteName, DepartmentName, AssetTypeName, ...), each as "starts with".

Namespace ValtatiaAsset

    ' Asset search (frmAssetSelect, frmAudit, rptAssets); the columns follow the Fill arguments.
    Public Class sAssetDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' The base constructor adds this new table as the dataset's only table, so MainTable
        ''' (Tables(0)) is that table and the typed property below can cast it.
        ''' </summary>
        Public Sub New()
            MyBase.New("sAssetDataSet", New sAssetDataTable())
        End Sub

        ''' <summary>
        ''' This works only while the table made in the constructor stays at index 0. The CType
        ''' throws InvalidCastException if another kind of table is put first.
        ''' </summary>
        Public ReadOnly Property sAsset As sAssetDataTable
            Get
                Return CType(MainTable, sAssetDataTable)
            End Get
        End Property

        ''' <summary>
        ''' Rows are plain EntityRow, whose GetValue is protected, so callers read values by name,
        ''' as row("AssetNo"), and check IsDBNull themselves. Item(i) returns the row already cast.
        ''' </summary>
        Public Class sAssetDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' No spec word follows any type, so no column becomes KeyColumn or PrimaryKey.
                ' Without a key, filling the same dataset twice adds the rows again instead of
                ' refreshing them. DbTable is Nothing: there is no table to write to, and the
                ' adapter below has no Update.
                MyBase.New("sAsset", Nothing, "AssetID Long, LocationName String, SiteName String, ConditionDescription String, AssetSerialNo String, DepartmentName String, AssetCategoryDescription String, AssetNo String, AssetIsDisposed Boolean")
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' TableOf finds the sAssetDataTable by type in the given dataset. A plain DataSet gets a new
    ''' one added, named sAsset.
    ''' </summary>
    Public Class sAssetDataAdapter
        Inherits QueryDataAdapter(Of sAssetDataSet.sAssetDataTable)

        Public Function Fill(ds As DataSet, LocationName As String, SiteName As String, ConditionDescription As String, SerialNo As String, DepartmentName As String, CategoryDescription As String, AssetNo As String, IsDisposed As Boolean) As Integer
            ' The adapter maps result columns to table columns by name, so this select list must
            ' keep the nine spec names. A selected column that the spec lacks would be added to
            ' the table at fill time. ORDER BY AssetID sets the order of the appended rows.
            Return FillSql(ds, "SELECT AssetID, LocationName, SiteName, ConditionDescription, AssetSerialNo, DepartmentName, AssetCategoryDescription, AssetNo," &
                           " AssetIsDisposed FROM vwAssetList WHERE LocationName LIKE @p0 AND SiteName LIKE @p1 AND ConditionDescription LIKE @p2 AND AssetSerialNo LIKE @p3" &
                           " AND DepartmentName LIKE @p4 AND AssetCategoryDescription LIKE @p5 AND AssetNo LIKE @p6 AND AssetIsDisposed = @p7 ORDER BY AssetID",
                           QueryFilter.Prefix(LocationName), QueryFilter.Prefix(SiteName), QueryFilter.Prefix(ConditionDescription), QueryFilter.Prefix(SerialNo), QueryFilter.Prefix(DepartmentName), QueryFilter.Prefix(CategoryDescription), QueryFilter.Prefix(AssetNo), IsDisposed)
        End Function
    End Class

    ' Asset types by the start of the supplier's name, the category and the type name; eaAssetType's columns in table order.
    Public Class sAssetTypeDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' The table is eaAssetTypeDataSet's own table type, so TableOf looks for that type and the
        ''' rows have its columns.
        ''' </summary>
        Public Sub New()
            MyBase.New("sAssetTypeDataSet", New eaAssetTypeDataSet.eaAssetTypeDataTable())
        End Sub

        ''' <summary>
        ''' The property is named sAssetType but returns the eaAssetTypeDataTable, so code written
        ''' for that table type works on this dataset too.
        ''' </summary>
        Public ReadOnly Property sAssetType As eaAssetTypeDataSet.eaAssetTypeDataTable
            Get
                Return CType(MainTable, eaAssetTypeDataSet.eaAssetTypeDataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' TableOf takes the first table of this type in the dataset, so an eaAssetTypeDataSet can be
    ''' passed as well as an sAssetTypeDataSet.
    ''' </summary>
    Public Class sAssetTypeDataAdapter
        Inherits QueryDataAdapter(Of eaAssetTypeDataSet.eaAssetTypeDataTable)

        Public Function Fill(ds As DataSet, SupplierName As String, CategoryDescription As String, TypeName As String) As Integer
            ' The LEFT JOINs keep types with no company or category. IFNULL turns their missing
            ' names into empty text, because NULL LIKE anything is never true and would drop them.
            ' SupplierName filters on the xCompanies name. AssetTypeName is compared without
            ' IFNULL, so a type with a NULL name never matches.
            Return FillSql(ds, "SELECT t.AssetTypeID, t.AssetTypeName, t.AssetTypeDescription, t.AssetTypeModel, t.AssetTypeLength, t.AssetTypeWidth, t.AssetTypeHeight," &
                           " t.AssetTypeWeight, t.AssetTypeCheckoutLength, t.AssetCategoryID, t.AssetManufacturerID, t.CompanyID, t.AssetTypeIsActive FROM eaAssetType t" &
                           " LEFT JOIN xCompanies s ON t.CompanyID = s.CompanyID LEFT JOIN eaAssetCategory c ON t.AssetCategoryID = c.AssetCategoryID" &
                           " WHERE IFNULL(s.CompanyName, '') LIKE @p0 AND IFNULL(c.AssetCategoryDescription, '') LIKE @p1 AND t.AssetTypeName LIKE @p2" &
                           " ORDER BY t.AssetTypeName",
                           QueryFilter.Prefix(SupplierName), QueryFilter.Prefix(CategoryDescription), QueryFilter.Prefix(TypeName))
        End Function
    End Class

    Public Class sAssetTypeStringReturnDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("sAssetTypeStringReturnDataSet", New sAssetTypeStringReturnDataTable())
        End Sub

        Public ReadOnly Property sAssetTypeStringReturn As sAssetTypeStringReturnDataTable
            Get
                Return CType(MainTable, sAssetTypeStringReturnDataTable)
            End Get
        End Property

        Public Class sAssetTypeStringReturnDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Five columns, matched by name. AssetCategoryDescription comes from
                ' eaAssetCategory through the join, not from eaAssetType.
                MyBase.New("sAssetTypeStringReturn", Nothing, "AssetTypeID Long, AssetTypeDescription String, AssetTypeModel String, AssetCategoryDescription String, AssetManufacturerID Long")
            End Sub
        End Class
    End Class

    Public Class sAssetTypeStringReturnDataAdapter
        Inherits QueryDataAdapter(Of sAssetTypeStringReturnDataSet.sAssetTypeStringReturnDataTable)

        Public Function Fill(ds As DataSet, AssetTypeID As Long) As Integer
            ' With the INNER JOIN, an asset type whose AssetCategoryID is NULL or has no
            ' eaAssetCategory row returns no row. Fill then returns 0, just as it does for an
            ' unknown AssetTypeID.
            Return FillSql(ds, "SELECT t.AssetTypeID, t.AssetTypeDescription, t.AssetTypeModel, c.AssetCategoryDescription, t.AssetManufacturerID" &
                           " FROM eaAssetType t INNER JOIN eaAssetCategory c ON t.AssetCategoryID = c.AssetCategoryID WHERE t.AssetTypeID = @p0",
                           AssetTypeID)
        End Function
    End Class

    ' The asset list of frmAssetView; filters as sAsset.
    Public Class sAssetViewDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("sAssetViewDataSet", New sAssetViewDataTable())
        End Sub

        Public ReadOnly Property sAssetView As sAssetViewDataTable
            Get
                Return CType(MainTable, sAssetViewDataTable)
            End Get
        End Property

        Public Class sAssetViewDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' The result holds SiteDescription and LocationDescription, while the filters
                ' match LocationName and SiteName, which are not in this table.
                MyBase.New("sAssetView", Nothing, "AssetID Long, AssetNo String, AssetSerialNo String, AssetTypeDescription String, SiteDescription String, LocationDescription String, ConditionDescription String, DepartmentName String, AssetCategoryDescription String, AssetIsDisposed Boolean, AssetIsCheckedOut Boolean")
            End Sub
        End Class
    End Class

    Public Class sAssetViewDataAdapter
        Inherits QueryDataAdapter(Of sAssetViewDataSet.sAssetViewDataTable)

        Public Function Fill(ds As DataSet, LocationName As String, SiteName As String, ConditionDescription As String, SerialNo As String, DepartmentName As String, CategoryDescription As String, AssetNo As String, IsDisposed As Boolean) As Integer
            ' The WHERE clause and @p order are the same as in sAssetDataAdapter.Fill. Only the
            ' select list differs, and it must keep the eleven spec names.
            Return FillSql(ds, "SELECT AssetID, AssetNo, AssetSerialNo, AssetTypeDescription, SiteDescription, LocationDescription, ConditionDescription, DepartmentName," &
                           " AssetCategoryDescription, AssetIsDisposed, AssetIsCheckedOut FROM vwAssetList WHERE LocationName LIKE @p0 AND SiteName LIKE @p1 AND ConditionDescription LIKE @p2 AND AssetSerialNo LIKE @p3" &
                           " AND DepartmentName LIKE @p4 AND AssetCategoryDescription LIKE @p5 AND AssetNo LIKE @p6 AND AssetIsDisposed = @p7 ORDER BY AssetID",
                           QueryFilter.Prefix(LocationName), QueryFilter.Prefix(SiteName), QueryFilter.Prefix(ConditionDescription), QueryFilter.Prefix(SerialNo), QueryFilter.Prefix(DepartmentName), QueryFilter.Prefix(CategoryDescription), QueryFilter.Prefix(AssetNo), IsDisposed)
        End Function
    End Class

    Public Class sAttachmentDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' The table type comes from xContactAttachmentDataSet, so TableOf also finds it in any
            ' dataset that already holds a table of that type.
            MyBase.New("sAttachmentDataSet", New xContactAttachmentDataSet.xAttachmentDataTable())
        End Sub

        Public ReadOnly Property sAttachment As xContactAttachmentDataSet.xAttachmentDataTable
            Get
                Return CType(MainTable, xContactAttachmentDataSet.xAttachmentDataTable)
            End Get
        End Property
    End Class

    Public Class sAttachmentDataAdapter
        Inherits QueryDataAdapter(Of xContactAttachmentDataSet.xAttachmentDataTable)

        Public Function Fill(ds As DataSet, ForeignID As Long) As Integer
            ' AttachmentForeignID is matched exactly, and there is no ORDER BY, so row order is
            ' whatever the server returns. Only these four columns are filled.
            Return FillSql(ds, "SELECT AttachmentID, AttachmentFileName, AttachmentForeignID, AttachmentTypeID FROM xAttachment WHERE AttachmentForeignID = @p0", ForeignID)
        End Function
    End Class

    ' The check-out / check-in list: exactly ten columns (the grids add Selected as column 10).
    Public Class sCheckedOutDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("sCheckedOutDataSet", New sCheckedOutDataTable())
        End Sub

        Public ReadOnly Property sCheckedOut As sCheckedOutDataTable
            Get
                Return CType(MainTable, sCheckedOutDataTable)
            End Get
        End Property

        Public Class sCheckedOutDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' The ten-column count rests on this spec. Adding or removing a column here
                ' changes the column indices that follow.
                MyBase.New("sCheckedOut", Nothing, "AssetID Long, AssetNo String, AssetTypeDescription String, SiteDescription String, LocationDescription String, ConditionDescription String, DepartmentName String, AssetCategoryDescription String, AssetIsDisposed Boolean, AssetIsCheckedOut Boolean")
            End Sub
        End Class
    End Class

    Public Class sCheckedOutDataAdapter
        Inherits QueryDataAdapter(Of sCheckedOutDataSet.sCheckedOutDataTable)

        Public Function Fill(ds As DataSet, LocationName As String, SiteName As String, SerialNo As String, DepartmentName As String, CategoryDescription As String, AssetNo As String, AssetTypeName As String, IsCheckedOut As Boolean, IsDisposed As Boolean) As Integer
            Return FillSql(ds, "SELECT AssetID, AssetNo, AssetTypeDescription, SiteDescription, LocationDescription, ConditionDescription, DepartmentName, AssetCategoryDescription, AssetIsDisposed, AssetIsCheckedOut FROM vwAssetList WHERE LocationName LIKE @p0 AND SiteName LIKE @p1 AND AssetSerialNo LIKE @p2" &
                           " AND DepartmentName LIKE @p3 AND AssetCategoryDescription LIKE @p4 AND AssetNo LIKE @p5 AND AssetTypeName LIKE @p6" &
                           " AND AssetIsCheckedOut = @p7 AND AssetIsDisposed = @p8 ORDER BY AssetID",
                           QueryFilter.Prefix(LocationName), QueryFilter.Prefix(SiteName), QueryFilter.Prefix(SerialNo), QueryFilter.Prefix(DepartmentName), QueryFilter.Prefix(CategoryDescription), QueryFilter.Prefix(AssetNo), QueryFilter.Prefix(AssetTypeName), IsCheckedOut, IsDisposed)
        End Function
    End Class

    ' The dispose / recall list: the ten columns of sCheckedOut, filters as sAsset.
    Public Class sDisposeDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' This uses the same ten-column spec as sCheckedOut but a separate table type, so TableOf
        ''' keeps the two apart when both are in one dataset.
        ''' </summary>
        Public Sub New()
            MyBase.New("sDisposeDataSet", New sDisposeDataTable())
        End Sub

        Public ReadOnly Property sDispose As sDisposeDataTable
            Get
                Return CType(MainTable, sDisposeDataTable)
            End Get
        End Property

        Public Class sDisposeDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                MyBase.New("sDispose", Nothing, "AssetID Long, AssetNo String, AssetTypeDescription String, SiteDescription String, LocationDescription String, ConditionDescription String, DepartmentName String, AssetCategoryDescription String, AssetIsDisposed Boolean, AssetIsCheckedOut Boolean")
            End Sub
        End Class
    End Class

    Public Class sDisposeDataAdapter
        Inherits QueryDataAdapter(Of sDisposeDataSet.sDisposeDataTable)

        Public Function Fill(ds As DataSet, LocationName As String, SiteName As String, ConditionDescription As String, SerialNo As String, DepartmentName As String, CategoryDescription As String, AssetNo As String, IsDisposed As Boolean) As Integer
            ' Unlike sCheckedOut, there is no AssetIsCheckedOut filter, so checked-out and
            ' checked-in assets both come back. ConditionDescription is filtered as @p2, and
            ' AssetTypeName is not filtered.
            Return FillSql(ds, "SELECT AssetID, AssetNo, AssetTypeDescription, SiteDescription, LocationDescription, ConditionDescription, DepartmentName, AssetCategoryDescription, AssetIsDisposed, AssetIsCheckedOut FROM vwAssetList WHERE LocationName LIKE @p0 AND SiteName LIKE @p1 AND ConditionDescription LIKE @p2 AND AssetSerialNo LIKE @p3" &
                           " AND DepartmentName LIKE @p4 AND AssetCategoryDescription LIKE @p5 AND AssetNo LIKE @p6 AND AssetIsDisposed = @p7 ORDER BY AssetID",
                           QueryFilter.Prefix(LocationName), QueryFilter.Prefix(SiteName), QueryFilter.Prefix(ConditionDescription), QueryFilter.Prefix(SerialNo), QueryFilter.Prefix(DepartmentName), QueryFilter.Prefix(CategoryDescription), QueryFilter.Prefix(AssetNo), IsDisposed)
        End Function
    End Class

    ' The user with this name and password (case-sensitive) and active flag.
    Public Class sLogonDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("sLogonDataSet", New sLogonDataTable())
        End Sub

        Public ReadOnly Property sLogon As sLogonDataTable
            Get
                Return CType(MainTable, sLogonDataTable)
            End Get
        End Property

        Public Class sLogonDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' Three columns. PrivilegeLevel comes from xPrivilege through the join, not from
                ' xUsers.
                MyBase.New("sLogon", Nothing, "UserID Long, UserName String, PrivilegeLevel Integer")
            End Sub
        End Class
    End Class

    Public Class sLogonDataAdapter
        Inherits QueryDataAdapter(Of sLogonDataSet.sLogonDataTable)

        ''' <summary>
        ''' Nothing here goes through Prefix: the user name and password are compared with =, so
        ''' only exact values match. A Nothing argument becomes DBNull, and = NULL matches no row.
        ''' </summary>
        Public Function Fill(ds As DataSet, UserName As String, UserPassword As String, IsActive As Boolean) As Integer
            ' BINARY makes only the password comparison byte-exact; the user name follows the
            ' column's collation. The INNER JOIN drops a user whose PrivilegeID has no xPrivilege
            ' row, so that user gets 0 rows. An empty table means no match.
            Return FillSql(ds, "SELECT u.UserID, u.UserName, p.PrivilegeLevel FROM xUsers u INNER JOIN xPrivilege p ON u.PrivilegeID = p.PrivilegeID" &
                           " WHERE u.UserName = @p0 AND BINARY u.UserPassword = @p1 AND u.UserIsActive = @p2",
                           UserName, UserPassword, IsActive)
        End Function
    End Class

    ' The maintenance rows of one schedule. The table is eaMaintenance's own (frmAssetEdit.3 reads
    ' eaMaintenance(0).MaintenanceID).
    Public Class sMaintenanceDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' The dataset holds eaMaintenanceDataSet's table type, so TableOf also finds that type
            ' in an eaMaintenanceDataSet passed to the adapter.
            MyBase.New("sMaintenanceDataSet", New eaMaintenanceDataSet.eaMaintenanceDataTable())
        End Sub

        ''' <summary>
        ''' The property is named eaMaintenance, not sMaintenance, so code written for
        ''' eaMaintenanceDataSet reads it the same way.
        ''' </summary>
        Public ReadOnly Property eaMaintenance As eaMaintenanceDataSet.eaMaintenanceDataTable
            Get
                Return CType(MainTable, eaMaintenanceDataSet.eaMaintenanceDataTable)
            End Get
        End Property
    End Class

    Public Class sMaintenanceDataAdapter
        Inherits QueryDataAdapter(Of eaMaintenanceDataSet.eaMaintenanceDataTable)

        ''' <summary>
        ''' MaintenanceOccursID is an Integer here, not a Long. Rows are ordered by MaintenanceID,
        ''' so index 0 holds the lowest id among the matches.
        ''' </summary>
        Public Function Fill(ds As DataSet, MaintenanceOccursID As Integer) As Integer
            ' The nine columns are filled by name into the eaMaintenance table type. Whether rows
            ' with the same key are refreshed or appended depends on that table's own spec.
            Return FillSql(ds, "SELECT MaintenanceID, MaintenanceOccursID, MaintenanceInstructions, MaintenanceAssignedToID, MaintenanceStartDate," &
                           " MaintenanceWarrantyEnds, MaintenanceWarrantyBegins, MaintenanceWarrantyProvider, MaintenanceIsActive FROM eaMaintenance" &
                           " WHERE MaintenanceOccursID = @p0 ORDER BY MaintenanceID",
                           MaintenanceOccursID)
        End Function
    End Class

    ' Maintained, not disposed assets with their schedule's description (a date as text, parsed by GetMaintenanceEntry).
    Public Class sMaintenanceEntryDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("sMaintenanceEntryDataSet", New sMaintenanceEntryDataTable())
        End Sub

        Public ReadOnly Property sMaintenanceEntry As sMaintenanceEntryDataTable
            Get
                Return CType(MainTable, sMaintenanceEntryDataTable)
            End Get
        End Property

        Public Class sMaintenanceEntryDataTable
            Inherits EntityTable(Of EntityRow)

            Public Sub New()
                ' AssetNextMaintenance is a Date column. A NULL from the view arrives as DBNull,
                ' so check IsDBNull before converting it.
                MyBase.New("sMaintenanceEntry", Nothing, "AssetID Long, AssetNo String, AssetSerialNo String, AssetTypeDescription String, SiteDescription String, LocationDescription String, ConditionDescription String, DepartmentName String, AssetCategoryDescription String, AssetIsCheckedOut Boolean, AssetNextMaintenance Date, MaintenanceOccursDescription String")
            End Sub
        End Class
    End Class

    Public Class sMaintenanceEntryDataAdapter
        Inherits QueryDataAdapter(Of sMaintenanceEntryDataSet.sMaintenanceEntryDataTable)

        Public Function Fill(ds As DataSet, LocationName As String, SiteName As String, SerialNo As String, DepartmentName As String, CategoryDescription As String, AssetNo As String, AssetTypeName As String, IsCheckedOut As Boolean) As Integer
            ' The INNER JOINs drop any asset whose MaintenanceID has no eaMaintenance row, or
            ' whose schedule has no eaMaintenanceOccurs row. Ordering by AssetNextMaintenance puts
            ' the earliest due date first, and in MySQL ascending order NULL dates come before all
            ' others.
            Return FillSql(ds, "SELECT a.AssetID, a.AssetNo, a.AssetSerialNo, a.AssetTypeDescription, a.SiteDescription, a.LocationDescription, a.ConditionDescription," &
                           " a.DepartmentName, a.AssetCategoryDescription, a.AssetIsCheckedOut, a.AssetNextMaintenance, o.MaintenanceOccursDescription FROM vwAssetList a" &
                           " INNER JOIN eaMaintenance m ON a.MaintenanceID = m.MaintenanceID INNER JOIN eaMaintenanceOccurs o ON m.MaintenanceOccursID = o.MaintenanceOccursID" &
                           " WHERE a.LocationName LIKE @p0 AND a.SiteName LIKE @p1 AND a.AssetSerialNo LIKE @p2 AND a.DepartmentName LIKE @p3" &
                           " AND a.AssetCategoryDescription LIKE @p4 AND a.AssetNo LIKE @p5 AND a.AssetTypeName LIKE @p6 AND a.AssetIsCheckedOut = @p7" &
                           " AND a.AssetIsMaintained = 1 AND a.AssetIsDisposed = 0 ORDER BY a.AssetNextMaintenance",
                           QueryFilter.Prefix(LocationName), QueryFilter.Prefix(SiteName), QueryFilter.Prefix(SerialNo), QueryFilter.Prefix(DepartmentName), QueryFilter.Prefix(CategoryDescription), QueryFilter.Prefix(AssetNo), QueryFilter.Prefix(AssetTypeName), IsCheckedOut)
        End Function
    End Class

End Namespace
