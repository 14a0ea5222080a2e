''' <summary>
''' Holds process-wide state as public module fields that any part of the program can read and
''' overwrite, so one screen can set an ID or filter for a later one to use. Fields without
''' initializers stay 0, Nothing or False until assigned. Initializers run once, when the module is
''' first touched, so both configuration lookups happen then and not on each read.
''' </summary>
Module ApplicationVariables

    Public gUserID As Long
    Public gPermission As Permission
    ''' <summary>
    ''' CType turns the InternalCompanyID setting text into a Long; text that isn't a whole number
    ''' makes this initializer throw, which fails the module's first use, not just this field.
    ''' </summary>
    Public gInternalCompanyID As Long = CType(System.Configuration.ConfigurationManager.AppSettings("InternalCompanyID"), Long)
    Public gManufacturerString As String = "Manufacturer"
    Public gSupplierString As String = "Supplier"
    Public gEmployeeString As String = ""
    ''' <summary>
    ''' Picks the filesystem root for the running platform: "/" when the runtime reports Unix,
    ''' otherwise the C drive root.
    ''' </summary>
    Public gstrSavePath As String = If(Environment.OSVersion.Platform = PlatformID.Unix, "/", "C:\")
    Public gCategoryCode As String = ""
    Public gAssetTypeCode As String = ""
    Public gAssetTypeDescription As String = ""
    Public gCODuration As String = ""
    Public gDefaultContactID As Long = CType(System.Configuration.ConfigurationManager.AppSettings("DefaultContactID"), Long)
    Public gAssetDescription As String = ""
    Public gSerialNo As String = ""
    Public gAuditReportFilter As String = ""
    Public gSalutationID As Long
    Public gDepartmentID As Long
    Public gLocationID As Long
    Public gSiteID As Long
    Public gConditionID As Long
    Public gCategoryID As Long
    Public gPrivilegeID As Long
    Public gDefaultID As Long
    Public gConfigurationKey As String
    Public gFileShareKey As String
    Public gCompanyID As Long
    Public gMaintenanceID As Long
    Public gOccursID As Long
    Public gAssetID As Long
    Public gAssetTypeID As Long
    Public gTransactionID As Long
    Public gAssetAttachmentID As Long
    Public gCompanyTypeID As Long
    Public gCompanyType As String
    Public gContactAttachmentTypeID As Long
    Public gContactAttachmentID As Long
    Public gAttachmentForeignID As Long
    Public gContactPicture() As Byte
    Public gAssetPicture() As Byte
    Public gDepreciationID As Long = 0
    Public gAddressID As Long
    Public gContactID As Long
    Public gAssetNo As String
    Public gLicRequested As Boolean
    Public gTrial As String
    Public gRegister As clsLicensing.Register

    Public gMaintenanceWarning As Boolean
    Public gCheckedOutWarning As Boolean

    Public gResult As Long

    Public gSupplierID As Long
    Public gManufacturerID As Long
    Public gEmployeeID As Long
    Public gCustomerID As Long
    Public gRptFileName As String
    Public gLocationName As String
    Public gSiteName As String
    Public gDeptCode As String
    Public gCompanyString As String
    Public gFirstName As String
    Public gLastName As String
    Public gStatus As String
    Public gAuditFrom As Date
    Public gAuditTo As Date
    Public gRFiDData As String

    ''' <summary>
    ''' Numbering starts at 1, so a Permission field left at its default of 0 matches none of these
    ''' members.
    ''' </summary>
    Public Enum Permission
        Admin = 1
        User = 2
        Viewer = 3

    End Enum

    ''' <summary>
    ''' Numbering starts at 0, so an unassigned Group value equals Asset_System.
    ''' </summary>
    Public Enum Group
        Asset_System = 0
        Reports = 1
        Mobility = 2
        Administration = 3
        Maintenance = 4
        Labels = 5
        Contacts = 6
        Application_Setup = 7

    End Enum

End Module
