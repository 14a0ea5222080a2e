' ValtatiaAsset data layer. Table entities: sites, locations, assets and their lookups, maintenance, transactions, audit.
' Pattern: see the header of Base.vb.

Namespace ValtatiaAsset

    ''' <summary>
    ''' Typed in-memory tables for the asset data layer: sites, locations, lookups, asset types,
    ''' maintenance schedules, assets, attachments, depreciation, transactions, discrepancies and
    ''' missing stock. Each entity has four parts: a dataset that creates and owns one table, a
    ''' table class that declares its columns in a compact spec string and offers an Add helper, a
    ''' row class with typed properties, and an empty adapter bound to the table type. New rows come
    ''' from the Add helper, which forwards caller values in spec order to AddRowValues, while the
    ''' key column is never a parameter. Row properties then read by column name through GetValue(Of
    ''' T) and write by the same name through the row indexer. The names and types in each spec
    ''' string, the row properties and the Add helper's parameter order must stay in step.
    ''' </summary>
    Public Class eaSiteDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' Hands the base class the dataset name and a new table instance, so each eaSiteDataSet
        ''' owns a table of its own. The eaSite property below depends on this exact table type
        ''' being passed here.
        ''' </summary>
        Public Sub New()
            MyBase.New("eaSiteDataSet", New eaSiteDataTable())
        End Sub

        ''' <summary>
        ''' Casts MainTable back to the concrete table type. The cast holds only while MainTable is
        ''' the eaSiteDataTable given to MyBase.New above; if the constructor passed a different
        ''' table type, CType would throw InvalidCastException here.
        ''' </summary>
        Public ReadOnly Property eaSite As eaSiteDataTable
            Get
                Return CType(MainTable, eaSiteDataTable)
            End Get
        End Property

        ''' <summary>
        ''' The generic argument ties this table to eaSiteRow, so the typed rows it hands back,
        ''' including the Add helper's result, are eaSiteRow instances.
        ''' </summary>
        Public Class eaSiteDataTable
            Inherits EntityTable(Of eaSiteRow)

            Public Sub New()
                ' The spec string lists comma-separated "Name Type" pairs, and PK marks the key
                ' column. Five columns are declared. Every name must match the strings used in
                ' eaSiteRow exactly. The declared type must agree with the property type:
                ' "SiteIsActive Boolean" pairs with a property read through GetValue(Of Boolean).
                MyBase.New("eaSite", "eaSite", "SiteID Long PK, SiteName String, SiteDescription String, SiteNotes String, SiteIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Takes every declared column except the key SiteID and forwards the values in the
            ''' same order as the spec, so four values go to a five-column table. For example,
            ''' AddeaSiteRow("North", "Depot", "", True) fills SiteName, SiteDescription, SiteNotes
            ''' and SiteIsActive in that order. The three String parameters can be swapped by a
            ''' caller without any compile error.
            ''' </summary>
            Public Function AddeaSiteRow(SiteName As String, SiteDescription As String, SiteNotes As String, SiteIsActive As Boolean) As eaSiteRow
                Return AddRowValues(SiteName, SiteDescription, SiteNotes, SiteIsActive)
            End Function
        End Class

        ''' <summary>
        ''' Holds no state of its own. Each property pairs a GetValue(Of T) read with an indexer
        ''' write under the same column name, so renaming a column means changing both strings and
        ''' the spec.
        ''' </summary>
        Public Class eaSiteRow
            Inherits EntityRow

            ''' <summary>
            ''' Friend, so only code in this assembly can construct rows. A System.Data
            ''' DataRowBuilder cannot be created by outside code, so callers obtain rows from the
            ''' table, for example through AddeaSiteRow.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column. The setter writes the key value directly, so assigning it on a row
            ''' already in the table changes that row's identity within the table.
            ''' </summary>
            Public Property SiteID As Long
                Get
                    Return GetValue(Of Long)("SiteID")
                End Get
                Set(value As Long)
                    Me("SiteID") = value
                End Set
            End Property

            Public Property SiteName As String
                Get
                    Return GetValue(Of String)("SiteName")
                End Get
                Set(value As String)
                    Me("SiteName") = value
                End Set
            End Property

            Public Property SiteDescription As String
                Get
                    Return GetValue(Of String)("SiteDescription")
                End Get
                Set(value As String)
                    Me("SiteDescription") = value
                End Set
            End Property

            Public Property SiteNotes As String
                Get
                    Return GetValue(Of String)("SiteNotes")
                End Get
                Set(value As String)
                    Me("SiteNotes") = value
                End Set
            End Property

            ''' <summary>
            ''' The getter converts through GetValue(Of Boolean). What an unset or null value yields
            ''' depends on GetValue, not on this property.
            ''' </summary>
            Public Property SiteIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("SiteIsActive")
                End Get
                Set(value As Boolean)
                    Me("SiteIsActive") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Has an empty body: all loading and saving behaviour comes from TableDataAdapter. The generic
    ''' argument fixes which table type this adapter works with.
    ''' </summary>
    Public Class eaSiteDataAdapter
        Inherits TableDataAdapter(Of eaSiteDataSet.eaSiteDataTable)
    End Class

    Public Class eaLocationDataSet
        Inherits EntityDataSet

        ''' <summary>
        ''' Same ownership pattern as the site dataset: a fresh eaLocationDataTable is created here
        ''' and later returned by the eaLocation property.
        ''' </summary>
        Public Sub New()
            MyBase.New("eaLocationDataSet", New eaLocationDataTable())
        End Sub

        ''' <summary>
        ''' Valid only while MainTable is the eaLocationDataTable created in the constructor;
        ''' otherwise the CType cast fails at run time.
        ''' </summary>
        Public ReadOnly Property eaLocation As eaLocationDataTable
            Get
                Return CType(MainTable, eaLocationDataTable)
            End Get
        End Property

        Public Class eaLocationDataTable
            Inherits EntityTable(Of eaLocationRow)

            Public Sub New()
                ' Six columns. SiteID is an ordinary Long column: the spec marks only LocationID
                ' as PK and declares no relation to eaSite. Any link to a site row exists by
                ' matching value alone.
                MyBase.New("eaLocation", "eaLocation", "LocationID Long PK, SiteID Long, LocationName String, LocationDescription String, LocationNotes String, LocationIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Forwards five values in spec order, leaving out the LocationID key. SiteID comes
            ''' first, so AddeaLocationRow(3, "Store", "", "", True) produces a row whose SiteID is
            ''' 3 and whose LocationIsActive is True.
            ''' </summary>
            Public Function AddeaLocationRow(SiteID As Long, LocationName As String, LocationDescription As String, LocationNotes As String, LocationIsActive As Boolean) As eaLocationRow
                Return AddRowValues(SiteID, LocationName, LocationDescription, LocationNotes, LocationIsActive)
            End Function
        End Class

        Public Class eaLocationRow
            Inherits EntityRow

            ''' <summary>
            ''' Rows are built through the table, as for every row class in this file, because the
            ''' constructor accepts only a DataRowBuilder.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property LocationID As Long
                Get
                    Return GetValue(Of Long)("LocationID")
                End Get
                Set(value As Long)
                    Me("LocationID") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds a site key by value. The type matches eaSiteRow.SiteID (Long), so values can
            ''' be compared without conversion.
            ''' </summary>
            Public Property SiteID As Long
                Get
                    Return GetValue(Of Long)("SiteID")
                End Get
                Set(value As Long)
                    Me("SiteID") = value
                End Set
            End Property

            Public Property LocationName As String
                Get
                    Return GetValue(Of String)("LocationName")
                End Get
                Set(value As String)
                    Me("LocationName") = value
                End Set
            End Property

            Public Property LocationDescription As String
                Get
                    Return GetValue(Of String)("LocationDescription")
                End Get
                Set(value As String)
                    Me("LocationDescription") = value
                End Set
            End Property

            Public Property LocationNotes As String
                Get
                    Return GetValue(Of String)("LocationNotes")
                End Get
                Set(value As String)
                    Me("LocationNotes") = value
                End Set
            End Property

            ''' <summary>
            ''' Boolean column, last in both the spec and the Add helper, which keeps the positional
            ''' mapping aligned.
            ''' </summary>
            Public Property LocationIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("LocationIsActive")
                End Get
                Set(value As Boolean)
                    Me("LocationIsActive") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the location table type.
    ''' </summary>
    Public Class eaLocationDataAdapter
        Inherits TableDataAdapter(Of eaLocationDataSet.eaLocationDataTable)
    End Class

    Public Class eaAssetCategoryDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates the category table that this dataset owns and that eaAssetCategory exposes.
            MyBase.New("eaAssetCategoryDataSet", New eaAssetCategoryDataTable())
        End Sub

        ''' <summary>
        ''' CType cast back to the concrete table. It depends on the constructor above passing
        ''' exactly this table type.
        ''' </summary>
        Public ReadOnly Property eaAssetCategory As eaAssetCategoryDataTable
            Get
                Return CType(MainTable, eaAssetCategoryDataTable)
            End Get
        End Property

        Public Class eaAssetCategoryDataTable
            Inherits EntityTable(Of eaAssetCategoryRow)

            Public Sub New()
                ' Three columns: the key, a description and an active flag. The AssetCategoryID
                ' name here is the same one eaAssetType uses for its own AssetCategoryID column.
                MyBase.New("eaAssetCategory", "eaAssetCategory", "AssetCategoryID Long PK, AssetCategoryDescription String, AssetCategoryIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Two values in spec order, description then flag. The key is never a parameter.
            ''' </summary>
            Public Function AddeaAssetCategoryRow(AssetCategoryDescription As String, AssetCategoryIsActive As Boolean) As eaAssetCategoryRow
                Return AddRowValues(AssetCategoryDescription, AssetCategoryIsActive)
            End Function
        End Class

        Public Class eaAssetCategoryRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key property. Its value is what eaAssetTypeRow.AssetCategoryID holds when an asset
            ''' type refers to a category.
            ''' </summary>
            Public Property AssetCategoryID As Long
                Get
                    Return GetValue(Of Long)("AssetCategoryID")
                End Get
                Set(value As Long)
                    Me("AssetCategoryID") = value
                End Set
            End Property

            Public Property AssetCategoryDescription As String
                Get
                    Return GetValue(Of String)("AssetCategoryDescription")
                End Get
                Set(value As String)
                    Me("AssetCategoryDescription") = value
                End Set
            End Property

            Public Property AssetCategoryIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("AssetCategoryIsActive")
                End Get
                Set(value As Boolean)
                    Me("AssetCategoryIsActive") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the category table type.
    ''' </summary>
    Public Class eaAssetCategoryDataAdapter
        Inherits TableDataAdapter(Of eaAssetCategoryDataSet.eaAssetCategoryDataTable)
    End Class

    Public Class eaConditionDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the condition table returned by eaCondition.
            MyBase.New("eaConditionDataSet", New eaConditionDataTable())
        End Sub

        Public ReadOnly Property eaCondition As eaConditionDataTable
            Get
                Return CType(MainTable, eaConditionDataTable)
            End Get
        End Property

        Public Class eaConditionDataTable
            Inherits EntityTable(Of eaConditionRow)

            Public Sub New()
                ' Same three-column shape as the category table: Long key, String description and
                ' Boolean flag.
                MyBase.New("eaCondition", "eaCondition", "ConditionID Long PK, ConditionDescription String, ConditionIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Forwards the description and the flag in spec order.
            ''' </summary>
            Public Function AddeaConditionRow(ConditionDescription As String, ConditionIsActive As Boolean) As eaConditionRow
                Return AddRowValues(ConditionDescription, ConditionIsActive)
            End Function
        End Class

        Public Class eaConditionRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key property. eaAssetRow.ConditionID stores this value to point at a condition.
            ''' </summary>
            Public Property ConditionID As Long
                Get
                    Return GetValue(Of Long)("ConditionID")
                End Get
                Set(value As Long)
                    Me("ConditionID") = value
                End Set
            End Property

            Public Property ConditionDescription As String
                Get
                    Return GetValue(Of String)("ConditionDescription")
                End Get
                Set(value As String)
                    Me("ConditionDescription") = value
                End Set
            End Property

            ''' <summary>
            ''' Flag column read through GetValue(Of Boolean), like the other IsActive columns in
            ''' this file.
            ''' </summary>
            Public Property ConditionIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("ConditionIsActive")
                End Get
                Set(value As Boolean)
                    Me("ConditionIsActive") = value
                End Set
            End Property
        End Class
    End Class

    Public Class eaConditionDataAdapter
        Inherits TableDataAdapter(Of eaConditionDataSet.eaConditionDataTable)
    End Class

    Public Class eaReasonDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the reason table returned by eaReason.
            MyBase.New("eaReasonDataSet", New eaReasonDataTable())
        End Sub

        Public ReadOnly Property eaReason As eaReasonDataTable
            Get
                Return CType(MainTable, eaReasonDataTable)
            End Get
        End Property

        Public Class eaReasonDataTable
            Inherits EntityTable(Of eaReasonRow)

            Public Sub New()
                ' Two numeric columns: ReasonID is the key and ReasonNo is a separate Long that
                ' callers supply. Both are Long, so a caller can confuse the two without any type
                ' error.
                MyBase.New("eaReason", "eaReason", "ReasonID Long PK, ReasonNo Long, ReasonDescription String")
            End Sub

            ''' <summary>
            ''' Takes ReasonNo and the description. ReasonID, the key, is not set here.
            ''' </summary>
            Public Function AddeaReasonRow(ReasonNo As Long, ReasonDescription As String) As eaReasonRow
                Return AddRowValues(ReasonNo, ReasonDescription)
            End Function
        End Class

        Public Class eaReasonRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property ReasonID As Long
                Get
                    Return GetValue(Of Long)("ReasonID")
                End Get
                Set(value As Long)
                    Me("ReasonID") = value
                End Set
            End Property

            ''' <summary>
            ''' Caller-assigned number, separate from the key. Nothing in this class makes it
            ''' unique.
            ''' </summary>
            Public Property ReasonNo As Long
                Get
                    Return GetValue(Of Long)("ReasonNo")
                End Get
                Set(value As Long)
                    Me("ReasonNo") = value
                End Set
            End Property

            Public Property ReasonDescription As String
                Get
                    Return GetValue(Of String)("ReasonDescription")
                End Get
                Set(value As String)
                    Me("ReasonDescription") = value
                End Set
            End Property
        End Class
    End Class

    Public Class eaReasonDataAdapter
        Inherits TableDataAdapter(Of eaReasonDataSet.eaReasonDataTable)
    End Class

    Public Class eaTransactionTypesDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the transaction type table returned by eaTransactionTypes.
            MyBase.New("eaTransactionTypesDataSet", New eaTransactionTypesDataTable())
        End Sub

        Public ReadOnly Property eaTransactionTypes As eaTransactionTypesDataTable
            Get
                Return CType(MainTable, eaTransactionTypesDataTable)
            End Get
        End Property

        Public Class eaTransactionTypesDataTable
            Inherits EntityTable(Of eaTransactionTypesRow)

            Public Sub New()
                ' Key TransactionTypeID is Long, but TransactionTypeNo is declared Integer. The
                ' property and the Add helper below both use Integer to match.
                MyBase.New("eaTransactionTypes", "eaTransactionTypes", "TransactionTypeID Long PK, TransactionTypeNo Integer, TransactionTypeDescription String")
            End Sub

            ''' <summary>
            ''' Forwards the Integer number and the description in spec order.
            ''' </summary>
            Public Function AddeaTransactionTypesRow(TransactionTypeNo As Integer, TransactionTypeDescription As String) As eaTransactionTypesRow
                Return AddRowValues(TransactionTypeNo, TransactionTypeDescription)
            End Function
        End Class

        Public Class eaTransactionTypesRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key property. eaTransactionRow.TransactionTypeID stores this value.
            ''' </summary>
            Public Property TransactionTypeID As Long
                Get
                    Return GetValue(Of Long)("TransactionTypeID")
                End Get
                Set(value As Long)
                    Me("TransactionTypeID") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, unlike the Long key above. If the spec type changes, this property's type
            ''' and GetValue(Of Integer) must change with it.
            ''' </summary>
            Public Property TransactionTypeNo As Integer
                Get
                    Return GetValue(Of Integer)("TransactionTypeNo")
                End Get
                Set(value As Integer)
                    Me("TransactionTypeNo") = value
                End Set
            End Property

            Public Property TransactionTypeDescription As String
                Get
                    Return GetValue(Of String)("TransactionTypeDescription")
                End Get
                Set(value As String)
                    Me("TransactionTypeDescription") = value
                End Set
            End Property
        End Class
    End Class

    Public Class eaTransactionTypesDataAdapter
        Inherits TableDataAdapter(Of eaTransactionTypesDataSet.eaTransactionTypesDataTable)
    End Class

    Public Class eaAssetTypeDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the asset type table returned by eaAssetType.
            MyBase.New("eaAssetTypeDataSet", New eaAssetTypeDataTable())
        End Sub

        Public ReadOnly Property eaAssetType As eaAssetTypeDataTable
            Get
                Return CType(MainTable, eaAssetTypeDataTable)
            End Get
        End Property

        Public Class eaAssetTypeDataTable
            Inherits EntityTable(Of eaAssetTypeRow)

            Public Sub New()
                ' Thirteen columns. Four Decimal measurements come first, in the order Length,
                ' Width, Height, Weight, then an Integer checkout length, then three Long
                ' reference columns (category, manufacturer, company), then the active flag. Only
                ' AssetTypeID is PK.
                MyBase.New("eaAssetType", "eaAssetType", "AssetTypeID Long PK, AssetTypeName String, AssetTypeDescription String, AssetTypeModel String, AssetTypeLength Decimal, AssetTypeWidth Decimal, AssetTypeHeight Decimal, AssetTypeWeight Decimal, AssetTypeCheckoutLength Integer, AssetCategoryID Long, AssetManufacturerID Long, CompanyID Long, AssetTypeIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Twelve parameters, one per non-key column, in spec order. The 4th to 7th arguments
            ''' are the four Decimal measurements, so swapping width and height at a call site
            ''' compiles and goes unnoticed. The 8th argument is the Integer
            ''' AssetTypeCheckoutLength, and the 9th to 11th are the Long IDs.
            ''' </summary>
            Public Function AddeaAssetTypeRow(AssetTypeName As String, AssetTypeDescription As String, AssetTypeModel As String, AssetTypeLength As Decimal, AssetTypeWidth As Decimal, AssetTypeHeight As Decimal, AssetTypeWeight As Decimal, AssetTypeCheckoutLength As Integer, AssetCategoryID As Long, AssetManufacturerID As Long, CompanyID As Long, AssetTypeIsActive As Boolean) As eaAssetTypeRow
                Return AddRowValues(AssetTypeName, AssetTypeDescription, AssetTypeModel, AssetTypeLength, AssetTypeWidth, AssetTypeHeight, AssetTypeWeight, AssetTypeCheckoutLength, AssetCategoryID, AssetManufacturerID, CompanyID, AssetTypeIsActive)
            End Function
        End Class

        Public Class eaAssetTypeRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property AssetTypeID As Long
                Get
                    Return GetValue(Of Long)("AssetTypeID")
                End Get
                Set(value As Long)
                    Me("AssetTypeID") = value
                End Set
            End Property

            Public Property AssetTypeName As String
                Get
                    Return GetValue(Of String)("AssetTypeName")
                End Get
                Set(value As String)
                    Me("AssetTypeName") = value
                End Set
            End Property

            Public Property AssetTypeDescription As String
                Get
                    Return GetValue(Of String)("AssetTypeDescription")
                End Get
                Set(value As String)
                    Me("AssetTypeDescription") = value
                End Set
            End Property

            Public Property AssetTypeModel As String
                Get
                    Return GetValue(Of String)("AssetTypeModel")
                End Get
                Set(value As String)
                    Me("AssetTypeModel") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal column. The setter stores the exact Decimal value, and the getter converts
            ''' through GetValue(Of Decimal).
            ''' </summary>
            Public Property AssetTypeLength As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetTypeLength")
                End Get
                Set(value As Decimal)
                    Me("AssetTypeLength") = value
                End Set
            End Property

            Public Property AssetTypeWidth As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetTypeWidth")
                End Get
                Set(value As Decimal)
                    Me("AssetTypeWidth") = value
                End Set
            End Property

            Public Property AssetTypeHeight As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetTypeHeight")
                End Get
                Set(value As Decimal)
                    Me("AssetTypeHeight") = value
                End Set
            End Property

            Public Property AssetTypeWeight As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetTypeWeight")
                End Get
                Set(value As Decimal)
                    Me("AssetTypeWeight") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer column, the only whole-number measure on this row apart from the Long IDs.
            ''' </summary>
            Public Property AssetTypeCheckoutLength As Integer
                Get
                    Return GetValue(Of Integer)("AssetTypeCheckoutLength")
                End Get
                Set(value As Integer)
                    Me("AssetTypeCheckoutLength") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaAssetCategory key by value. The spec declares no relation, so the column
            ''' is not tied to the category table.
            ''' </summary>
            Public Property AssetCategoryID As Long
                Get
                    Return GetValue(Of Long)("AssetCategoryID")
                End Get
                Set(value As Long)
                    Me("AssetCategoryID") = value
                End Set
            End Property

            Public Property AssetManufacturerID As Long
                Get
                    Return GetValue(Of Long)("AssetManufacturerID")
                End Get
                Set(value As Long)
                    Me("AssetManufacturerID") = value
                End Set
            End Property

            ''' <summary>
            ''' Long reference column like the other two above. Which table it refers to is not
            ''' declared in the spec.
            ''' </summary>
            Public Property CompanyID As Long
                Get
                    Return GetValue(Of Long)("CompanyID")
                End Get
                Set(value As Long)
                    Me("CompanyID") = value
                End Set
            End Property

            Public Property AssetTypeIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("AssetTypeIsActive")
                End Get
                Set(value As Boolean)
                    Me("AssetTypeIsActive") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the asset type table type.
    ''' </summary>
    Public Class eaAssetTypeDataAdapter
        Inherits TableDataAdapter(Of eaAssetTypeDataSet.eaAssetTypeDataTable)
    End Class

    Public Class eaMaintenanceOccursDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the maintenance schedule table returned by eaMaintenanceOccurs.
            MyBase.New("eaMaintenanceOccursDataSet", New eaMaintenanceOccursDataTable())
        End Sub

        Public ReadOnly Property eaMaintenanceOccurs As eaMaintenanceOccursDataTable
            Get
                Return CType(MainTable, eaMaintenanceOccursDataTable)
            End Get
        End Property

        Public Class eaMaintenanceOccursDataTable
            Inherits EntityTable(Of eaMaintenanceOccursRow)

            Public Sub New()
                ' Nine columns. Unlike most tables here, the IsActive flag sits in the middle
                ' (fourth column) rather than last, and is followed by DayOfTheWeek, NoOfWeeks,
                ' UseMonthMethod1 and TabSelected.
                MyBase.New("eaMaintenanceOccurs", "eaMaintenanceOccurs", "MaintenanceOccursID Long PK, MaintenanceOccursDescription String, MaintenanceOccursNoOfDays Integer, MaintenanceOccursNoOfMonths Integer, MaintenanceOccursIsActive Boolean, MaintenanceOccursDayOfTheWeek Integer, MaintenanceOccursNoOfWeeks Integer, MaintenanceOccursUseMonthMethod1 Boolean, MaintenanceOccursTabSelected Integer")
            End Sub

            ''' <summary>
            ''' Eight parameters in spec order, so the Boolean MaintenanceOccursIsActive is the
            ''' fourth argument and MaintenanceOccursUseMonthMethod1 is the seventh. Placing the
            ''' flag last, as in other tables, would shift every later value onto the wrong column.
            ''' </summary>
            Public Function AddeaMaintenanceOccursRow(MaintenanceOccursDescription As String, MaintenanceOccursNoOfDays As Integer, MaintenanceOccursNoOfMonths As Integer, MaintenanceOccursIsActive As Boolean, MaintenanceOccursDayOfTheWeek As Integer, MaintenanceOccursNoOfWeeks As Integer, MaintenanceOccursUseMonthMethod1 As Boolean, MaintenanceOccursTabSelected As Integer) As eaMaintenanceOccursRow
                Return AddRowValues(MaintenanceOccursDescription, MaintenanceOccursNoOfDays, MaintenanceOccursNoOfMonths, MaintenanceOccursIsActive, MaintenanceOccursDayOfTheWeek, MaintenanceOccursNoOfWeeks, MaintenanceOccursUseMonthMethod1, MaintenanceOccursTabSelected)
            End Function
        End Class

        Public Class eaMaintenanceOccursRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MaintenanceOccursID As Long
                Get
                    Return GetValue(Of Long)("MaintenanceOccursID")
                End Get
                Set(value As Long)
                    Me("MaintenanceOccursID") = value
                End Set
            End Property

            Public Property MaintenanceOccursDescription As String
                Get
                    Return GetValue(Of String)("MaintenanceOccursDescription")
                End Get
                Set(value As String)
                    Me("MaintenanceOccursDescription") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer count column. It is read and written as Integer with no range check in this
            ''' class, so zero or negative values pass through unchanged.
            ''' </summary>
            Public Property MaintenanceOccursNoOfDays As Integer
                Get
                    Return GetValue(Of Integer)("MaintenanceOccursNoOfDays")
                End Get
                Set(value As Integer)
                    Me("MaintenanceOccursNoOfDays") = value
                End Set
            End Property

            Public Property MaintenanceOccursNoOfMonths As Integer
                Get
                    Return GetValue(Of Integer)("MaintenanceOccursNoOfMonths")
                End Get
                Set(value As Integer)
                    Me("MaintenanceOccursNoOfMonths") = value
                End Set
            End Property

            Public Property MaintenanceOccursIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("MaintenanceOccursIsActive")
                End Get
                Set(value As Boolean)
                    Me("MaintenanceOccursIsActive") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer column stored exactly as given. No range is enforced in this row class.
            ''' </summary>
            Public Property MaintenanceOccursDayOfTheWeek As Integer
                Get
                    Return GetValue(Of Integer)("MaintenanceOccursDayOfTheWeek")
                End Get
                Set(value As Integer)
                    Me("MaintenanceOccursDayOfTheWeek") = value
                End Set
            End Property

            Public Property MaintenanceOccursNoOfWeeks As Integer
                Get
                    Return GetValue(Of Integer)("MaintenanceOccursNoOfWeeks")
                End Get
                Set(value As Integer)
                    Me("MaintenanceOccursNoOfWeeks") = value
                End Set
            End Property

            ''' <summary>
            ''' Boolean column, the second flag in this row. It is distinct from
            ''' MaintenanceOccursIsActive.
            ''' </summary>
            Public Property MaintenanceOccursUseMonthMethod1 As Boolean
                Get
                    Return GetValue(Of Boolean)("MaintenanceOccursUseMonthMethod1")
                End Get
                Set(value As Boolean)
                    Me("MaintenanceOccursUseMonthMethod1") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer column stored as given, like the other Integer columns of this row.
            ''' </summary>
            Public Property MaintenanceOccursTabSelected As Integer
                Get
                    Return GetValue(Of Integer)("MaintenanceOccursTabSelected")
                End Get
                Set(value As Integer)
                    Me("MaintenanceOccursTabSelected") = value
                End Set
            End Property
        End Class
    End Class

    Public Class eaMaintenanceOccursDataAdapter
        Inherits TableDataAdapter(Of eaMaintenanceOccursDataSet.eaMaintenanceOccursDataTable)
    End Class

    Public Class eaMaintenanceDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the maintenance table returned by eaMaintenance.
            MyBase.New("eaMaintenanceDataSet", New eaMaintenanceDataTable())
        End Sub

        Public ReadOnly Property eaMaintenance As eaMaintenanceDataTable
            Get
                Return CType(MainTable, eaMaintenanceDataTable)
            End Get
        End Property

        Public Class eaMaintenanceDataTable
            Inherits EntityTable(Of eaMaintenanceRow)

            Public Sub New()
                ' Nine columns. Note that MaintenanceWarrantyEnds is declared before
                ' MaintenanceWarrantyBegins, and the Add helper keeps that order.
                MyBase.New("eaMaintenance", "eaMaintenance", "MaintenanceID Long PK, MaintenanceOccursID Long, MaintenanceInstructions String, MaintenanceAssignedToID Long, MaintenanceStartDate Date, MaintenanceWarrantyEnds Date, MaintenanceWarrantyBegins Date, MaintenanceWarrantyProvider String, MaintenanceIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Eight values in spec order. The 5th argument is the warranty end and the 6th is the
            ''' warranty begin. Both are Date, so passing them in natural begin-then-end order
            ''' compiles but stores them swapped.
            ''' </summary>
            Public Function AddeaMaintenanceRow(MaintenanceOccursID As Long, MaintenanceInstructions As String, MaintenanceAssignedToID As Long, MaintenanceStartDate As Date, MaintenanceWarrantyEnds As Date, MaintenanceWarrantyBegins As Date, MaintenanceWarrantyProvider As String, MaintenanceIsActive As Boolean) As eaMaintenanceRow
                Return AddRowValues(MaintenanceOccursID, MaintenanceInstructions, MaintenanceAssignedToID, MaintenanceStartDate, MaintenanceWarrantyEnds, MaintenanceWarrantyBegins, MaintenanceWarrantyProvider, MaintenanceIsActive)
            End Function
        End Class

        Public Class eaMaintenanceRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MaintenanceID As Long
                Get
                    Return GetValue(Of Long)("MaintenanceID")
                End Get
                Set(value As Long)
                    Me("MaintenanceID") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaMaintenanceOccurs key by value. Both sides are Long.
            ''' </summary>
            Public Property MaintenanceOccursID As Long
                Get
                    Return GetValue(Of Long)("MaintenanceOccursID")
                End Get
                Set(value As Long)
                    Me("MaintenanceOccursID") = value
                End Set
            End Property

            Public Property MaintenanceInstructions As String
                Get
                    Return GetValue(Of String)("MaintenanceInstructions")
                End Get
                Set(value As String)
                    Me("MaintenanceInstructions") = value
                End Set
            End Property

            ''' <summary>
            ''' Long reference column. The spec does not name the table it points to.
            ''' </summary>
            Public Property MaintenanceAssignedToID As Long
                Get
                    Return GetValue(Of Long)("MaintenanceAssignedToID")
                End Get
                Set(value As Long)
                    Me("MaintenanceAssignedToID") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column read through GetValue(Of Date). What it yields for an unset value
            ''' depends on GetValue.
            ''' </summary>
            Public Property MaintenanceStartDate As Date
                Get
                    Return GetValue(Of Date)("MaintenanceStartDate")
                End Get
                Set(value As Date)
                    Me("MaintenanceStartDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Declared before MaintenanceWarrantyBegins in the spec. The property order in this
            ''' class follows the spec.
            ''' </summary>
            Public Property MaintenanceWarrantyEnds As Date
                Get
                    Return GetValue(Of Date)("MaintenanceWarrantyEnds")
                End Get
                Set(value As Date)
                    Me("MaintenanceWarrantyEnds") = value
                End Set
            End Property

            Public Property MaintenanceWarrantyBegins As Date
                Get
                    Return GetValue(Of Date)("MaintenanceWarrantyBegins")
                End Get
                Set(value As Date)
                    Me("MaintenanceWarrantyBegins") = value
                End Set
            End Property

            Public Property MaintenanceWarrantyProvider As String
                Get
                    Return GetValue(Of String)("MaintenanceWarrantyProvider")
                End Get
                Set(value As String)
                    Me("MaintenanceWarrantyProvider") = value
                End Set
            End Property

            Public Property MaintenanceIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("MaintenanceIsActive")
                End Get
                Set(value As Boolean)
                    Me("MaintenanceIsActive") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the maintenance table type.
    ''' </summary>
    Public Class eaMaintenanceDataAdapter
        Inherits TableDataAdapter(Of eaMaintenanceDataSet.eaMaintenanceDataTable)
    End Class

    Public Class eaAssetDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the asset table returned by eaAsset.
            MyBase.New("eaAssetDataSet", New eaAssetDataTable())
        End Sub

        Public ReadOnly Property eaAsset As eaAssetDataTable
            Get
                Return CType(MainTable, eaAssetDataTable)
            End Get
        End Property

        Public Class eaAssetDataTable
            Inherits EntityTable(Of eaAssetRow)

            Public Sub New()
                ' Thirty-one columns with AssetID as PK. The user-defined columns come in three
                ' groups of five: 1 to 5 String, 6 to 10 Decimal, 11 to 15 Date. The spec type
                ' "Bytes" pairs with the Byte() property AssetPicture. Location, department,
                ' condition, maintenance, type and site are Long reference columns.
                MyBase.New("eaAsset", "eaAsset", "AssetID Long PK, LocationID Long, DepartmentID Long, AssetSerialNo String, ConditionID Long, AssetAdditionalInfo String, MaintenanceID Long, AssetUserDefined1 String, AssetUserDefined2 String, AssetUserDefined3 String, AssetUserDefined4 String, AssetUserDefined5 String, AssetUserDefined6 Decimal, AssetUserDefined7 Decimal, AssetUserDefined8 Decimal, AssetUserDefined9 Decimal, AssetUserDefined10 Decimal, AssetUserDefined11 Date, AssetUserDefined12 Date, AssetUserDefined13 Date, AssetUserDefined14 Date, AssetUserDefined15 Date, AssetNo String, AssetTypeID Long, AssetIsDisposed Boolean, AssetPicture Bytes, AssetIsMaintained Boolean, AssetNextMaintenance Date, AssetIsCheckedOut Boolean, AssetDueBackDate Date, SiteID Long")
            End Sub

            ''' <summary>
            ''' Thirty parameters for the thirty non-key columns, in spec order. LocationID and
            ''' DepartmentID are arguments 1 and 2. AssetUserDefined1 to 15 are arguments 7 to 21.
            ''' AssetNo is 22 and AssetTypeID is 23. AssetPicture is 25 and AssetDueBackDate is 29.
            ''' SiteID is last at 30. Adding a column to the spec requires inserting its parameter
            ''' at the matching position here.
            ''' </summary>
            Public Function AddeaAssetRow(LocationID As Long, DepartmentID As Long, AssetSerialNo As String, ConditionID As Long, AssetAdditionalInfo As String, MaintenanceID As Long, AssetUserDefined1 As String, AssetUserDefined2 As String, AssetUserDefined3 As String, AssetUserDefined4 As String, AssetUserDefined5 As String, AssetUserDefined6 As Decimal, AssetUserDefined7 As Decimal, AssetUserDefined8 As Decimal, AssetUserDefined9 As Decimal, AssetUserDefined10 As Decimal, AssetUserDefined11 As Date, AssetUserDefined12 As Date, AssetUserDefined13 As Date, AssetUserDefined14 As Date, AssetUserDefined15 As Date, AssetNo As String, AssetTypeID As Long, AssetIsDisposed As Boolean, AssetPicture As Byte(), AssetIsMaintained As Boolean, AssetNextMaintenance As Date, AssetIsCheckedOut As Boolean, AssetDueBackDate As Date, SiteID As Long) As eaAssetRow
                Return AddRowValues(LocationID, DepartmentID, AssetSerialNo, ConditionID, AssetAdditionalInfo, MaintenanceID, AssetUserDefined1, AssetUserDefined2, AssetUserDefined3, AssetUserDefined4, AssetUserDefined5, AssetUserDefined6, AssetUserDefined7, AssetUserDefined8, AssetUserDefined9, AssetUserDefined10, AssetUserDefined11, AssetUserDefined12, AssetUserDefined13, AssetUserDefined14, AssetUserDefined15, AssetNo, AssetTypeID, AssetIsDisposed, AssetPicture, AssetIsMaintained, AssetNextMaintenance, AssetIsCheckedOut, AssetDueBackDate, SiteID)
            End Function
        End Class

        Public Class eaAssetRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property AssetID As Long
                Get
                    Return GetValue(Of Long)("AssetID")
                End Get
                Set(value As Long)
                    Me("AssetID") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaLocation key by value. SiteID is stored separately at the end of the row,
            ''' so nothing in this class keeps the two consistent with the location's own SiteID.
            ''' </summary>
            Public Property LocationID As Long
                Get
                    Return GetValue(Of Long)("LocationID")
                End Get
                Set(value As Long)
                    Me("LocationID") = value
                End Set
            End Property

            Public Property DepartmentID As Long
                Get
                    Return GetValue(Of Long)("DepartmentID")
                End Get
                Set(value As Long)
                    Me("DepartmentID") = value
                End Set
            End Property

            ''' <summary>
            ''' String column. It is distinct from AssetNo, which is a separate String column
            ''' further down.
            ''' </summary>
            Public Property AssetSerialNo As String
                Get
                    Return GetValue(Of String)("AssetSerialNo")
                End Get
                Set(value As String)
                    Me("AssetSerialNo") = value
                End Set
            End Property

            Public Property ConditionID As Long
                Get
                    Return GetValue(Of Long)("ConditionID")
                End Get
                Set(value As Long)
                    Me("ConditionID") = value
                End Set
            End Property

            Public Property AssetAdditionalInfo As String
                Get
                    Return GetValue(Of String)("AssetAdditionalInfo")
                End Get
                Set(value As String)
                    Me("AssetAdditionalInfo") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaMaintenance key by value. Both sides are Long.
            ''' </summary>
            Public Property MaintenanceID As Long
                Get
                    Return GetValue(Of Long)("MaintenanceID")
                End Get
                Set(value As Long)
                    Me("MaintenanceID") = value
                End Set
            End Property

            ''' <summary>
            ''' First of the five String user-defined columns. The group's type is fixed by the
            ''' spec, not by this class.
            ''' </summary>
            Public Property AssetUserDefined1 As String
                Get
                    Return GetValue(Of String)("AssetUserDefined1")
                End Get
                Set(value As String)
                    Me("AssetUserDefined1") = value
                End Set
            End Property

            Public Property AssetUserDefined2 As String
                Get
                    Return GetValue(Of String)("AssetUserDefined2")
                End Get
                Set(value As String)
                    Me("AssetUserDefined2") = value
                End Set
            End Property

            Public Property AssetUserDefined3 As String
                Get
                    Return GetValue(Of String)("AssetUserDefined3")
                End Get
                Set(value As String)
                    Me("AssetUserDefined3") = value
                End Set
            End Property

            Public Property AssetUserDefined4 As String
                Get
                    Return GetValue(Of String)("AssetUserDefined4")
                End Get
                Set(value As String)
                    Me("AssetUserDefined4") = value
                End Set
            End Property

            Public Property AssetUserDefined5 As String
                Get
                    Return GetValue(Of String)("AssetUserDefined5")
                End Get
                Set(value As String)
                    Me("AssetUserDefined5") = value
                End Set
            End Property

            ''' <summary>
            ''' First of the five Decimal user-defined columns (6 to 10). Its getter uses
            ''' GetValue(Of Decimal), so the spec type must stay Decimal.
            ''' </summary>
            Public Property AssetUserDefined6 As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetUserDefined6")
                End Get
                Set(value As Decimal)
                    Me("AssetUserDefined6") = value
                End Set
            End Property

            Public Property AssetUserDefined7 As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetUserDefined7")
                End Get
                Set(value As Decimal)
                    Me("AssetUserDefined7") = value
                End Set
            End Property

            Public Property AssetUserDefined8 As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetUserDefined8")
                End Get
                Set(value As Decimal)
                    Me("AssetUserDefined8") = value
                End Set
            End Property

            Public Property AssetUserDefined9 As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetUserDefined9")
                End Get
                Set(value As Decimal)
                    Me("AssetUserDefined9") = value
                End Set
            End Property

            Public Property AssetUserDefined10 As Decimal
                Get
                    Return GetValue(Of Decimal)("AssetUserDefined10")
                End Get
                Set(value As Decimal)
                    Me("AssetUserDefined10") = value
                End Set
            End Property

            ''' <summary>
            ''' First of the five Date user-defined columns (11 to 15), read through GetValue(Of
            ''' Date).
            ''' </summary>
            Public Property AssetUserDefined11 As Date
                Get
                    Return GetValue(Of Date)("AssetUserDefined11")
                End Get
                Set(value As Date)
                    Me("AssetUserDefined11") = value
                End Set
            End Property

            Public Property AssetUserDefined12 As Date
                Get
                    Return GetValue(Of Date)("AssetUserDefined12")
                End Get
                Set(value As Date)
                    Me("AssetUserDefined12") = value
                End Set
            End Property

            Public Property AssetUserDefined13 As Date
                Get
                    Return GetValue(Of Date)("AssetUserDefined13")
                End Get
                Set(value As Date)
                    Me("AssetUserDefined13") = value
                End Set
            End Property

            Public Property AssetUserDefined14 As Date
                Get
                    Return GetValue(Of Date)("AssetUserDefined14")
                End Get
                Set(value As Date)
                    Me("AssetUserDefined14") = value
                End Set
            End Property

            Public Property AssetUserDefined15 As Date
                Get
                    Return GetValue(Of Date)("AssetUserDefined15")
                End Get
                Set(value As Date)
                    Me("AssetUserDefined15") = value
                End Set
            End Property

            ''' <summary>
            ''' String asset number. eaDiscrepancy and eaMissingStock also carry an asset number as
            ''' a String.
            ''' </summary>
            Public Property AssetNo As String
                Get
                    Return GetValue(Of String)("AssetNo")
                End Get
                Set(value As String)
                    Me("AssetNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaAssetType key by value. Both sides are Long.
            ''' </summary>
            Public Property AssetTypeID As Long
                Get
                    Return GetValue(Of Long)("AssetTypeID")
                End Get
                Set(value As Long)
                    Me("AssetTypeID") = value
                End Set
            End Property

            Public Property AssetIsDisposed As Boolean
                Get
                    Return GetValue(Of Boolean)("AssetIsDisposed")
                End Get
                Set(value As Boolean)
                    Me("AssetIsDisposed") = value
                End Set
            End Property

            ''' <summary>
            ''' Byte array column, declared "Bytes" in the spec. The setter stores the array
            ''' reference it is given, and the getter returns what GetValue(Of Byte()) yields.
            ''' </summary>
            Public Property AssetPicture As Byte()
                Get
                    Return GetValue(Of Byte())("AssetPicture")
                End Get
                Set(value As Byte())
                    Me("AssetPicture") = value
                End Set
            End Property

            Public Property AssetIsMaintained As Boolean
                Get
                    Return GetValue(Of Boolean)("AssetIsMaintained")
                End Get
                Set(value As Boolean)
                    Me("AssetIsMaintained") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column for the next maintenance. This class stores it as given and does not
            ''' compute it from the maintenance or schedule tables.
            ''' </summary>
            Public Property AssetNextMaintenance As Date
                Get
                    Return GetValue(Of Date)("AssetNextMaintenance")
                End Get
                Set(value As Date)
                    Me("AssetNextMaintenance") = value
                End Set
            End Property

            ''' <summary>
            ''' Boolean flag stored independently of AssetDueBackDate. This class does not keep the
            ''' two in agreement.
            ''' </summary>
            Public Property AssetIsCheckedOut As Boolean
                Get
                    Return GetValue(Of Boolean)("AssetIsCheckedOut")
                End Get
                Set(value As Boolean)
                    Me("AssetIsCheckedOut") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column stored as given. It is not computed from AssetTypeCheckoutLength or
            ''' anything else in this file.
            ''' </summary>
            Public Property AssetDueBackDate As Date
                Get
                    Return GetValue(Of Date)("AssetDueBackDate")
                End Get
                Set(value As Date)
                    Me("AssetDueBackDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Last column in both the spec and the Add helper. It holds an eaSite key by value.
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
    ''' Inherits all behaviour and is bound to the asset table type.
    ''' </summary>
    Public Class eaAssetDataAdapter
        Inherits TableDataAdapter(Of eaAssetDataSet.eaAssetDataTable)
    End Class

    Public Class eaAssetAttachmentDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the attachment table returned by eaAssetAttachment.
            MyBase.New("eaAssetAttachmentDataSet", New eaAssetAttachmentDataTable())
        End Sub

        Public ReadOnly Property eaAssetAttachment As eaAssetAttachmentDataTable
            Get
                Return CType(MainTable, eaAssetAttachmentDataTable)
            End Get
        End Property

        Public Class eaAssetAttachmentDataTable
            Inherits EntityTable(Of eaAssetAttachmentRow)

            Public Sub New()
                ' Four columns: the key, a file name string, a Long type reference and the owning
                ' AssetID.
                MyBase.New("eaAssetAttachment", "eaAssetAttachment", "AssetAttachmentID Long PK, AssetAttachmentFileName String, AssetAttachmentTypeID Long, AssetID Long")
            End Sub

            ''' <summary>
            ''' Three values in spec order: file name, type ID, then AssetID. The two Long arguments
            ''' can be swapped silently.
            ''' </summary>
            Public Function AddeaAssetAttachmentRow(AssetAttachmentFileName As String, AssetAttachmentTypeID As Long, AssetID As Long) As eaAssetAttachmentRow
                Return AddRowValues(AssetAttachmentFileName, AssetAttachmentTypeID, AssetID)
            End Function
        End Class

        Public Class eaAssetAttachmentRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property AssetAttachmentID As Long
                Get
                    Return GetValue(Of Long)("AssetAttachmentID")
                End Get
                Set(value As Long)
                    Me("AssetAttachmentID") = value
                End Set
            End Property

            Public Property AssetAttachmentFileName As String
                Get
                    Return GetValue(Of String)("AssetAttachmentFileName")
                End Get
                Set(value As String)
                    Me("AssetAttachmentFileName") = value
                End Set
            End Property

            Public Property AssetAttachmentTypeID As Long
                Get
                    Return GetValue(Of Long)("AssetAttachmentTypeID")
                End Get
                Set(value As Long)
                    Me("AssetAttachmentTypeID") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaAsset key by value. Several attachment rows may share one AssetID, since
            ''' only AssetAttachmentID is PK.
            ''' </summary>
            Public Property AssetID As Long
                Get
                    Return GetValue(Of Long)("AssetID")
                End Get
                Set(value As Long)
                    Me("AssetID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the attachment table type.
    ''' </summary>
    Public Class eaAssetAttachmentDataAdapter
        Inherits TableDataAdapter(Of eaAssetAttachmentDataSet.eaAssetAttachmentDataTable)
    End Class

    Public Class eaDepreciationDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the depreciation table returned by eaDepreciation.
            MyBase.New("eaDepreciationDataSet", New eaDepreciationDataTable())
        End Sub

        Public ReadOnly Property eaDepreciation As eaDepreciationDataTable
            Get
                Return CType(MainTable, eaDepreciationDataTable)
            End Get
        End Property

        Public Class eaDepreciationDataTable
            Inherits EntityTable(Of eaDepreciationRow)

            Public Sub New()
                ' Ten columns: a purchase order string, then three Dates (begin, purchase, last
                ' depreciation), then two Decimals (cost, salvage), then AssetID, an Integer
                ' period, and a Decimal current value last.
                MyBase.New("eaDepreciation", "eaDepreciation", "DepreciationID Long PK, DepreciationPurchaseOrder String, DepreciationBeginDate Date, DepreciationPurchaseDate Date, DepreciationLastDepreciationDate Date, DepreciationPurchaseCost Decimal, DepreciationSalvageValue Decimal, AssetID Long, DepreciationPeriod Integer, DepreciationCurrentValue Decimal")
            End Sub

            ''' <summary>
            ''' Nine values in spec order. The 2nd to 4th are the three Dates in begin, purchase,
            ''' last-depreciation order. The 5th and 6th are cost then salvage, AssetID is 7th, and
            ''' DepreciationCurrentValue is 9th. Swapping any same-typed pair compiles without
            ''' complaint.
            ''' </summary>
            Public Function AddeaDepreciationRow(DepreciationPurchaseOrder As String, DepreciationBeginDate As Date, DepreciationPurchaseDate As Date, DepreciationLastDepreciationDate As Date, DepreciationPurchaseCost As Decimal, DepreciationSalvageValue As Decimal, AssetID As Long, DepreciationPeriod As Integer, DepreciationCurrentValue As Decimal) As eaDepreciationRow
                Return AddRowValues(DepreciationPurchaseOrder, DepreciationBeginDate, DepreciationPurchaseDate, DepreciationLastDepreciationDate, DepreciationPurchaseCost, DepreciationSalvageValue, AssetID, DepreciationPeriod, DepreciationCurrentValue)
            End Function
        End Class

        Public Class eaDepreciationRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property DepreciationID As Long
                Get
                    Return GetValue(Of Long)("DepreciationID")
                End Get
                Set(value As Long)
                    Me("DepreciationID") = value
                End Set
            End Property

            Public Property DepreciationPurchaseOrder As String
                Get
                    Return GetValue(Of String)("DepreciationPurchaseOrder")
                End Get
                Set(value As String)
                    Me("DepreciationPurchaseOrder") = value
                End Set
            End Property

            Public Property DepreciationBeginDate As Date
                Get
                    Return GetValue(Of Date)("DepreciationBeginDate")
                End Get
                Set(value As Date)
                    Me("DepreciationBeginDate") = value
                End Set
            End Property

            Public Property DepreciationPurchaseDate As Date
                Get
                    Return GetValue(Of Date)("DepreciationPurchaseDate")
                End Get
                Set(value As Date)
                    Me("DepreciationPurchaseDate") = value
                End Set
            End Property

            Public Property DepreciationLastDepreciationDate As Date
                Get
                    Return GetValue(Of Date)("DepreciationLastDepreciationDate")
                End Get
                Set(value As Date)
                    Me("DepreciationLastDepreciationDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal money column, stored exactly as given. No relation to the salvage or current
            ''' value is enforced here.
            ''' </summary>
            Public Property DepreciationPurchaseCost As Decimal
                Get
                    Return GetValue(Of Decimal)("DepreciationPurchaseCost")
                End Get
                Set(value As Decimal)
                    Me("DepreciationPurchaseCost") = value
                End Set
            End Property

            Public Property DepreciationSalvageValue As Decimal
                Get
                    Return GetValue(Of Decimal)("DepreciationSalvageValue")
                End Get
                Set(value As Decimal)
                    Me("DepreciationSalvageValue") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaAsset key by value. Only DepreciationID is PK, so more than one
            ''' depreciation row may name the same asset.
            ''' </summary>
            Public Property AssetID As Long
                Get
                    Return GetValue(Of Long)("AssetID")
                End Get
                Set(value As Long)
                    Me("AssetID") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer column stored as given. This class does not use it to compute
            ''' DepreciationCurrentValue.
            ''' </summary>
            Public Property DepreciationPeriod As Integer
                Get
                    Return GetValue(Of Integer)("DepreciationPeriod")
                End Get
                Set(value As Integer)
                    Me("DepreciationPeriod") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal column stored as given. This class does not derive it from cost, salvage,
            ''' period or dates.
            ''' </summary>
            Public Property DepreciationCurrentValue As Decimal
                Get
                    Return GetValue(Of Decimal)("DepreciationCurrentValue")
                End Get
                Set(value As Decimal)
                    Me("DepreciationCurrentValue") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the depreciation table type.
    ''' </summary>
    Public Class eaDepreciationDataAdapter
        Inherits TableDataAdapter(Of eaDepreciationDataSet.eaDepreciationDataTable)
    End Class

    Public Class eaTransactionDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the transaction table returned by eaTransaction.
            MyBase.New("eaTransactionDataSet", New eaTransactionDataTable())
        End Sub

        Public ReadOnly Property eaTransaction As eaTransactionDataTable
            Get
                Return CType(MainTable, eaTransactionDataTable)
            End Get
        End Property

        Public Class eaTransactionDataTable
            Inherits EntityTable(Of eaTransactionRow)

            Public Sub New()
                ' Sixteen columns. The "to" location comes before the "from" location.
                ' TransactionAssignedTo and TransactionCost are declared Integer, while the other
                ' reference columns are Long. TransactionAssignedType is a String, and
                ' TransactionIsCurrent is a Boolean flag at the end.
                MyBase.New("eaTransaction", "eaTransaction", "TransactionID Long PK, TransactionTypeID Long, TransactionDate Date, TransactionLocationToID Long, TransactionLocationFromID Long, AssetID Long, UserID Long, ReasonID Long, TransactionComments String, TransactionPO String, TransactionInvoice String, TransactionAssignedTo Integer, TransactionCost Integer, TransactionAssignedType String, ContactID Long, TransactionIsCurrent Boolean")
            End Sub

            ''' <summary>
            ''' Fifteen values in spec order. The 3rd argument is the destination location and the
            ''' 4th is the source. Passing them in from-then-to order compiles because both are
            ''' Long. TransactionCost is the 12th argument and accepts only whole numbers because
            ''' its type is Integer.
            ''' </summary>
            Public Function AddeaTransactionRow(TransactionTypeID As Long, TransactionDate As Date, TransactionLocationToID As Long, TransactionLocationFromID As Long, AssetID As Long, UserID As Long, ReasonID As Long, TransactionComments As String, TransactionPO As String, TransactionInvoice As String, TransactionAssignedTo As Integer, TransactionCost As Integer, TransactionAssignedType As String, ContactID As Long, TransactionIsCurrent As Boolean) As eaTransactionRow
                Return AddRowValues(TransactionTypeID, TransactionDate, TransactionLocationToID, TransactionLocationFromID, AssetID, UserID, ReasonID, TransactionComments, TransactionPO, TransactionInvoice, TransactionAssignedTo, TransactionCost, TransactionAssignedType, ContactID, TransactionIsCurrent)
            End Function
        End Class

        Public Class eaTransactionRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property TransactionID As Long
                Get
                    Return GetValue(Of Long)("TransactionID")
                End Get
                Set(value As Long)
                    Me("TransactionID") = value
                End Set
            End Property

            Public Property TransactionTypeID As Long
                Get
                    Return GetValue(Of Long)("TransactionTypeID")
                End Get
                Set(value As Long)
                    Me("TransactionTypeID") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column, stored exactly as given.
            ''' </summary>
            Public Property TransactionDate As Date
                Get
                    Return GetValue(Of Date)("TransactionDate")
                End Get
                Set(value As Date)
                    Me("TransactionDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Destination location key, declared before TransactionLocationFromID in the spec.
            ''' </summary>
            Public Property TransactionLocationToID As Long
                Get
                    Return GetValue(Of Long)("TransactionLocationToID")
                End Get
                Set(value As Long)
                    Me("TransactionLocationToID") = value
                End Set
            End Property

            Public Property TransactionLocationFromID As Long
                Get
                    Return GetValue(Of Long)("TransactionLocationFromID")
                End Get
                Set(value As Long)
                    Me("TransactionLocationFromID") = value
                End Set
            End Property

            Public Property AssetID As Long
                Get
                    Return GetValue(Of Long)("AssetID")
                End Get
                Set(value As Long)
                    Me("AssetID") = value
                End Set
            End Property

            Public Property UserID As Long
                Get
                    Return GetValue(Of Long)("UserID")
                End Get
                Set(value As Long)
                    Me("UserID") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds an eaReason key by value. Both sides are Long.
            ''' </summary>
            Public Property ReasonID As Long
                Get
                    Return GetValue(Of Long)("ReasonID")
                End Get
                Set(value As Long)
                    Me("ReasonID") = value
                End Set
            End Property

            Public Property TransactionComments As String
                Get
                    Return GetValue(Of String)("TransactionComments")
                End Get
                Set(value As String)
                    Me("TransactionComments") = value
                End Set
            End Property

            Public Property TransactionPO As String
                Get
                    Return GetValue(Of String)("TransactionPO")
                End Get
                Set(value As String)
                    Me("TransactionPO") = value
                End Set
            End Property

            Public Property TransactionInvoice As String
                Get
                    Return GetValue(Of String)("TransactionInvoice")
                End Get
                Set(value As String)
                    Me("TransactionInvoice") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, unlike the Long key columns. The spec type, this property and the Add
            ''' helper parameter all agree on Integer.
            ''' </summary>
            Public Property TransactionAssignedTo As Integer
                Get
                    Return GetValue(Of Integer)("TransactionAssignedTo")
                End Get
                Set(value As Integer)
                    Me("TransactionAssignedTo") = value
                End Set
            End Property

            ''' <summary>
            ''' Declared Integer in the spec, so the getter uses GetValue(Of Integer) and the setter
            ''' takes Integer values only.
            ''' </summary>
            Public Property TransactionCost As Integer
                Get
                    Return GetValue(Of Integer)("TransactionCost")
                End Get
                Set(value As Integer)
                    Me("TransactionCost") = value
                End Set
            End Property

            Public Property TransactionAssignedType As String
                Get
                    Return GetValue(Of String)("TransactionAssignedType")
                End Get
                Set(value As String)
                    Me("TransactionAssignedType") = value
                End Set
            End Property

            Public Property ContactID As Long
                Get
                    Return GetValue(Of Long)("ContactID")
                End Get
                Set(value As Long)
                    Me("ContactID") = value
                End Set
            End Property

            ''' <summary>
            ''' Boolean flag stored per row. This class does not clear it on other transactions for
            ''' the same asset.
            ''' </summary>
            Public Property TransactionIsCurrent As Boolean
                Get
                    Return GetValue(Of Boolean)("TransactionIsCurrent")
                End Get
                Set(value As Boolean)
                    Me("TransactionIsCurrent") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the transaction table type.
    ''' </summary>
    Public Class eaTransactionDataAdapter
        Inherits TableDataAdapter(Of eaTransactionDataSet.eaTransactionDataTable)
    End Class

    Public Class eaDiscrepancyStatusDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' The dataset name keeps the ea prefix, while the table class and the property drop
            ' it.
            MyBase.New("eaDiscrepancyStatusDataSet", New DiscrepancyStatusDataTable())
        End Sub

        Public ReadOnly Property DiscrepancyStatus As DiscrepancyStatusDataTable
            Get
                ' The cast holds only while MainTable is the DiscrepancyStatusDataTable built in
                ' the constructor.
                Return CType(MainTable, DiscrepancyStatusDataTable)
            End Get
        End Property

        Public Class DiscrepancyStatusDataTable
            Inherits EntityTable(Of DiscrepancyStatusRow)

            Public Sub New()
                ' Unlike every other table in this file, the first two constructor arguments
                ' differ: "DiscrepancyStatus" versus "eaDiscrepancyStatus". Code that refers to
                ' this table by one of these strings must use the matching one.
                MyBase.New("DiscrepancyStatus", "eaDiscrepancyStatus", "DiscrepancyStatusID Long PK, DiscrepancyStatusDescription String")
            End Sub

            ''' <summary>
            ''' Forwards the single non-key value, the description.
            ''' </summary>
            Public Function AddDiscrepancyStatusRow(DiscrepancyStatusDescription As String) As DiscrepancyStatusRow
                Return AddRowValues(DiscrepancyStatusDescription)
            End Function
        End Class

        Public Class DiscrepancyStatusRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key property. eaDiscrepancyRow.DiscrepancyStatusID stores this value.
            ''' </summary>
            Public Property DiscrepancyStatusID As Long
                Get
                    Return GetValue(Of Long)("DiscrepancyStatusID")
                End Get
                Set(value As Long)
                    Me("DiscrepancyStatusID") = value
                End Set
            End Property

            Public Property DiscrepancyStatusDescription As String
                Get
                    Return GetValue(Of String)("DiscrepancyStatusDescription")
                End Get
                Set(value As String)
                    Me("DiscrepancyStatusDescription") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' The generic argument names DiscrepancyStatusDataTable without the ea prefix, matching the
    ''' nested class above.
    ''' </summary>
    Public Class eaDiscrepancyStatusDataAdapter
        Inherits TableDataAdapter(Of eaDiscrepancyStatusDataSet.DiscrepancyStatusDataTable)
    End Class

    Public Class eaDiscrepancyDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the discrepancy table returned by eaDiscrepancy.
            MyBase.New("eaDiscrepancyDataSet", New eaDiscrepancyDataTable())
        End Sub

        Public ReadOnly Property eaDiscrepancy As eaDiscrepancyDataTable
            Get
                Return CType(MainTable, eaDiscrepancyDataTable)
            End Get
        End Property

        Public Class eaDiscrepancyDataTable
            Inherits EntityTable(Of eaDiscrepancyRow)

            Public Sub New()
                ' Five columns: the key, a Long location, a Long status reference, a String asset
                ' number and a Long SiteID.
                MyBase.New("eaDiscrepancy", "eaDiscrepancy", "DiscrepancyID Long PK, LocationID Long, DiscrepancyStatusID Long, DiscrepancyAssetNo String, SiteID Long")
            End Sub

            ''' <summary>
            ''' Passes its three arguments to AddRowValues in the order location, status, asset
            ''' number. The two Long arguments can be swapped silently.
            ''' </summary>
            Public Function AddeaDiscrepancyRow(LocationID As Long, DiscrepancyStatusID As Long, DiscrepancyAssetNo As String) As eaDiscrepancyRow
                Return AddRowValues(LocationID, DiscrepancyStatusID, DiscrepancyAssetNo)
            End Function
        End Class

        Public Class eaDiscrepancyRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property DiscrepancyID As Long
                Get
                    Return GetValue(Of Long)("DiscrepancyID")
                End Get
                Set(value As Long)
                    Me("DiscrepancyID") = value
                End Set
            End Property

            Public Property LocationID As Long
                Get
                    Return GetValue(Of Long)("LocationID")
                End Get
                Set(value As Long)
                    Me("LocationID") = value
                End Set
            End Property

            ''' <summary>
            ''' Holds a DiscrepancyStatus key by value. Both sides are Long.
            ''' </summary>
            Public Property DiscrepancyStatusID As Long
                Get
                    Return GetValue(Of Long)("DiscrepancyStatusID")
                End Get
                Set(value As Long)
                    Me("DiscrepancyStatusID") = value
                End Set
            End Property

            ''' <summary>
            ''' The asset is identified by a String number, not by a Long AssetID as in the
            ''' attachment, depreciation and transaction tables.
            ''' </summary>
            Public Property DiscrepancyAssetNo As String
                Get
                    Return GetValue(Of String)("DiscrepancyAssetNo")
                End Get
                Set(value As String)
                    Me("DiscrepancyAssetNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Long column holding a site key by value, read and written like the other ID
            ''' properties.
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
    ''' Inherits all behaviour and is bound to the discrepancy table type.
    ''' </summary>
    Public Class eaDiscrepancyDataAdapter
        Inherits TableDataAdapter(Of eaDiscrepancyDataSet.eaDiscrepancyDataTable)
    End Class

    Public Class eaMissingStockDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' Creates and owns the missing stock table returned by eaMissingStock.
            MyBase.New("eaMissingStockDataSet", New eaMissingStockDataTable())
        End Sub

        Public ReadOnly Property eaMissingStock As eaMissingStockDataTable
            Get
                Return CType(MainTable, eaMissingStockDataTable)
            End Get
        End Property

        Public Class eaMissingStockDataTable
            Inherits EntityTable(Of eaMissingStockRow)

            Public Sub New()
                ' Four columns. MissingStockLocationID is declared Integer, unlike the Long
                ' LocationID columns elsewhere in this file. AssetNo is a String that shares its
                ' name with the column in eaAsset.
                MyBase.New("eaMissingStock", "eaMissingStock", "MissingStockID Long PK, AssetID Long, MissingStockLocationID Integer, AssetNo String")
            End Sub

            ''' <summary>
            ''' Passes AssetID and then the Integer location. Its parameter types match the spec.
            ''' </summary>
            Public Function AddeaMissingStockRow(AssetID As Long, MissingStockLocationID As Integer) As eaMissingStockRow
                Return AddRowValues(AssetID, MissingStockLocationID)
            End Function
        End Class

        Public Class eaMissingStockRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property MissingStockID As Long
                Get
                    Return GetValue(Of Long)("MissingStockID")
                End Get
                Set(value As Long)
                    Me("MissingStockID") = value
                End Set
            End Property

            Public Property AssetID As Long
                Get
                    Return GetValue(Of Long)("AssetID")
                End Get
                Set(value As Long)
                    Me("AssetID") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, so its getter uses GetValue(Of Integer). Comparing it with a Long
            ''' LocationID needs a widening conversion.
            ''' </summary>
            Public Property MissingStockLocationID As Integer
                Get
                    Return GetValue(Of Integer)("MissingStockLocationID")
                End Get
                Set(value As Integer)
                    Me("MissingStockLocationID") = value
                End Set
            End Property

            ''' <summary>
            ''' String column with the same name and type as eaAssetRow.AssetNo.
            ''' </summary>
            Public Property AssetNo As String
                Get
                    Return GetValue(Of String)("AssetNo")
                End Get
                Set(value As String)
                    Me("AssetNo") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all behaviour and is bound to the missing stock table type.
    ''' </summary>
    Public Class eaMissingStockDataAdapter
        Inherits TableDataAdapter(Of eaMissingStockDataSet.eaMissingStockDataTable)
    End Class

End Namespace
