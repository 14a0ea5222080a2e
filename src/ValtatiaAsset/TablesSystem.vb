' ValtatiaAsset data layer. Table entities: departments, companies, contacts, attachments, users, configuration, licences, error log, defaults.
' Pattern: see the header of Base.vb.

Namespace ValtatiaAsset

    ''' <summary>
    ''' Wraps one xDepartment table: a Long key with a code and a name. The constructor builds the
    ''' table, and the xDepartment property returns it typed.
    ''' </summary>
    Public Class xDepartmentDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' The dataset name differs from the "xDepartment" strings used by the table
            ' constructor.
            MyBase.New("xDepartmentDataSet", New xDepartmentDataTable())
        End Sub

        Public ReadOnly Property xDepartment As xDepartmentDataTable
            Get
                ' Throws InvalidCastException unless MainTable holds the xDepartmentDataTable
                ' given in the constructor.
                Return CType(MainTable, xDepartmentDataTable)
            End Get
        End Property

        Public Class xDepartmentDataTable
            Inherits EntityTable(Of xDepartmentRow)

            Public Sub New()
                ' Three columns, with DepartmentID marked PK; the row properties repeat these
                ' names as string literals.
                MyBase.New("xDepartment", "xDepartment", "DepartmentID Long PK, DepartmentCode String, DepartmentName String")
            End Sub

            ''' <summary>
            ''' Code then name, both String, so their order must follow the schema; the key is not
            ''' passed.
            ''' </summary>
            Public Function AddxDepartmentRow(DepartmentCode As String, DepartmentName As String) As xDepartmentRow
                Return AddRowValues(DepartmentCode, DepartmentName)
            End Function
        End Class

        Public Class xDepartmentRow
            Inherits EntityRow

            ''' <summary>
            ''' Built from the DataRowBuilder that System.Data supplies when the table creates a
            ''' row.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xContacts has a DepartmentID column with the same name.
            ''' </summary>
            Public Property DepartmentID As Long
                Get
                    Return GetValue(Of Long)("DepartmentID")
                End Get
                Set(value As Long)
                    Me("DepartmentID") = value
                End Set
            End Property

            Public Property DepartmentCode As String
                Get
                    Return GetValue(Of String)("DepartmentCode")
                End Get
                Set(value As String)
                    Me("DepartmentCode") = value
                End Set
            End Property

            Public Property DepartmentName As String
                Get
                    Return GetValue(Of String)("DepartmentName")
                End Get
                Set(value As String)
                    Me("DepartmentName") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Its body is empty, so all members are inherited from TableDataAdapter bound to
    ''' xDepartmentDataTable.
    ''' </summary>
    Public Class xDepartmentDataAdapter
        Inherits TableDataAdapter(Of xDepartmentDataSet.xDepartmentDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xCompanyTypes table: a type name with an active flag.
    ''' </summary>
    Public Class xCompanyTypesDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xCompanyTypesDataSet", New xCompanyTypesDataTable())
        End Sub

        Public ReadOnly Property xCompanyTypes As xCompanyTypesDataTable
            Get
                ' Typed view of MainTable; valid while the constructor supplies an
                ' xCompanyTypesDataTable.
                Return CType(MainTable, xCompanyTypesDataTable)
            End Get
        End Property

        Public Class xCompanyTypesDataTable
            Inherits EntityTable(Of xCompanyTypesRow)

            Public Sub New()
                ' CompanyTypeIsActive is a Boolean column, the first of several Boolean flags in
                ' these tables.
                MyBase.New("xCompanyTypes", "xCompanyTypes", "CompanyTypeID Long PK, CompanyTypeName String, CompanyTypeIsActive Boolean")
            End Sub

            ''' <summary>
            ''' Name then flag, the two non-key columns in schema order.
            ''' </summary>
            Public Function AddxCompanyTypesRow(CompanyTypeName As String, CompanyTypeIsActive As Boolean) As xCompanyTypesRow
                Return AddRowValues(CompanyTypeName, CompanyTypeIsActive)
            End Function
        End Class

        Public Class xCompanyTypesRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xCompanies has a CompanyTypeID column with the same name.
            ''' </summary>
            Public Property CompanyTypeID As Long
                Get
                    Return GetValue(Of Long)("CompanyTypeID")
                End Get
                Set(value As Long)
                    Me("CompanyTypeID") = value
                End Set
            End Property

            Public Property CompanyTypeName As String
                Get
                    Return GetValue(Of String)("CompanyTypeName")
                End Get
                Set(value As String)
                    Me("CompanyTypeName") = value
                End Set
            End Property

            ''' <summary>
            ''' Boolean column read through GetValue(Of Boolean) and written through the indexer.
            ''' </summary>
            Public Property CompanyTypeIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("CompanyTypeIsActive")
                End Get
                Set(value As Boolean)
                    Me("CompanyTypeIsActive") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' All members are inherited from TableDataAdapter for xCompanyTypesDataTable.
    ''' </summary>
    Public Class xCompanyTypesDataAdapter
        Inherits TableDataAdapter(Of xCompanyTypesDataSet.xCompanyTypesDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xCompanies table of company records with code, name, dates, notes and a type link.
    ''' </summary>
    Public Class xCompaniesDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xCompaniesDataSet", New xCompaniesDataTable())
        End Sub

        Public ReadOnly Property xCompanies As xCompaniesDataTable
            Get
                ' CType of MainTable to xCompaniesDataTable; this throws InvalidCastException if
                ' the base holds another type.
                Return CType(MainTable, xCompaniesDataTable)
            End Get
        End Property

        Public Class xCompaniesDataTable
            Inherits EntityTable(Of xCompaniesRow)

            Public Sub New()
                ' Nine columns: a Long key, then strings, a Date, a Boolean, more strings and a
                ' Long CompanyTypeID at the end.
                MyBase.New("xCompanies", "xCompanies", "CompanyID Long PK, CompanyCode String, CompanyName String, CompanyABN String, CompanyDate Date, CompanyIsActive Boolean, CompanyNote String, CompanyWebsite String, CompanyTypeID Long")
            End Sub

            ''' <summary>
            ''' Eight values in schema order, with the key left out. Example position checks:
            ''' CompanyDate is fourth, CompanyIsActive fifth and CompanyTypeID eighth, and
            ''' CompanyNote and CompanyWebsite sit side by side as Strings that the compiler cannot
            ''' tell apart.
            ''' </summary>
            Public Function AddxCompaniesRow(CompanyCode As String, CompanyName As String, CompanyABN As String, CompanyDate As Date, CompanyIsActive As Boolean, CompanyNote As String, CompanyWebsite As String, CompanyTypeID As Long) As xCompaniesRow
                Return AddRowValues(CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyWebsite, CompanyTypeID)
            End Function
        End Class

        Public Class xCompaniesRow
            Inherits EntityRow

            ''' <summary>
            ''' Constructed from a DataRowBuilder when the table makes a new row.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xContacts has a CompanyID column with the same name.
            ''' </summary>
            Public Property CompanyID As Long
                Get
                    Return GetValue(Of Long)("CompanyID")
                End Get
                Set(value As Long)
                    Me("CompanyID") = value
                End Set
            End Property

            Public Property CompanyCode As String
                Get
                    Return GetValue(Of String)("CompanyCode")
                End Get
                Set(value As String)
                    Me("CompanyCode") = value
                End Set
            End Property

            Public Property CompanyName As String
                Get
                    Return GetValue(Of String)("CompanyName")
                End Get
                Set(value As String)
                    Me("CompanyName") = value
                End Set
            End Property

            Public Property CompanyABN As String
                Get
                    Return GetValue(Of String)("CompanyABN")
                End Get
                Set(value As String)
                    Me("CompanyABN") = value
                End Set
            End Property

            ''' <summary>
            ''' Date-typed column, read as Date through GetValue.
            ''' </summary>
            Public Property CompanyDate As Date
                Get
                    Return GetValue(Of Date)("CompanyDate")
                End Get
                Set(value As Date)
                    Me("CompanyDate") = value
                End Set
            End Property

            Public Property CompanyIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("CompanyIsActive")
                End Get
                Set(value As Boolean)
                    Me("CompanyIsActive") = value
                End Set
            End Property

            Public Property CompanyNote As String
                Get
                    Return GetValue(Of String)("CompanyNote")
                End Get
                Set(value As String)
                    Me("CompanyNote") = value
                End Set
            End Property

            Public Property CompanyWebsite As String
                Get
                    Return GetValue(Of String)("CompanyWebsite")
                End Get
                Set(value As String)
                    Me("CompanyWebsite") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xCompanyTypes.
            ''' </summary>
            Public Property CompanyTypeID As Long
                Get
                    Return GetValue(Of Long)("CompanyTypeID")
                End Get
                Set(value As Long)
                    Me("CompanyTypeID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter; all behaviour comes from TableDataAdapter for xCompaniesDataTable.
    ''' </summary>
    Public Class xCompaniesDataAdapter
        Inherits TableDataAdapter(Of xCompaniesDataSet.xCompaniesDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xSalutation table: a Long key and a salutation name.
    ''' </summary>
    Public Class xSalutationDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xSalutationDataSet", New xSalutationDataTable())
        End Sub

        Public ReadOnly Property xSalutation As xSalutationDataTable
            Get
                ' Cast of MainTable back to the xSalutationDataTable supplied in the constructor.
                Return CType(MainTable, xSalutationDataTable)
            End Get
        End Property

        Public Class xSalutationDataTable
            Inherits EntityTable(Of xSalutationRow)

            Public Sub New()
                ' Two columns; SalutationName is the only value a caller provides.
                MyBase.New("xSalutation", "xSalutation", "SalutationID Long PK, SalutationName String")
            End Sub

            ''' <summary>
            ''' Takes just the name; SalutationID is not passed.
            ''' </summary>
            Public Function AddxSalutationRow(SalutationName As String) As xSalutationRow
                Return AddRowValues(SalutationName)
            End Function
        End Class

        Public Class xSalutationRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xContacts carries a SalutationID column with the same name.
            ''' </summary>
            Public Property SalutationID As Long
                Get
                    Return GetValue(Of Long)("SalutationID")
                End Get
                Set(value As Long)
                    Me("SalutationID") = value
                End Set
            End Property

            Public Property SalutationName As String
                Get
                    Return GetValue(Of String)("SalutationName")
                End Get
                Set(value As String)
                    Me("SalutationName") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits all members from TableDataAdapter bound to xSalutationDataTable.
    ''' </summary>
    Public Class xSalutationDataAdapter
        Inherits TableDataAdapter(Of xSalutationDataSet.xSalutationDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xContacts table, the widest here, holding a contact's details, flags, three Long
    ''' identifiers and a picture.
    ''' </summary>
    Public Class xContactsDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xContactsDataSet", New xContactsDataTable())
        End Sub

        Public ReadOnly Property xContacts As xContactsDataTable
            Get
                ' Throws InvalidCastException unless MainTable holds the xContactsDataTable passed
                ' by the constructor.
                Return CType(MainTable, xContactsDataTable)
            End Get
        End Property

        Public Class xContactsDataTable
            Inherits EntityTable(Of xContactsRow)

            Public Sub New()
                ' Eighteen columns: a Long key, eleven Strings, a Boolean, three Longs, a Bytes
                ' column for the picture and a final Boolean. The Bytes type here pairs with the
                ' Byte() property below.
                MyBase.New("xContacts", "xContacts", "ContactID Long PK, ContactCode String, ContactPosition String, ContactFirstName String, ContactLastName String, ContactInitials String, ContactPhone1 String, ContactPhone2 String, ContactMobile String, ContactFax String, ContactEmail String, ContactNote String, ContactIsActive Boolean, SalutationID Long, CompanyID Long, DepartmentID Long, ContactPicture Bytes, ContactIsEmployee Boolean")
            End Sub

            ''' <summary>
            ''' Seventeen values in schema order, the key excluded. The first eleven are all String,
            ''' so a swap such as phone and mobile compiles and stores each in the other's column;
            ''' the three Long IDs after ContactIsActive carry the same risk.
            ''' </summary>
            Public Function AddxContactsRow(ContactCode As String, ContactPosition As String, ContactFirstName As String, ContactLastName As String, ContactInitials As String, ContactPhone1 As String, ContactPhone2 As String, ContactMobile As String, ContactFax As String, ContactEmail As String, ContactNote As String, ContactIsActive As Boolean, SalutationID As Long, CompanyID As Long, DepartmentID As Long, ContactPicture As Byte(), ContactIsEmployee As Boolean) As xContactsRow
                Return AddRowValues(ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID, ContactPicture, ContactIsEmployee)
            End Function
        End Class

        Public Class xContactsRow
            Inherits EntityRow

            ''' <summary>
            ''' Built from the DataRowBuilder that System.Data supplies when the table creates a
            ''' row.
            ''' </summary>
            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; eaMobileCheckOut and eaMobileMaintenance have ContactID columns with the
            ''' same name.
            ''' </summary>
            Public Property ContactID As Long
                Get
                    Return GetValue(Of Long)("ContactID")
                End Get
                Set(value As Long)
                    Me("ContactID") = value
                End Set
            End Property

            Public Property ContactCode As String
                Get
                    Return GetValue(Of String)("ContactCode")
                End Get
                Set(value As String)
                    Me("ContactCode") = value
                End Set
            End Property

            Public Property ContactPosition As String
                Get
                    Return GetValue(Of String)("ContactPosition")
                End Get
                Set(value As String)
                    Me("ContactPosition") = value
                End Set
            End Property

            Public Property ContactFirstName As String
                Get
                    Return GetValue(Of String)("ContactFirstName")
                End Get
                Set(value As String)
                    Me("ContactFirstName") = value
                End Set
            End Property

            Public Property ContactLastName As String
                Get
                    Return GetValue(Of String)("ContactLastName")
                End Get
                Set(value As String)
                    Me("ContactLastName") = value
                End Set
            End Property

            Public Property ContactInitials As String
                Get
                    Return GetValue(Of String)("ContactInitials")
                End Get
                Set(value As String)
                    Me("ContactInitials") = value
                End Set
            End Property

            Public Property ContactPhone1 As String
                Get
                    Return GetValue(Of String)("ContactPhone1")
                End Get
                Set(value As String)
                    Me("ContactPhone1") = value
                End Set
            End Property

            Public Property ContactPhone2 As String
                Get
                    Return GetValue(Of String)("ContactPhone2")
                End Get
                Set(value As String)
                    Me("ContactPhone2") = value
                End Set
            End Property

            Public Property ContactMobile As String
                Get
                    Return GetValue(Of String)("ContactMobile")
                End Get
                Set(value As String)
                    Me("ContactMobile") = value
                End Set
            End Property

            Public Property ContactFax As String
                Get
                    Return GetValue(Of String)("ContactFax")
                End Get
                Set(value As String)
                    Me("ContactFax") = value
                End Set
            End Property

            Public Property ContactEmail As String
                Get
                    Return GetValue(Of String)("ContactEmail")
                End Get
                Set(value As String)
                    Me("ContactEmail") = value
                End Set
            End Property

            Public Property ContactNote As String
                Get
                    Return GetValue(Of String)("ContactNote")
                End Get
                Set(value As String)
                    Me("ContactNote") = value
                End Set
            End Property

            ''' <summary>
            ''' First of two Boolean flags; the other, ContactIsEmployee, is the last column.
            ''' </summary>
            Public Property ContactIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("ContactIsActive")
                End Get
                Set(value As Boolean)
                    Me("ContactIsActive") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xSalutation.
            ''' </summary>
            Public Property SalutationID As Long
                Get
                    Return GetValue(Of Long)("SalutationID")
                End Get
                Set(value As Long)
                    Me("SalutationID") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xCompanies.
            ''' </summary>
            Public Property CompanyID As Long
                Get
                    Return GetValue(Of Long)("CompanyID")
                End Get
                Set(value As Long)
                    Me("CompanyID") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xDepartment.
            ''' </summary>
            Public Property DepartmentID As Long
                Get
                    Return GetValue(Of Long)("DepartmentID")
                End Get
                Set(value As Long)
                    Me("DepartmentID") = value
                End Set
            End Property

            ''' <summary>
            ''' The only Bytes column in this file, exposed as a Byte array through GetValue(Of
            ''' Byte()) and the indexer.
            ''' </summary>
            Public Property ContactPicture As Byte()
                Get
                    Return GetValue(Of Byte())("ContactPicture")
                End Get
                Set(value As Byte())
                    Me("ContactPicture") = value
                End Set
            End Property

            ''' <summary>
            ''' Last column in the schema, matched by the last argument of AddxContactsRow.
            ''' </summary>
            Public Property ContactIsEmployee As Boolean
                Get
                    Return GetValue(Of Boolean)("ContactIsEmployee")
                End Get
                Set(value As Boolean)
                    Me("ContactIsEmployee") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter inheriting everything from TableDataAdapter for xContactsDataTable.
    ''' </summary>
    Public Class xContactsDataAdapter
        Inherits TableDataAdapter(Of xContactsDataSet.xContactsDataTable)
    End Class

    ''' <summary>
    ''' The dataset name carries "Contact", but its table, property and row types are named
    ''' xAttachmentType without it.
    ''' </summary>
    Public Class xContactAttachmentTypeDataSet
        Inherits EntityDataSet

        Public Sub New()
            ' The dataset is named xContactAttachmentTypeDataSet, while the table inside is built
            ' as xAttachmentType.
            MyBase.New("xContactAttachmentTypeDataSet", New xAttachmentTypeDataTable())
        End Sub

        Public ReadOnly Property xAttachmentType As xAttachmentTypeDataTable
            Get
                ' Returns MainTable cast to xAttachmentTypeDataTable, the type the constructor
                ' supplies.
                Return CType(MainTable, xAttachmentTypeDataTable)
            End Get
        End Property

        Public Class xAttachmentTypeDataTable
            Inherits EntityTable(Of xAttachmentTypeRow)

            Public Sub New()
                ' Two columns: a Long key and a description.
                MyBase.New("xAttachmentType", "xAttachmentType", "AttachmentTypeID Long PK, AttachmentTypeDescription String")
            End Sub

            ''' <summary>
            ''' One argument, the description; the key is not passed.
            ''' </summary>
            Public Function AddxAttachmentTypeRow(AttachmentTypeDescription As String) As xAttachmentTypeRow
                Return AddRowValues(AttachmentTypeDescription)
            End Function
        End Class

        Public Class xAttachmentTypeRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xAttachment has an AttachmentTypeID column with the same name.
            ''' </summary>
            Public Property AttachmentTypeID As Long
                Get
                    Return GetValue(Of Long)("AttachmentTypeID")
                End Get
                Set(value As Long)
                    Me("AttachmentTypeID") = value
                End Set
            End Property

            Public Property AttachmentTypeDescription As String
                Get
                    Return GetValue(Of String)("AttachmentTypeDescription")
                End Get
                Set(value As String)
                    Me("AttachmentTypeDescription") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' The type argument names the nested xAttachmentTypeDataTable inside
    ''' xContactAttachmentTypeDataSet. All members come from TableDataAdapter.
    ''' </summary>
    Public Class xContactAttachmentTypeDataAdapter
        Inherits TableDataAdapter(Of xContactAttachmentTypeDataSet.xAttachmentTypeDataTable)
    End Class

    ''' <summary>
    ''' Like the attachment type dataset, the dataset name carries "Contact" while the table,
    ''' property and row are named xAttachment.
    ''' </summary>
    Public Class xContactAttachmentDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xContactAttachmentDataSet", New xAttachmentDataTable())
        End Sub

        Public ReadOnly Property xAttachment As xAttachmentDataTable
            Get
                ' Cast of MainTable to xAttachmentDataTable; this throws InvalidCastException if
                ' the base holds another type.
                Return CType(MainTable, xAttachmentDataTable)
            End Get
        End Property

        Public Class xAttachmentDataTable
            Inherits EntityTable(Of xAttachmentRow)

            Public Sub New()
                ' File name plus two Long columns: AttachmentForeignID and AttachmentTypeID.
                MyBase.New("xAttachment", "xAttachment", "AttachmentID Long PK, AttachmentFileName String, AttachmentForeignID Long, AttachmentTypeID Long")
            End Sub

            ''' <summary>
            ''' File name, then two Longs in schema order. The two Long IDs can be swapped at a call
            ''' without a compile error.
            ''' </summary>
            Public Function AddxAttachmentRow(AttachmentFileName As String, AttachmentForeignID As Long, AttachmentTypeID As Long) As xAttachmentRow
                Return AddRowValues(AttachmentFileName, AttachmentForeignID, AttachmentTypeID)
            End Function
        End Class

        Public Class xAttachmentRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property AttachmentID As Long
                Get
                    Return GetValue(Of Long)("AttachmentID")
                End Get
                Set(value As Long)
                    Me("AttachmentID") = value
                End Set
            End Property

            Public Property AttachmentFileName As String
                Get
                    Return GetValue(Of String)("AttachmentFileName")
                End Get
                Set(value As String)
                    Me("AttachmentFileName") = value
                End Set
            End Property

            ''' <summary>
            ''' Long column whose name ties it to no particular table in this schema.
            ''' </summary>
            Public Property AttachmentForeignID As Long
                Get
                    Return GetValue(Of Long)("AttachmentForeignID")
                End Get
                Set(value As Long)
                    Me("AttachmentForeignID") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xAttachmentType.
            ''' </summary>
            Public Property AttachmentTypeID As Long
                Get
                    Return GetValue(Of Long)("AttachmentTypeID")
                End Get
                Set(value As Long)
                    Me("AttachmentTypeID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for the nested xAttachmentDataTable; its body is empty, so all members come from
    ''' TableDataAdapter.
    ''' </summary>
    Public Class xContactAttachmentDataAdapter
        Inherits TableDataAdapter(Of xContactAttachmentDataSet.xAttachmentDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xPrivilege table: a numeric level with a description.
    ''' </summary>
    Public Class xPrivilegeDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xPrivilegeDataSet", New xPrivilegeDataTable())
        End Sub

        Public ReadOnly Property xPrivilege As xPrivilegeDataTable
            Get
                ' Typed access to MainTable, valid while the constructor passes an
                ' xPrivilegeDataTable.
                Return CType(MainTable, xPrivilegeDataTable)
            End Get
        End Property

        Public Class xPrivilegeDataTable
            Inherits EntityTable(Of xPrivilegeRow)

            Public Sub New()
                ' PrivilegeLevel is the only Integer column in this file; the other numeric
                ' columns are Long.
                MyBase.New("xPrivilege", "xPrivilege", "PrivilegeID Long PK, PrivilegeLevel Integer, PrivilegeDescription String")
            End Sub

            ''' <summary>
            ''' Integer level first, then the description, in schema order.
            ''' </summary>
            Public Function AddxPrivilegeRow(PrivilegeLevel As Integer, PrivilegeDescription As String) As xPrivilegeRow
                Return AddRowValues(PrivilegeLevel, PrivilegeDescription)
            End Function
        End Class

        Public Class xPrivilegeRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xUsers has a PrivilegeID column with the same name.
            ''' </summary>
            Public Property PrivilegeID As Long
                Get
                    Return GetValue(Of Long)("PrivilegeID")
                End Get
                Set(value As Long)
                    Me("PrivilegeID") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer on both the getter and the setter, matching the schema type.
            ''' </summary>
            Public Property PrivilegeLevel As Integer
                Get
                    Return GetValue(Of Integer)("PrivilegeLevel")
                End Get
                Set(value As Integer)
                    Me("PrivilegeLevel") = value
                End Set
            End Property

            Public Property PrivilegeDescription As String
                Get
                    Return GetValue(Of String)("PrivilegeDescription")
                End Get
                Set(value As String)
                    Me("PrivilegeDescription") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter; all members come from TableDataAdapter for xPrivilegeDataTable.
    ''' </summary>
    Public Class xPrivilegeDataAdapter
        Inherits TableDataAdapter(Of xPrivilegeDataSet.xPrivilegeDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xUsers table: name, password string, active flag and a privilege identifier.
    ''' </summary>
    Public Class xUsersDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xUsersDataSet", New xUsersDataTable())
        End Sub

        Public ReadOnly Property xUsers As xUsersDataTable
            Get
                ' Cast of MainTable back to the xUsersDataTable created in the constructor.
                Return CType(MainTable, xUsersDataTable)
            End Get
        End Property

        Public Class xUsersDataTable
            Inherits EntityTable(Of xUsersRow)

            Public Sub New()
                ' Five columns; PrivilegeID is a Long at the end.
                MyBase.New("xUsers", "xUsers", "UserID Long PK, UserName String, UserPassword String, UserIsActive Boolean, PrivilegeID Long")
            End Sub

            ''' <summary>
            ''' Name and password are adjacent Strings, so their order must match the schema
            ''' exactly; the flag and PrivilegeID follow.
            ''' </summary>
            Public Function AddxUsersRow(UserName As String, UserPassword As String, UserIsActive As Boolean, PrivilegeID As Long) As xUsersRow
                Return AddRowValues(UserName, UserPassword, UserIsActive, PrivilegeID)
            End Function
        End Class

        Public Class xUsersRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column; xErrorLogging has a UserID column with the same name.
            ''' </summary>
            Public Property UserID As Long
                Get
                    Return GetValue(Of Long)("UserID")
                End Get
                Set(value As Long)
                    Me("UserID") = value
                End Set
            End Property

            Public Property UserName As String
                Get
                    Return GetValue(Of String)("UserName")
                End Get
                Set(value As String)
                    Me("UserName") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored and returned as the plain String given to the setter.
            ''' </summary>
            Public Property UserPassword As String
                Get
                    Return GetValue(Of String)("UserPassword")
                End Get
                Set(value As String)
                    Me("UserPassword") = value
                End Set
            End Property

            Public Property UserIsActive As Boolean
                Get
                    Return GetValue(Of Boolean)("UserIsActive")
                End Get
                Set(value As Boolean)
                    Me("UserIsActive") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xPrivilege.
            ''' </summary>
            Public Property PrivilegeID As Long
                Get
                    Return GetValue(Of Long)("PrivilegeID")
                End Get
                Set(value As Long)
                    Me("PrivilegeID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' All members are inherited from TableDataAdapter bound to xUsersDataTable.
    ''' </summary>
    Public Class xUsersDataAdapter
        Inherits TableDataAdapter(Of xUsersDataSet.xUsersDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xConfigurations table of key and value strings with a PC column.
    ''' </summary>
    Public Class xConfigurationsDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xConfigurationsDataSet", New xConfigurationsDataTable())
        End Sub

        Public ReadOnly Property xConfigurations As xConfigurationsDataTable
            Get
                ' Throws InvalidCastException unless MainTable holds the xConfigurationsDataTable
                ' supplied by the constructor.
                Return CType(MainTable, xConfigurationsDataTable)
            End Get
        End Property

        Public Class xConfigurationsDataTable
            Inherits EntityTable(Of xConfigurationsRow)

            Public Sub New()
                ' No Long PK here. ConfigurationKey is a String marked KEY instead, and every
                ' column is a String.
                MyBase.New("xConfigurations", "xConfigurations", "ConfigurationKey String KEY, ConfigurationValue String, ConfigurationPC String")
            End Sub

            ''' <summary>
            ''' Unlike the tables with a Long PK, the key column is among the arguments, so the
            ''' caller supplies ConfigurationKey along with the value and PC.
            ''' </summary>
            Public Function AddxConfigurationsRow(ConfigurationKey As String, ConfigurationValue As String, ConfigurationPC As String) As xConfigurationsRow
                Return AddRowValues(ConfigurationKey, ConfigurationValue, ConfigurationPC)
            End Function
        End Class

        Public Class xConfigurationsRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' Key column, set by the caller through AddxConfigurationsRow or this setter.
            ''' </summary>
            Public Property ConfigurationKey As String
                Get
                    Return GetValue(Of String)("ConfigurationKey")
                End Get
                Set(value As String)
                    Me("ConfigurationKey") = value
                End Set
            End Property

            Public Property ConfigurationValue As String
                Get
                    Return GetValue(Of String)("ConfigurationValue")
                End Get
                Set(value As String)
                    Me("ConfigurationValue") = value
                End Set
            End Property

            ''' <summary>
            ''' Third String column, given as the last argument of AddxConfigurationsRow.
            ''' </summary>
            Public Property ConfigurationPC As String
                Get
                    Return GetValue(Of String)("ConfigurationPC")
                End Get
                Set(value As String)
                    Me("ConfigurationPC") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adds a lookup by key on top of the inherited TableDataAdapter members; Overloads keeps the
    ''' base Fill overloads available.
    ''' </summary>
    Public Class xConfigurationsDataAdapter
        Inherits TableDataAdapter(Of xConfigurationsDataSet.xConfigurationsDataTable)

        ' One row by its key (exact match).
        Public Overloads Function Fill(ds As DataSet, key As String) As Integer
            ' The WHERE clause is appended straight onto SelectSql, so this works only while
            ' SelectSql ends where a WHERE may follow. The key travels as parameter @p0 rather
            ' than as text inside the SQL, and the Integer from FillSql is returned unchanged.
            Return FillSql(ds, SelectSql & " WHERE `ConfigurationKey` = @p0", key)
        End Function
    End Class

    ''' <summary>
    ''' Wraps one xLicenses table of field and value string pairs.
    ''' </summary>
    Public Class xLicensesDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xLicensesDataSet", New xLicensesDataTable())
        End Sub

        Public ReadOnly Property xLicenses As xLicensesDataTable
            Get
                ' Cast of MainTable to the xLicensesDataTable passed in the constructor.
                Return CType(MainTable, xLicensesDataTable)
            End Get
        End Property

        Public Class xLicensesDataTable
            Inherits EntityTable(Of xLicensesRow)

            Public Sub New()
                ' The PK column LicenseID comes last here, unlike the other tables, where the key
                ' is listed first.
                MyBase.New("xLicenses", "xLicenses", "LicenseField String, LicenseValue String, LicenseID Long PK")
            End Sub

            ''' <summary>
            ''' Field then value, the two non-key columns. The key is left out even though it is
            ''' last in the schema.
            ''' </summary>
            Public Function AddxLicensesRow(LicenseField As String, LicenseValue As String) As xLicensesRow
                Return AddRowValues(LicenseField, LicenseValue)
            End Function
        End Class

        Public Class xLicensesRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            ''' <summary>
            ''' First column in the schema, though not the key.
            ''' </summary>
            Public Property LicenseField As String
                Get
                    Return GetValue(Of String)("LicenseField")
                End Get
                Set(value As String)
                    Me("LicenseField") = value
                End Set
            End Property

            Public Property LicenseValue As String
                Get
                    Return GetValue(Of String)("LicenseValue")
                End Get
                Set(value As String)
                    Me("LicenseValue") = value
                End Set
            End Property

            ''' <summary>
            ''' Key column, at the end of both the schema and this row class.
            ''' </summary>
            Public Property LicenseID As Long
                Get
                    Return GetValue(Of Long)("LicenseID")
                End Get
                Set(value As Long)
                    Me("LicenseID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter; all members come from TableDataAdapter for xLicensesDataTable.
    ''' </summary>
    Public Class xLicensesDataAdapter
        Inherits TableDataAdapter(Of xLicensesDataSet.xLicensesDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xErrorLogging table: a description, a date and a user identifier.
    ''' </summary>
    Public Class xErrorLoggingDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xErrorLoggingDataSet", New xErrorLoggingDataTable())
        End Sub

        Public ReadOnly Property xErrorLogging As xErrorLoggingDataTable
            Get
                ' Typed view of MainTable; valid while the constructor passes an
                ' xErrorLoggingDataTable.
                Return CType(MainTable, xErrorLoggingDataTable)
            End Get
        End Property

        Public Class xErrorLoggingDataTable
            Inherits EntityTable(Of xErrorLoggingRow)

            Public Sub New()
                ' Description, Date and Long UserID follow the Long key.
                MyBase.New("xErrorLogging", "xErrorLogging", "ErrorLoggingID Long PK, ErrorLoggingDescription String, ErrorLoggingDate Date, UserID Long")
            End Sub

            ''' <summary>
            ''' Three values in schema order; the date is taken as given, and no time is filled in
            ''' here.
            ''' </summary>
            Public Function AddxErrorLoggingRow(ErrorLoggingDescription As String, ErrorLoggingDate As Date, UserID As Long) As xErrorLoggingRow
                Return AddRowValues(ErrorLoggingDescription, ErrorLoggingDate, UserID)
            End Function
        End Class

        Public Class xErrorLoggingRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property ErrorLoggingID As Long
                Get
                    Return GetValue(Of Long)("ErrorLoggingID")
                End Get
                Set(value As Long)
                    Me("ErrorLoggingID") = value
                End Set
            End Property

            Public Property ErrorLoggingDescription As String
                Get
                    Return GetValue(Of String)("ErrorLoggingDescription")
                End Get
                Set(value As String)
                    Me("ErrorLoggingDescription") = value
                End Set
            End Property

            ''' <summary>
            ''' Date column, the only one in this table.
            ''' </summary>
            Public Property ErrorLoggingDate As Date
                Get
                    Return GetValue(Of Date)("ErrorLoggingDate")
                End Get
                Set(value As Date)
                    Me("ErrorLoggingDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Shares its name with the key of xUsers.
            ''' </summary>
            Public Property UserID As Long
                Get
                    Return GetValue(Of Long)("UserID")
                End Get
                Set(value As Long)
                    Me("UserID") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Inherits everything from TableDataAdapter bound to xErrorLoggingDataTable.
    ''' </summary>
    Public Class xErrorLoggingDataAdapter
        Inherits TableDataAdapter(Of xErrorLoggingDataSet.xErrorLoggingDataTable)
    End Class

    ''' <summary>
    ''' Wraps one xDefaults table of key and value strings identified by a Long ID.
    ''' </summary>
    Public Class xDefaultsDataSet
        Inherits EntityDataSet

        Public Sub New()
            MyBase.New("xDefaultsDataSet", New xDefaultsDataTable())
        End Sub

        Public ReadOnly Property xDefaults As xDefaultsDataTable
            Get
                ' Cast of MainTable back to xDefaultsDataTable; this throws InvalidCastException
                ' if the base holds another type.
                Return CType(MainTable, xDefaultsDataTable)
            End Get
        End Property

        Public Class xDefaultsDataTable
            Inherits EntityTable(Of xDefaultsRow)

            Public Sub New()
                ' DefaultKey is an ordinary String column and DefaultID is the PK, unlike
                ' xConfigurations, whose string key is itself the key column.
                MyBase.New("xDefaults", "xDefaults", "DefaultID Long PK, DefaultKey String, DefaultValue String")
            End Sub

            ''' <summary>
            ''' Key string then value string, both String, so their order must match the schema;
            ''' DefaultID is not passed.
            ''' </summary>
            Public Function AddxDefaultsRow(DefaultKey As String, DefaultValue As String) As xDefaultsRow
                Return AddRowValues(DefaultKey, DefaultValue)
            End Function
        End Class

        Public Class xDefaultsRow
            Inherits EntityRow

            Friend Sub New(rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property DefaultID As Long
                Get
                    Return GetValue(Of Long)("DefaultID")
                End Get
                Set(value As Long)
                    Me("DefaultID") = value
                End Set
            End Property

            ''' <summary>
            ''' Plain String column, not marked as a key in the schema string.
            ''' </summary>
            Public Property DefaultKey As String
                Get
                    Return GetValue(Of String)("DefaultKey")
                End Get
                Set(value As String)
                    Me("DefaultKey") = value
                End Set
            End Property

            Public Property DefaultValue As String
                Get
                    Return GetValue(Of String)("DefaultValue")
                End Get
                Set(value As String)
                    Me("DefaultValue") = value
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Empty adapter; all members come from TableDataAdapter for xDefaultsDataTable.
    ''' </summary>
    Public Class xDefaultsDataAdapter
        Inherits TableDataAdapter(Of xDefaultsDataSet.xDefaultsDataTable)
    End Class

End Namespace
