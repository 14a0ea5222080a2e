-- Stand-in for the handheld's SQL CE database: its tables, made in the MariaDB database AssetDevice by
-- db/setup.sh. Columns are those the sync reads and writes (clsGeneralMethods SynchFrom*/SynchTo*).

-- Sent to the device (refilled by each sync)
CREATE TABLE Location (LocationCEID BIGINT, LocationBarcode VARCHAR(255), SiteBarcode VARCHAR(255));
CREATE TABLE Site (SiteID BIGINT, SiteBarcode VARCHAR(255));
CREATE TABLE AssetType (AssetTypeID BIGINT, AssetTypeBarcode VARCHAR(255), AssetTypeDescription VARCHAR(255),
  CategoryID BIGINT, CODuration BIGINT);
CREATE TABLE Asset (AssetID BIGINT, AssetNo VARCHAR(255), AssetTypeCode VARCHAR(255), SiteCode VARCHAR(255),
  LocationCode VARCHAR(255), Description TEXT, SerialNo VARCHAR(255), DepartmentCode VARCHAR(255));
CREATE TABLE Contacts (ContactsID BIGINT, ContactIsEmployee TINYINT(1), ContactBarcode VARCHAR(255),
  ContactIsActive TINYINT(1));
CREATE TABLE Department (DepartmentID BIGINT, DepartmentBarcode VARCHAR(255));
CREATE TABLE Users (UsersID BIGINT, PCUserID BIGINT, UsersPassword VARCHAR(255), UsersUserName VARCHAR(255));
CREATE TABLE Category (CategoryID BIGINT, CategoryPCID BIGINT, CategoryDescription VARCHAR(255));
CREATE TABLE `Condition` (ConditionID BIGINT, ConditionPCID BIGINT, ConditionDescription VARCHAR(255));
CREATE TABLE Reason (ReasonID BIGINT, ReasonPCID BIGINT, ReasonDescription VARCHAR(255));

-- Recorded on the device (read and emptied by each sync)
CREATE TABLE NewLocation (LocationCode VARCHAR(255), SiteCode VARCHAR(255));
CREATE TABLE NewAssetType (AssetTypeCode VARCHAR(255));
CREATE TABLE EditAsset (AssetNo VARCHAR(255), UserID BIGINT);
CREATE TABLE Move (AssetNo VARCHAR(255), SiteName VARCHAR(255), LocationName VARCHAR(255));
CREATE TABLE Dispose (AssetNo VARCHAR(255), ReasonID BIGINT);
CREATE TABLE CheckOut (AssetNo VARCHAR(255), ContactCode VARCHAR(255), DueDate DATETIME);
CREATE TABLE CheckIn (AssetNo VARCHAR(255));
CREATE TABLE Audit (AssetNo VARCHAR(255), AuditTypeID BIGINT, LocationCode VARCHAR(255), SiteCode VARCHAR(255));
CREATE TABLE Maintenance (AssetNo VARCHAR(255), MaintenanceNotes TEXT, MaintenanceCompletedDate DATETIME,
  ConditionID BIGINT);
