-- CyrofenAssetSystem: the tables of the ValtatiaAsset data layer (MariaDB 10.11, InnoDB).
-- Column order is the order the callers read by position and the Add*Row argument order.
-- Key columns that callers may leave at 0 ("none") carry no foreign-key constraint.

CREATE TABLE `eaSite` (
  `SiteID` BIGINT NOT NULL AUTO_INCREMENT,
  `SiteName` VARCHAR(50) NOT NULL DEFAULT '',
  `SiteDescription` VARCHAR(50) NOT NULL DEFAULT '',
  `SiteNotes` VARCHAR(500) NOT NULL DEFAULT '',
  `SiteIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`SiteID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaLocation` (
  `LocationID` BIGINT NOT NULL AUTO_INCREMENT,
  `SiteID` BIGINT NOT NULL DEFAULT 0,
  `LocationName` VARCHAR(50) NOT NULL DEFAULT '',
  `LocationDescription` VARCHAR(50) NOT NULL DEFAULT '',
  `LocationNotes` VARCHAR(500) NOT NULL DEFAULT '',
  `LocationIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`LocationID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaAssetCategory` (
  `AssetCategoryID` BIGINT NOT NULL AUTO_INCREMENT,
  `AssetCategoryDescription` VARCHAR(50) NOT NULL DEFAULT '',
  `AssetCategoryIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`AssetCategoryID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaCondition` (
  `ConditionID` BIGINT NOT NULL AUTO_INCREMENT,
  `ConditionDescription` VARCHAR(50) NOT NULL DEFAULT '',
  `ConditionIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`ConditionID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaReason` (
  `ReasonID` BIGINT NOT NULL AUTO_INCREMENT,
  `ReasonNo` BIGINT NOT NULL DEFAULT 0,
  `ReasonDescription` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`ReasonID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaTransactionTypes` (
  `TransactionTypeID` BIGINT NOT NULL AUTO_INCREMENT,
  `TransactionTypeNo` INT NOT NULL DEFAULT 0,
  `TransactionTypeDescription` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`TransactionTypeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaAssetType` (
  `AssetTypeID` BIGINT NOT NULL AUTO_INCREMENT,
  `AssetTypeName` VARCHAR(50) NOT NULL DEFAULT '',
  `AssetTypeDescription` VARCHAR(250) NOT NULL DEFAULT '',
  `AssetTypeModel` VARCHAR(50) NOT NULL DEFAULT '',
  `AssetTypeLength` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetTypeWidth` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetTypeHeight` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetTypeWeight` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetTypeCheckoutLength` INT NOT NULL DEFAULT 0,
  `AssetCategoryID` BIGINT NOT NULL DEFAULT 0,
  `AssetManufacturerID` BIGINT NOT NULL DEFAULT 0,
  `CompanyID` BIGINT NOT NULL DEFAULT 0,
  `AssetTypeIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`AssetTypeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMaintenanceOccurs` (
  `MaintenanceOccursID` BIGINT NOT NULL AUTO_INCREMENT,
  `MaintenanceOccursDescription` VARCHAR(100) NOT NULL DEFAULT '',
  `MaintenanceOccursNoOfDays` INT NOT NULL DEFAULT 0,
  `MaintenanceOccursNoOfMonths` INT NOT NULL DEFAULT 0,
  `MaintenanceOccursIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  `MaintenanceOccursDayOfTheWeek` INT NOT NULL DEFAULT 0,
  `MaintenanceOccursNoOfWeeks` INT NOT NULL DEFAULT 0,
  `MaintenanceOccursUseMonthMethod1` TINYINT(1) NOT NULL DEFAULT 0,
  `MaintenanceOccursTabSelected` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`MaintenanceOccursID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMaintenance` (
  `MaintenanceID` BIGINT NOT NULL AUTO_INCREMENT,
  `MaintenanceOccursID` BIGINT NOT NULL DEFAULT 0,
  `MaintenanceInstructions` VARCHAR(1000) NOT NULL DEFAULT '',
  `MaintenanceAssignedToID` BIGINT NOT NULL DEFAULT 0,
  `MaintenanceStartDate` DATETIME NULL,
  `MaintenanceWarrantyEnds` DATETIME NULL,
  `MaintenanceWarrantyBegins` DATETIME NULL,
  `MaintenanceWarrantyProvider` VARCHAR(100) NOT NULL DEFAULT '',
  `MaintenanceIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`MaintenanceID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaAsset` (
  `AssetID` BIGINT NOT NULL AUTO_INCREMENT,
  `LocationID` BIGINT NOT NULL DEFAULT 0,
  `DepartmentID` BIGINT NOT NULL DEFAULT 0,
  `AssetSerialNo` VARCHAR(50) NOT NULL DEFAULT '',
  `ConditionID` BIGINT NOT NULL DEFAULT 0,
  `AssetAdditionalInfo` VARCHAR(500) NOT NULL DEFAULT '',
  `MaintenanceID` BIGINT NULL DEFAULT NULL,
  `AssetUserDefined1` VARCHAR(100) NOT NULL DEFAULT '',
  `AssetUserDefined2` VARCHAR(100) NOT NULL DEFAULT '',
  `AssetUserDefined3` VARCHAR(100) NOT NULL DEFAULT '',
  `AssetUserDefined4` VARCHAR(100) NOT NULL DEFAULT '',
  `AssetUserDefined5` VARCHAR(100) NOT NULL DEFAULT '',
  `AssetUserDefined6` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetUserDefined7` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetUserDefined8` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetUserDefined9` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetUserDefined10` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetUserDefined11` DATETIME NULL,
  `AssetUserDefined12` DATETIME NULL,
  `AssetUserDefined13` DATETIME NULL,
  `AssetUserDefined14` DATETIME NULL,
  `AssetUserDefined15` DATETIME NULL,
  `AssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `AssetTypeID` BIGINT NOT NULL DEFAULT 0,
  `AssetIsDisposed` TINYINT(1) NOT NULL DEFAULT 0,
  `AssetPicture` LONGBLOB NULL,
  `AssetIsMaintained` TINYINT(1) NOT NULL DEFAULT 0,
  `AssetNextMaintenance` DATETIME NULL,
  `AssetIsCheckedOut` TINYINT(1) NOT NULL DEFAULT 0,
  `AssetDueBackDate` DATETIME NULL,
  `SiteID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`AssetID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaAssetAttachment` (
  `AssetAttachmentID` BIGINT NOT NULL AUTO_INCREMENT,
  `AssetAttachmentFileName` VARCHAR(500) NOT NULL DEFAULT '',
  `AssetAttachmentTypeID` BIGINT NOT NULL DEFAULT 0,
  `AssetID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`AssetAttachmentID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaDepreciation` (
  `DepreciationID` BIGINT NOT NULL AUTO_INCREMENT,
  `DepreciationPurchaseOrder` VARCHAR(50) NOT NULL DEFAULT '',
  `DepreciationBeginDate` DATETIME NULL,
  `DepreciationPurchaseDate` DATETIME NULL,
  `DepreciationLastDepreciationDate` DATETIME NULL,
  `DepreciationPurchaseCost` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `DepreciationSalvageValue` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `AssetID` BIGINT NOT NULL DEFAULT 0,
  `DepreciationPeriod` INT NOT NULL DEFAULT 0,
  `DepreciationCurrentValue` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`DepreciationID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaTransaction` (
  `TransactionID` BIGINT NOT NULL AUTO_INCREMENT,
  `TransactionTypeID` BIGINT NOT NULL DEFAULT 0,
  `TransactionDate` DATETIME NULL,
  `TransactionLocationToID` BIGINT NOT NULL DEFAULT 0,
  `TransactionLocationFromID` BIGINT NOT NULL DEFAULT 0,
  `AssetID` BIGINT NOT NULL DEFAULT 0,
  `UserID` BIGINT NOT NULL DEFAULT 0,
  `ReasonID` BIGINT NOT NULL DEFAULT 0,
  `TransactionComments` VARCHAR(1000) NOT NULL DEFAULT '',
  `TransactionPO` VARCHAR(50) NOT NULL DEFAULT '',
  `TransactionInvoice` VARCHAR(50) NOT NULL DEFAULT '',
  `TransactionAssignedTo` INT NOT NULL DEFAULT 0,
  `TransactionCost` INT NOT NULL DEFAULT 0,
  `TransactionAssignedType` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactID` BIGINT NOT NULL DEFAULT 0,
  `TransactionIsCurrent` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`TransactionID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaDiscrepancyStatus` (
  `DiscrepancyStatusID` BIGINT NOT NULL AUTO_INCREMENT,
  `DiscrepancyStatusDescription` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`DiscrepancyStatusID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaDiscrepancy` (
  `DiscrepancyID` BIGINT NOT NULL AUTO_INCREMENT,
  `LocationID` BIGINT NOT NULL DEFAULT 0,
  `DiscrepancyStatusID` BIGINT NOT NULL DEFAULT 0,
  `DiscrepancyAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `SiteID` BIGINT NULL DEFAULT NULL,
  PRIMARY KEY (`DiscrepancyID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMissingStock` (
  `MissingStockID` BIGINT NOT NULL AUTO_INCREMENT,
  `AssetID` BIGINT NOT NULL DEFAULT 0,
  `MissingStockLocationID` INT NOT NULL DEFAULT 0,
  `AssetNo` VARCHAR(50) NULL DEFAULT NULL,
  PRIMARY KEY (`MissingStockID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileMove` (
  `eaMobileMoveID` BIGINT NOT NULL AUTO_INCREMENT,
  `eaMobileMoveAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `eaMobileMoveLocationCode` VARCHAR(50) NOT NULL DEFAULT '',
  `eaMobileMoveSiteCode` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`eaMobileMoveID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileDispose` (
  `MobileDisposeID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileDisposeAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `ReasonID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`MobileDisposeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileCheckOut` (
  `MobileCheckOutID` BIGINT NOT NULL AUTO_INCREMENT,
  `ContactID` BIGINT NOT NULL DEFAULT 0,
  `MobileCheckOutAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileCheckOutDueDate` DATETIME NULL,
  PRIMARY KEY (`MobileCheckOutID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileCheckIn` (
  `MobileCheckInID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileCheckInAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`MobileCheckInID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileAudit` (
  `MobileAuditID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileAuditAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileAuditTypeID` BIGINT NOT NULL DEFAULT 0,
  `MobileAuditSiteCode` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileAuditLocationCode` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`MobileAuditID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileMaintenance` (
  `MobileMaintenanceID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileMaintenanceAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileMaintenanceNotes` VARCHAR(1000) NOT NULL DEFAULT '',
  `MobileMaintenanceCompletionDate` DATETIME NULL,
  `ConditionID` BIGINT NOT NULL DEFAULT 0,
  `ContactID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`MobileMaintenanceID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileNewLocation` (
  `MobileNewLocationID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileNewLocationCode` VARCHAR(50) NOT NULL DEFAULT '',
  `SiteID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`MobileNewLocationID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileNewAssetType` (
  `MobileNewAssetTypeID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileNewAssetTypeCode` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileNewAssetTypeDescription` VARCHAR(250) NOT NULL DEFAULT '',
  `MobileNewAssetTypeCODuration` INT NOT NULL DEFAULT 0,
  `AssetCategoryID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`MobileNewAssetTypeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `eaMobileEditAsset` (
  `MobileEditAssetID` BIGINT NOT NULL AUTO_INCREMENT,
  `MobileEditAssetNo` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileEditAssetTypeCode` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileEditAssetSiteCode` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileEditAssetLocationCode` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileEditAssetDescription` VARCHAR(500) NOT NULL DEFAULT '',
  `MobileEditAssetSerialNo` VARCHAR(50) NOT NULL DEFAULT '',
  `MobileEditAssetDepartmentCode` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`MobileEditAssetID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xDepartment` (
  `DepartmentID` BIGINT NOT NULL AUTO_INCREMENT,
  `DepartmentCode` VARCHAR(50) NOT NULL DEFAULT '',
  `DepartmentName` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`DepartmentID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xCompanyTypes` (
  `CompanyTypeID` BIGINT NOT NULL AUTO_INCREMENT,
  `CompanyTypeName` VARCHAR(50) NOT NULL DEFAULT '',
  `CompanyTypeIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`CompanyTypeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xCompanies` (
  `CompanyID` BIGINT NOT NULL AUTO_INCREMENT,
  `CompanyCode` VARCHAR(50) NOT NULL DEFAULT '',
  `CompanyName` VARCHAR(100) NOT NULL DEFAULT '',
  `CompanyABN` VARCHAR(50) NOT NULL DEFAULT '',
  `CompanyDate` DATETIME NULL,
  `CompanyIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  `CompanyNote` VARCHAR(500) NOT NULL DEFAULT '',
  `CompanyWebsite` VARCHAR(200) NOT NULL DEFAULT '',
  `CompanyTypeID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`CompanyID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xSalutation` (
  `SalutationID` BIGINT NOT NULL AUTO_INCREMENT,
  `SalutationName` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`SalutationID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xContacts` (
  `ContactID` BIGINT NOT NULL AUTO_INCREMENT,
  `ContactCode` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactPosition` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactFirstName` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactLastName` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactInitials` VARCHAR(10) NOT NULL DEFAULT '',
  `ContactPhone1` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactPhone2` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactMobile` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactFax` VARCHAR(50) NOT NULL DEFAULT '',
  `ContactEmail` VARCHAR(100) NOT NULL DEFAULT '',
  `ContactNote` VARCHAR(500) NOT NULL DEFAULT '',
  `ContactIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  `SalutationID` BIGINT NOT NULL DEFAULT 0,
  `CompanyID` BIGINT NOT NULL DEFAULT 0,
  `DepartmentID` BIGINT NOT NULL DEFAULT 0,
  `ContactPicture` LONGBLOB NULL,
  `ContactIsEmployee` TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (`ContactID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xAttachmentType` (
  `AttachmentTypeID` BIGINT NOT NULL AUTO_INCREMENT,
  `AttachmentTypeDescription` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`AttachmentTypeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xAttachment` (
  `AttachmentID` BIGINT NOT NULL AUTO_INCREMENT,
  `AttachmentFileName` VARCHAR(500) NOT NULL DEFAULT '',
  `AttachmentForeignID` BIGINT NOT NULL DEFAULT 0,
  `AttachmentTypeID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`AttachmentID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xPrivilege` (
  `PrivilegeID` BIGINT NOT NULL AUTO_INCREMENT,
  `PrivilegeLevel` INT NOT NULL DEFAULT 0,
  `PrivilegeDescription` VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (`PrivilegeID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xUsers` (
  `UserID` BIGINT NOT NULL AUTO_INCREMENT,
  `UserName` VARCHAR(50) NOT NULL DEFAULT '',
  `UserPassword` VARCHAR(50) NOT NULL DEFAULT '',
  `UserIsActive` TINYINT(1) NOT NULL DEFAULT 0,
  `PrivilegeID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`UserID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xConfigurations` (
  `ConfigurationKey` VARCHAR(100) NOT NULL,
  `ConfigurationValue` VARCHAR(500) NOT NULL DEFAULT '',
  `ConfigurationPC` VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (`ConfigurationKey`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xLicenses` (
  `LicenseField` TEXT NOT NULL DEFAULT '',
  `LicenseValue` TEXT NOT NULL DEFAULT '',
  `LicenseID` BIGINT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`LicenseID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xErrorLogging` (
  `ErrorLoggingID` BIGINT NOT NULL AUTO_INCREMENT,
  `ErrorLoggingDescription` TEXT NOT NULL DEFAULT '',
  `ErrorLoggingDate` DATETIME NULL,
  `UserID` BIGINT NOT NULL DEFAULT 0,
  PRIMARY KEY (`ErrorLoggingID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE `xDefaults` (
  `DefaultID` BIGINT NOT NULL AUTO_INCREMENT,
  `DefaultKey` VARCHAR(100) NOT NULL DEFAULT '',
  `DefaultValue` VARCHAR(500) NOT NULL DEFAULT '',
  PRIMARY KEY (`DefaultID`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
