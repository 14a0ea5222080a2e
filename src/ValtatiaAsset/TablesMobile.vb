' ValtatiaAsset data layer. Table entities: the handheld's staging tables (rows the device sent, waiting to be applied).
' Pattern: see the header of Base.vb.

Namespace ValtatiaAsset

    ''' <summary>
    ''' Gives callers one eaMobileMove table through a typed property. The constructor hands a new
    ''' eaMobileMoveDataTable to EntityDataSet, and the eaMobileMove property casts it back.
    ''' </summary>
    Public Class eaMobileMoveDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' The dataset name passed here differs from the "eaMobileMove" strings the table
            ' constructor passes to EntityTable, so the dataset and its table carry different
            ' names.
            MyBase.New("eaMobileMoveDataSet", New eaMobileMoveDataTable())
        End Sub

        Public ReadOnly Property eaMobileMove As eaMobileMoveDataTable
            Get
                ' CType throws InvalidCastException unless MainTable holds an
                ' eaMobileMoveDataTable, which is the type the constructor above hands to the
                ' base.
                Return CType(MainTable, eaMobileMoveDataTable)
            End Get
        End Property

        ''' <summary>
        ''' The EntityTable type argument fixes the row class to eaMobileMoveRow, so rows taken from
        ''' this table can be used as eaMobileMoveRow.
        ''' </summary>
        Public Class eaMobileMoveDataTable
            Inherits EntityTable(Of eaMobileMoveRow)

            Public Sub New()
                ' The schema string lists each column as name and type, with PK marking the key.
                ' The row properties below pass these same names as strings, so renaming a column
                ' here means renaming the matching strings there.
                MyBase.New("eaMobileMove", "eaMobileMove", "eaMobileMoveID Long PK, eaMobileMoveAssetNo String, eaMobileMoveLocationCode String, eaMobileMoveSiteCode String")
            End Sub

            ''' <summary>
            ''' The key column is left out, and the three remaining columns follow the schema order.
            ''' AddRowValues receives bare values without column names, so AddeaMobileMoveRow("A1",
            ''' "L2", "S3") lines up as asset "A1", location "L2", site "S3" only while both orders
            ''' match.
            ''' </summary>
            Public Function AddeaMobileMoveRow(eaMobileMoveAssetNo As String, eaMobileMoveLocationCode As String, eaMobileMoveSiteCode As String) As eaMobileMoveRow
                Return AddRowValues(eaMobileMoveAssetNo, eaMobileMoveLocationCode, eaMobileMoveSiteCode)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for one staged move. Each property reads its column through EntityRow.GetValue
        ''' with the property's own type and writes it through the DataRow indexer by name.
        ''' </summary>
        Public Class eaMobileMoveRow
            Inherits EntityRow

            ''' <summary>
            ''' Friend constructor taking a DataRowBuilder, which System.Data supplies when a table
            ''' creates a row, so rows come from the table rather than from New in outside code.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column. AddeaMobileMoveRow passes no value for it, so this property is the only
            ''' typed way on the row to read or set it.
            ''' </summary>
            Public Property eaMobileMoveID As Long
                Get
                    Return GetValue(Of Long)("eaMobileMoveID")
                End Get
                Set(value As Long)
                    ' The DataRow string indexer throws ArgumentException when the table has no
                    ' column of this name, so a mismatch with the schema string fails on the first
                    ' set.
                    Me("eaMobileMoveID") = value
                End Set
            End Property

            Public Property eaMobileMoveAssetNo As String
                Get
                    Return GetValue(Of String)("eaMobileMoveAssetNo")
                End Get
                Set(value As String)
                    Me("eaMobileMoveAssetNo") = value
                End Set
            End Property

            Public Property eaMobileMoveLocationCode As String
                Get
                    Return GetValue(Of String)("eaMobileMoveLocationCode")
                End Get
                Set(value As String)
                    Me("eaMobileMoveLocationCode") = value
                End Set
            End Property

            Public Property eaMobileMoveSiteCode As String
                Get
                    Return GetValue(Of String)("eaMobileMoveSiteCode")
                End Get
                Set(value As String)
                    Me("eaMobileMoveSiteCode") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for the move table. Its body is empty, so every member is inherited from
    ''' TableDataAdapter, closed over eaMobileMoveDataTable.
    ''' </summary>
    Public Class eaMobileMoveDataAdapter
        Inherits TableDataAdapter(Of eaMobileMoveDataSet.eaMobileMoveDataTable)
    End Class

    ''' <summary>
    ''' Same shape as eaMobileMoveDataSet, here wrapping one eaMobileDispose table with an asset
    ''' number and a numeric reason.
    ''' </summary>
    Public Class eaMobileDisposeDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileDisposeDataSet", New eaMobileDisposeDataTable())
        End Sub

        Public ReadOnly Property eaMobileDispose As eaMobileDisposeDataTable
            Get
                ' The cast holds only while the constructor keeps passing an
                ' eaMobileDisposeDataTable.
                Return CType(MainTable, eaMobileDisposeDataTable)
            End Get
        End Property

        Public Class eaMobileDisposeDataTable
            Inherits EntityTable(Of eaMobileDisposeRow)

            Public Sub New()
                ' Unlike eaMobileMove, the column names drop the ea prefix that the table name
                ' carries (MobileDisposeID, not eaMobileDisposeID). The properties below use these
                ' unprefixed strings.
                MyBase.New("eaMobileDispose", "eaMobileDispose", "MobileDisposeID Long PK, MobileDisposeAssetNo String, ReasonID Long")
            End Sub

            ''' <summary>
            ''' Two non-key values go in schema order: the asset number as a string, then ReasonID
            ''' as a Long. MobileDisposeID is not passed.
            ''' </summary>
            Public Function AddeaMobileDisposeRow(MobileDisposeAssetNo As String, ReasonID As Long) As eaMobileDisposeRow
                Return AddRowValues(MobileDisposeAssetNo, ReasonID)
            End Function
        End Class

        Public Class eaMobileDisposeRow
            Inherits EntityRow

            ''' <summary>
            ''' Built only from the DataRowBuilder that System.Data hands over when the table makes
            ''' a row.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MobileDisposeID As Long
                Get
                    ' The column name string must match the schema entry exactly, including the
                    ' missing ea prefix.
                    Return GetValue(Of Long)("MobileDisposeID")
                End Get
                Set(value As Long)
                    Me("MobileDisposeID") = value
                End Set
            End Property

            Public Property MobileDisposeAssetNo As String
                Get
                    Return GetValue(Of String)("MobileDisposeAssetNo")
                End Get
                Set(value As String)
                    Me("MobileDisposeAssetNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Numeric identifier rather than a code string, unlike the location and site columns
            ''' of the move table.
            ''' </summary>
            Public Property ReasonID As Long
                Get
                    Return GetValue(Of Long)("ReasonID")
                End Get
                Set(value As Long)
                    ' Passes through the same indexer as the other setters, by the column name
                    ' "ReasonID".
                    Me("ReasonID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty body: all behaviour is inherited from TableDataAdapter for eaMobileDisposeDataTable.
    ''' </summary>
    Public Class eaMobileDisposeDataAdapter
        Inherits TableDataAdapter(Of eaMobileDisposeDataSet.eaMobileDisposeDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileCheckOut table. Besides the key, it pairs a contact, an asset number and a
    ''' due date.
    ''' </summary>
    Public Class eaMobileCheckOutDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileCheckOutDataSet", New eaMobileCheckOutDataTable())
        End Sub

        Public ReadOnly Property eaMobileCheckOut As eaMobileCheckOutDataTable
            Get
                ' Typed view of MainTable; this throws InvalidCastException if the base holds a
                ' table of another type.
                Return CType(MainTable, eaMobileCheckOutDataTable)
            End Get
        End Property

        Public Class eaMobileCheckOutDataTable
            Inherits EntityTable(Of eaMobileCheckOutRow)

            Public Sub New()
                ' Column types are mixed: Long ContactID, String asset number and a Date due date.
                ' ContactID is listed before the asset number.
                MyBase.New("eaMobileCheckOut", "eaMobileCheckOut", "MobileCheckOutID Long PK, ContactID Long, MobileCheckOutAssetNo String, MobileCheckOutDueDate Date")
            End Sub

            ''' <summary>
            ''' Here the contact comes first and the asset number second, unlike the other mobile
            ''' add methods, where the asset number leads. For example, AddeaMobileCheckOutRow(7,
            ''' "A1", dueDate) fills ContactID 7 and asset "A1".
            ''' </summary>
            Public Function AddeaMobileCheckOutRow(ContactID As Long, MobileCheckOutAssetNo As String, MobileCheckOutDueDate As Date) As eaMobileCheckOutRow
                Return AddRowValues(ContactID, MobileCheckOutAssetNo, MobileCheckOutDueDate)
            End Function
        End Class

        Public Class eaMobileCheckOutRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; it is not set by AddeaMobileCheckOutRow.
            ''' </summary>
            Public Property MobileCheckOutID As Long
                Get
                    Return GetValue(Of Long)("MobileCheckOutID")
                End Get
                Set(value As Long)
                    Me("MobileCheckOutID") = value
                End Set
            End Property

            ''' <summary>
            ''' Same column name as the key of xContacts and the ContactID column of
            ''' eaMobileMaintenance.
            ''' </summary>
            Public Property ContactID As Long
                Get
                    Return GetValue(Of Long)("ContactID")
                End Get
                Set(value As Long)
                    Me("ContactID") = value
                End Set
            End Property

            Public Property MobileCheckOutAssetNo As String
                Get
                    Return GetValue(Of String)("MobileCheckOutAssetNo")
                End Get
                Set(value As String)
                    Me("MobileCheckOutAssetNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Date-typed column, one of two Date columns among the mobile tables; the property
            ''' reads and writes it as Date.
            ''' </summary>
            Public Property MobileCheckOutDueDate As Date
                Get
                    Return GetValue(Of Date)("MobileCheckOutDueDate")
                End Get
                Set(value As Date)
                    Me("MobileCheckOutDueDate") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all members from TableDataAdapter bound to eaMobileCheckOutDataTable.
    ''' </summary>
    Public Class eaMobileCheckOutDataAdapter
        Inherits TableDataAdapter(Of eaMobileCheckOutDataSet.eaMobileCheckOutDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileCheckIn table, the narrowest mobile table: a key and an asset number.
    ''' </summary>
    Public Class eaMobileCheckInDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileCheckInDataSet", New eaMobileCheckInDataTable())
        End Sub

        Public ReadOnly Property eaMobileCheckIn As eaMobileCheckInDataTable
            Get
                ' Cast of MainTable back to the table type the constructor supplied.
                Return CType(MainTable, eaMobileCheckInDataTable)
            End Get
        End Property

        Public Class eaMobileCheckInDataTable
            Inherits EntityTable(Of eaMobileCheckInRow)

            Public Sub New()
                ' Two columns only; MobileCheckInAssetNo is the sole value a caller provides.
                MyBase.New("eaMobileCheckIn", "eaMobileCheckIn", "MobileCheckInID Long PK, MobileCheckInAssetNo String")
            End Sub

            ''' <summary>
            ''' Single argument: the asset number. The key is not passed.
            ''' </summary>
            Public Function AddeaMobileCheckInRow(MobileCheckInAssetNo As String) As eaMobileCheckInRow
                Return AddRowValues(MobileCheckInAssetNo)
            End Function
        End Class

        Public Class eaMobileCheckInRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key of the check-in row, read and written by the column name "MobileCheckInID".
            ''' </summary>
            Public Property MobileCheckInID As Long
                Get
                    Return GetValue(Of Long)("MobileCheckInID")
                End Get
                Set(value As Long)
                    Me("MobileCheckInID") = value
                End Set
            End Property

            Public Property MobileCheckInAssetNo As String
                Get
                    Return GetValue(Of String)("MobileCheckInAssetNo")
                End Get
                Set(value As String)
                    Me("MobileCheckInAssetNo") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter with no members of its own; everything comes from TableDataAdapter for
    ''' eaMobileCheckInDataTable.
    ''' </summary>
    Public Class eaMobileCheckInDataAdapter
        Inherits TableDataAdapter(Of eaMobileCheckInDataSet.eaMobileCheckInDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileAudit table holding an asset number, a numeric audit type and site and
    ''' location codes.
    ''' </summary>
    Public Class eaMobileAuditDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileAuditDataSet", New eaMobileAuditDataTable())
        End Sub

        Public ReadOnly Property eaMobileAudit As eaMobileAuditDataTable
            Get
                ' Returns MainTable as eaMobileAuditDataTable; this fails with
                ' InvalidCastException if the base holds another table type.
                Return CType(MainTable, eaMobileAuditDataTable)
            End Get
        End Property

        Public Class eaMobileAuditDataTable
            Inherits EntityTable(Of eaMobileAuditRow)

            Public Sub New()
                ' Site code is listed before location code here, the reverse of eaMobileMove,
                ' which lists location before site.
                MyBase.New("eaMobileAudit", "eaMobileAudit", "MobileAuditID Long PK, MobileAuditAssetNo String, MobileAuditTypeID Long, MobileAuditSiteCode String, MobileAuditLocationCode String")
            End Sub

            ''' <summary>
            ''' Values go in schema order: asset, type ID, site, location. Site and location are
            ''' both String, so swapping them at the call compiles without complaint and stores each
            ''' in the other's column.
            ''' </summary>
            Public Function AddeaMobileAuditRow(MobileAuditAssetNo As String, MobileAuditTypeID As Long, MobileAuditSiteCode As String, MobileAuditLocationCode As String) As eaMobileAuditRow
                Return AddRowValues(MobileAuditAssetNo, MobileAuditTypeID, MobileAuditSiteCode, MobileAuditLocationCode)
            End Function
        End Class

        Public Class eaMobileAuditRow
            Inherits EntityRow

            ''' <summary>
            ''' Rows come from the DataRowBuilder that System.Data passes when the table creates a
            ''' row.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MobileAuditID As Long
                Get
                    Return GetValue(Of Long)("MobileAuditID")
                End Get
                Set(value As Long)
                    Me("MobileAuditID") = value
                End Set
            End Property

            Public Property MobileAuditAssetNo As String
                Get
                    Return GetValue(Of String)("MobileAuditAssetNo")
                End Get
                Set(value As String)
                    Me("MobileAuditAssetNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Long identifier for the audit type, read as Long through GetValue.
            ''' </summary>
            Public Property MobileAuditTypeID As Long
                Get
                    Return GetValue(Of Long)("MobileAuditTypeID")
                End Get
                Set(value As Long)
                    Me("MobileAuditTypeID") = value
                End Set
            End Property

            Public Property MobileAuditSiteCode As String
                Get
                    Return GetValue(Of String)("MobileAuditSiteCode")
                End Get
                Set(value As String)
                    Me("MobileAuditSiteCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Last column in the schema, though in eaMobileMove the location code comes before the
            ''' site code.
            ''' </summary>
            Public Property MobileAuditLocationCode As String
                Get
                    Return GetValue(Of String)("MobileAuditLocationCode")
                End Get
                Set(value As String)
                    Me("MobileAuditLocationCode") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter; all members are inherited from TableDataAdapter bound to
    ''' eaMobileAuditDataTable.
    ''' </summary>
    Public Class eaMobileAuditDataAdapter
        Inherits TableDataAdapter(Of eaMobileAuditDataSet.eaMobileAuditDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileMaintenance table: asset, notes, completion date and two Long identifiers.
    ''' </summary>
    Public Class eaMobileMaintenanceDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileMaintenanceDataSet", New eaMobileMaintenanceDataTable())
        End Sub

        Public ReadOnly Property eaMobileMaintenance As eaMobileMaintenanceDataTable
            Get
                ' CType on MainTable, valid because the constructor passes an
                ' eaMobileMaintenanceDataTable.
                Return CType(MainTable, eaMobileMaintenanceDataTable)
            End Get
        End Property

        Public Class eaMobileMaintenanceDataTable
            Inherits EntityTable(Of eaMobileMaintenanceRow)

            Public Sub New()
                ' Six columns: key, two strings, a Date and two Long identifiers. ContactID comes
                ' last here, while eaMobileCheckOut lists it first.
                MyBase.New("eaMobileMaintenance", "eaMobileMaintenance", "MobileMaintenanceID Long PK, MobileMaintenanceAssetNo String, MobileMaintenanceNotes String, MobileMaintenanceCompletionDate Date, ConditionID Long, ContactID Long")
            End Sub

            ''' <summary>
            ''' Five values in schema order. ConditionID and ContactID are both Long, so exchanging
            ''' them at a call site still compiles.
            ''' </summary>
            Public Function AddeaMobileMaintenanceRow(MobileMaintenanceAssetNo As String, MobileMaintenanceNotes As String, MobileMaintenanceCompletionDate As Date, ConditionID As Long, ContactID As Long) As eaMobileMaintenanceRow
                Return AddRowValues(MobileMaintenanceAssetNo, MobileMaintenanceNotes, MobileMaintenanceCompletionDate, ConditionID, ContactID)
            End Function
        End Class

        Public Class eaMobileMaintenanceRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column, not among the add method's arguments.
            ''' </summary>
            Public Property MobileMaintenanceID As Long
                Get
                    Return GetValue(Of Long)("MobileMaintenanceID")
                End Get
                Set(value As Long)
                    Me("MobileMaintenanceID") = value
                End Set
            End Property

            Public Property MobileMaintenanceAssetNo As String
                Get
                    Return GetValue(Of String)("MobileMaintenanceAssetNo")
                End Get
                Set(value As String)
                    Me("MobileMaintenanceAssetNo") = value
                End Set
            End Property

            Public Property MobileMaintenanceNotes As String
                Get
                    Return GetValue(Of String)("MobileMaintenanceNotes")
                End Get
                Set(value As String)
                    Me("MobileMaintenanceNotes") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column, the second of the two Date columns in the mobile tables.
            ''' </summary>
            Public Property MobileMaintenanceCompletionDate As Date
                Get
                    Return GetValue(Of Date)("MobileMaintenanceCompletionDate")
                End Get
                Set(value As Date)
                    Me("MobileMaintenanceCompletionDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Long identifier read and written under the name "ConditionID".
            ''' </summary>
            Public Property ConditionID As Long
                Get
                    Return GetValue(Of Long)("ConditionID")
                End Get
                Set(value As Long)
                    Me("ConditionID") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its column name with the key of xContacts.
            ''' </summary>
            Public Property ContactID As Long
                Get
                    Return GetValue(Of Long)("ContactID")
                End Get
                Set(value As Long)
                    Me("ContactID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter whose members are all inherited from TableDataAdapter for
    ''' eaMobileMaintenanceDataTable.
    ''' </summary>
    Public Class eaMobileMaintenanceDataAdapter
        Inherits TableDataAdapter(Of eaMobileMaintenanceDataSet.eaMobileMaintenanceDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileNewLocation table: a location code and the Long SiteID it belongs under.
    ''' </summary>
    Public Class eaMobileNewLocationDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileNewLocationDataSet", New eaMobileNewLocationDataTable())
        End Sub

        Public ReadOnly Property eaMobileNewLocation As eaMobileNewLocationDataTable
            Get
                ' Typed access to MainTable; this throws InvalidCastException if the base holds
                ' another table type.
                Return CType(MainTable, eaMobileNewLocationDataTable)
            End Get
        End Property

        Public Class eaMobileNewLocationDataTable
            Inherits EntityTable(Of eaMobileNewLocationRow)

            Public Sub New()
                ' The site is carried as a Long SiteID here, whereas eaMobileMove and
                ' eaMobileAudit carry the site as a String code.
                MyBase.New("eaMobileNewLocation", "eaMobileNewLocation", "MobileNewLocationID Long PK, MobileNewLocationCode String, SiteID Long")
            End Sub

            ''' <summary>
            ''' The code and then the SiteID, matching the two non-key columns in schema order.
            ''' </summary>
            Public Function AddeaMobileNewLocationRow(MobileNewLocationCode As String, SiteID As Long) As eaMobileNewLocationRow
                Return AddRowValues(MobileNewLocationCode, SiteID)
            End Function
        End Class

        Public Class eaMobileNewLocationRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MobileNewLocationID As Long
                Get
                    Return GetValue(Of Long)("MobileNewLocationID")
                End Get
                Set(value As Long)
                    Me("MobileNewLocationID") = value
                End Set
            End Property

            Public Property MobileNewLocationCode As String
                Get
                    Return GetValue(Of String)("MobileNewLocationCode")
                End Get
                Set(value As String)
                    Me("MobileNewLocationCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Long site identifier, distinct from the string site codes used by the move and audit
            ''' tables.
            ''' </summary>
            Public Property SiteID As Long
                Get
                    Return GetValue(Of Long)("SiteID")
                End Get
                Set(value As Long)
                    Me("SiteID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter inheriting all behaviour from TableDataAdapter for
    ''' eaMobileNewLocationDataTable.
    ''' </summary>
    Public Class eaMobileNewLocationDataAdapter
        Inherits TableDataAdapter(Of eaMobileNewLocationDataSet.eaMobileNewLocationDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileNewAssetType table: code, description, an Integer duration and a Long
    ''' category.
    ''' </summary>
    Public Class eaMobileNewAssetTypeDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileNewAssetTypeDataSet", New eaMobileNewAssetTypeDataTable())
        End Sub

        Public ReadOnly Property eaMobileNewAssetType As eaMobileNewAssetTypeDataTable
            Get
                ' CType back to the table type supplied in the constructor.
                Return CType(MainTable, eaMobileNewAssetTypeDataTable)
            End Get
        End Property

        Public Class eaMobileNewAssetTypeDataTable
            Inherits EntityTable(Of eaMobileNewAssetTypeRow)

            Public Sub New()
                ' MobileNewAssetTypeCODuration is declared Integer, the only Integer column among
                ' the mobile tables; the others use Long for numbers.
                MyBase.New("eaMobileNewAssetType", "eaMobileNewAssetType", "MobileNewAssetTypeID Long PK, MobileNewAssetTypeCode String, MobileNewAssetTypeDescription String, MobileNewAssetTypeCODuration Integer, AssetCategoryID Long")
            End Sub

            ''' <summary>
            ''' Four values in schema order. The duration argument is Integer, matching the column
            ''' and the property below.
            ''' </summary>
            Public Function AddeaMobileNewAssetTypeRow(MobileNewAssetTypeCode As String, MobileNewAssetTypeDescription As String, MobileNewAssetTypeCODuration As Integer, AssetCategoryID As Long) As eaMobileNewAssetTypeRow
                Return AddRowValues(MobileNewAssetTypeCode, MobileNewAssetTypeDescription, MobileNewAssetTypeCODuration, AssetCategoryID)
            End Function
        End Class

        Public Class eaMobileNewAssetTypeRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MobileNewAssetTypeID As Long
                Get
                    Return GetValue(Of Long)("MobileNewAssetTypeID")
                End Get
                Set(value As Long)
                    Me("MobileNewAssetTypeID") = value
                End Set
            End Property

            Public Property MobileNewAssetTypeCode As String
                Get
                    Return GetValue(Of String)("MobileNewAssetTypeCode")
                End Get
                Set(value As String)
                    Me("MobileNewAssetTypeCode") = value
                End Set
            End Property

            Public Property MobileNewAssetTypeDescription As String
                Get
                    Return GetValue(Of String)("MobileNewAssetTypeDescription")
                End Get
                Set(value As String)
                    Me("MobileNewAssetTypeDescription") = value
                End Set
            End Property

            ''' <summary>
            ''' Typed as Integer through both GetValue(Of Integer) and the setter, matching the
            ''' Integer declared in the schema string.
            ''' </summary>
            Public Property MobileNewAssetTypeCODuration As Integer
                Get
                    Return GetValue(Of Integer)("MobileNewAssetTypeCODuration")
                End Get
                Set(value As Integer)
                    Me("MobileNewAssetTypeCODuration") = value
                End Set
            End Property

            ''' <summary>
            ''' Long category identifier, last in the schema and last in the add method.
            ''' </summary>
            Public Property AssetCategoryID As Long
                Get
                    Return GetValue(Of Long)("AssetCategoryID")
                End Get
                Set(value As Long)
                    Me("AssetCategoryID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' All members are inherited from TableDataAdapter bound to eaMobileNewAssetTypeDataTable.
    ''' </summary>
    Public Class eaMobileNewAssetTypeDataAdapter
        Inherits TableDataAdapter(Of eaMobileNewAssetTypeDataSet.eaMobileNewAssetTypeDataTable)
    End Class

    ''' <summary>
    ''' Wraps one eaMobileEditAsset table carrying a full set of asset fields as strings.
    ''' </summary>
    Public Class eaMobileEditAssetDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("eaMobileEditAssetDataSet", New eaMobileEditAssetDataTable())
        End Sub

        Public ReadOnly Property eaMobileEditAsset As eaMobileEditAssetDataTable
            Get
                ' The cast of MainTable relies on the constructor passing an
                ' eaMobileEditAssetDataTable.
                Return CType(MainTable, eaMobileEditAssetDataTable)
            End Get
        End Property

        Public Class eaMobileEditAssetDataTable
            Inherits EntityTable(Of eaMobileEditAssetRow)

            Public Sub New()
                ' The widest mobile table: a Long key plus seven String columns (number, type,
                ' site, location, description, serial and department).
                MyBase.New("eaMobileEditAsset", "eaMobileEditAsset", "MobileEditAssetID Long PK, MobileEditAssetNo String, MobileEditAssetTypeCode String, MobileEditAssetSiteCode String, MobileEditAssetLocationCode String, MobileEditAssetDescription String, MobileEditAssetSerialNo String, MobileEditAssetDepartmentCode String")
            End Sub

            ''' <summary>
            ''' All seven arguments are String, so the compiler cannot catch a slip in their order.
            ''' They must follow the schema order exactly, for example site before location.
            ''' </summary>
            Public Function AddeaMobileEditAssetRow(MobileEditAssetNo As String, MobileEditAssetTypeCode As String, MobileEditAssetSiteCode As String, MobileEditAssetLocationCode As String, MobileEditAssetDescription As String, MobileEditAssetSerialNo As String, MobileEditAssetDepartmentCode As String) As eaMobileEditAssetRow
                Return AddRowValues(MobileEditAssetNo, MobileEditAssetTypeCode, MobileEditAssetSiteCode, MobileEditAssetLocationCode, MobileEditAssetDescription, MobileEditAssetSerialNo, MobileEditAssetDepartmentCode)
            End Function
        End Class

        Public Class eaMobileEditAssetRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; the add method takes no value for it.
            ''' </summary>
            Public Property MobileEditAssetID As Long
                Get
                    Return GetValue(Of Long)("MobileEditAssetID")
                End Get
                Set(value As Long)
                    Me("MobileEditAssetID") = value
                End Set
            End Property

            Public Property MobileEditAssetNo As String
                Get
                    Return GetValue(Of String)("MobileEditAssetNo")
                End Get
                Set(value As String)
                    Me("MobileEditAssetNo") = value
                End Set
            End Property

            Public Property MobileEditAssetTypeCode As String
                Get
                    Return GetValue(Of String)("MobileEditAssetTypeCode")
                End Get
                Set(value As String)
                    Me("MobileEditAssetTypeCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Site code column, listed before location code in both the schema and the add method.
            ''' </summary>
            Public Property MobileEditAssetSiteCode As String
                Get
                    Return GetValue(Of String)("MobileEditAssetSiteCode")
                End Get
                Set(value As String)
                    Me("MobileEditAssetSiteCode") = value
                End Set
            End Property

            Public Property MobileEditAssetLocationCode As String
                Get
                    Return GetValue(Of String)("MobileEditAssetLocationCode")
                End Get
                Set(value As String)
                    Me("MobileEditAssetLocationCode") = value
                End Set
            End Property

            Public Property MobileEditAssetDescription As String
                Get
                    Return GetValue(Of String)("MobileEditAssetDescription")
                End Get
                Set(value As String)
                    Me("MobileEditAssetDescription") = value
                End Set
            End Property

            Public Property MobileEditAssetSerialNo As String
                Get
                    Return GetValue(Of String)("MobileEditAssetSerialNo")
                End Get
                Set(value As String)
                    Me("MobileEditAssetSerialNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Last String column, matched by the final argument of AddeaMobileEditAssetRow.
            ''' </summary>
            Public Property MobileEditAssetDepartmentCode As String
                Get
                    Return GetValue(Of String)("MobileEditAssetDepartmentCode")
                End Get
                Set(value As String)
                    Me("MobileEditAssetDepartmentCode") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter; all members come from TableDataAdapter for eaMobileEditAssetDataTable.
    ''' </summary>
    Public Class eaMobileEditAssetDataAdapter
        Inherits TableDataAdapter(Of eaMobileEditAssetDataSet.eaMobileEditAssetDataTable)
    End Class

End Namespace
