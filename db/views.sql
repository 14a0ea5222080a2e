-- CyrofenAssetSystem: the SQL views behind the ValtatiaAsset vw* and s* entities that join tables (MariaDB 10.11).
-- Loaded after schema.sql. The adapters (src/ValtatiaAsset/Views.vb, Queries.vb) select their columns from these
-- and add the WHERE of their Fill arguments; single-table vw*/s* select from their table directly.

-- Every asset with the names of its location, site, condition, department, type and category. LEFT JOINs, so an
-- asset whose key is 0 ("none") still shows, with '' for the missing names. Used by the asset lists.
CREATE OR REPLACE VIEW vwAssetList AS
SELECT a.AssetID, a.AssetNo, a.AssetSerialNo, a.AssetAdditionalInfo, a.AssetIsDisposed, a.AssetIsCheckedOut,
       a.AssetIsMaintained, a.AssetNextMaintenance, a.AssetDueBackDate, a.MaintenanceID,
       a.LocationID, IFNULL(l.LocationName, '') AS LocationName, IFNULL(l.LocationDescription, '') AS LocationDescription,
       IFNULL(l.SiteID, 0) AS SiteID, IFNULL(s.SiteName, '') AS SiteName, IFNULL(s.SiteDescription, '') AS SiteDescription,
       a.ConditionID, IFNULL(c.ConditionDescription, '') AS ConditionDescription,
       a.DepartmentID, IFNULL(d.DepartmentCode, '') AS DepartmentCode, IFNULL(d.DepartmentName, '') AS DepartmentName,
       a.AssetTypeID, IFNULL(t.AssetTypeName, '') AS AssetTypeName, IFNULL(t.AssetTypeDescription, '') AS AssetTypeDescription,
       IFNULL(cat.AssetCategoryDescription, '') AS AssetCategoryDescription
FROM eaAsset a
LEFT JOIN eaLocation l ON a.LocationID = l.LocationID
LEFT JOIN eaSite s ON l.SiteID = s.SiteID
LEFT JOIN eaCondition c ON a.ConditionID = c.ConditionID
LEFT JOIN xDepartment d ON a.DepartmentID = d.DepartmentID
LEFT JOIN eaAssetType t ON a.AssetTypeID = t.AssetTypeID
LEFT JOIN eaAssetCategory cat ON t.AssetCategoryID = cat.AssetCategoryID;

-- The handheld export counts: the same rows and names as clsGeneralMethods.SynchToMobile* sends.
CREATE OR REPLACE VIEW vwCommsLocation AS
SELECT l.LocationID AS LocationCEID, l.LocationName AS LocationBarcode, s.SiteName AS SiteBarcode
FROM eaLocation l INNER JOIN eaSite s ON l.SiteID = s.SiteID;

CREATE OR REPLACE VIEW vwCommsAssetType AS
SELECT AssetTypeID, AssetTypeName AS AssetTypeBarcode, AssetTypeDescription, AssetCategoryID AS CategoryID,
       AssetTypeCheckoutLength AS CODuration
FROM eaAssetType;

CREATE OR REPLACE VIEW vwCommsAsset AS
SELECT a.AssetID, a.AssetNo, t.AssetTypeName AS AssetTypeCode, s.SiteName AS SiteCode, l.LocationName AS LocationCode,
       a.AssetAdditionalInfo AS Description, a.AssetSerialNo AS SerialNo, d.DepartmentCode, a.AssetIsDisposed
FROM eaAsset a
INNER JOIN eaAssetType t ON a.AssetTypeID = t.AssetTypeID
INNER JOIN eaLocation l ON a.LocationID = l.LocationID
INNER JOIN eaSite s ON l.SiteID = s.SiteID
INNER JOIN xDepartment d ON a.DepartmentID = d.DepartmentID;

CREATE OR REPLACE VIEW vwCommsContacts AS
SELECT ContactID AS ContactsID, ContactIsEmployee, ContactCode AS ContactBarcode, ContactIsActive
FROM xContacts WHERE ContactIsActive = 1;

CREATE OR REPLACE VIEW vwContactAttachment AS
SELECT x.AttachmentID, x.AttachmentFileName, x.AttachmentForeignID, x.AttachmentTypeID,
       IFNULL(t.AttachmentTypeDescription, '') AS AttachmentTypeDescription
FROM xAttachment x LEFT JOIN xAttachmentType t ON x.AttachmentTypeID = t.AttachmentTypeID;

-- Six columns in this order (frmAudit's entered-items grid); column 4 is the asset number.
CREATE OR REPLACE VIEW vwDiscrepancy AS
SELECT d.DiscrepancyID, d.LocationID, d.SiteID, d.DiscrepancyStatusID, d.DiscrepancyAssetNo,
       IFNULL(st.DiscrepancyStatusDescription, '') AS DiscrepancyStatusDescription
FROM eaDiscrepancy d LEFT JOIN eaDiscrepancyStatus st ON d.DiscrepancyStatusID = st.DiscrepancyStatusID;

CREATE OR REPLACE VIEW vwMaintenance AS
SELECT m.MaintenanceID, m.MaintenanceOccursID, m.MaintenanceInstructions, m.MaintenanceAssignedToID,
       m.MaintenanceStartDate, m.MaintenanceWarrantyEnds, m.MaintenanceWarrantyBegins, m.MaintenanceWarrantyProvider,
       m.MaintenanceIsActive, o.MaintenanceOccursDescription, o.MaintenanceOccursNoOfDays, o.MaintenanceOccursNoOfMonths,
       o.MaintenanceOccursIsActive, o.MaintenanceOccursDayOfTheWeek, o.MaintenanceOccursNoOfWeeks,
       o.MaintenanceOccursUseMonthMethod1, o.MaintenanceOccursTabSelected
FROM eaMaintenance m INNER JOIN eaMaintenanceOccurs o ON m.MaintenanceOccursID = o.MaintenanceOccursID;

-- Maintained, not disposed assets whose next maintenance was due before today; the check-in grid's ten columns.
CREATE OR REPLACE VIEW vwMaintenanceOverdue AS
SELECT AssetID, AssetNo, AssetTypeDescription, SiteDescription, LocationDescription, ConditionDescription,
       DepartmentName, AssetCategoryDescription, AssetIsDisposed, AssetIsCheckedOut
FROM vwAssetList
WHERE AssetIsMaintained = 1 AND AssetIsDisposed = 0 AND AssetNextMaintenance < CURDATE();

-- Twelve columns in this order (frmAudit's missing-stock grid); column 2 is the asset number.
CREATE OR REPLACE VIEW vwMissingStockByLocation AS
SELECT ms.MissingStockID, ms.MissingStockLocationID, a.AssetNo, ms.AssetID, a.AssetTypeDescription, a.SiteDescription,
       a.LocationDescription, a.ConditionDescription, a.DepartmentName, a.AssetCategoryDescription, a.SiteID,
       a.AssetIsCheckedOut
FROM eaMissingStock ms INNER JOIN vwAssetList a ON ms.AssetID = a.AssetID;

CREATE OR REPLACE VIEW vwUsers AS
SELECT u.UserID, u.UserName, u.UserIsActive, u.PrivilegeID, IFNULL(p.PrivilegeDescription, '') AS PrivilegeDescription
FROM xUsers u LEFT JOIN xPrivilege p ON u.PrivilegeID = p.PrivilegeID;

-- Report sources (frmReportsViewer binds the first table by position).
CREATE OR REPLACE VIEW vwReportAssetTypes AS
SELECT t.AssetTypeID, t.AssetTypeName, t.AssetTypeDescription, t.AssetTypeModel,
       IFNULL(cat.AssetCategoryDescription, '') AS AssetCategoryDescription, IFNULL(sup.CompanyName, '') AS CompanyName,
       IFNULL(ct.CompanyTypeName, '') AS CompanyTypeName, t.AssetTypeCheckoutLength
FROM eaAssetType t
LEFT JOIN eaAssetCategory cat ON t.AssetCategoryID = cat.AssetCategoryID
LEFT JOIN xCompanies sup ON t.CompanyID = sup.CompanyID
LEFT JOIN xCompanyTypes ct ON sup.CompanyTypeID = ct.CompanyTypeID;

-- Audit transactions (types 5, 8, 9, 10) with the asset's current site and location.
CREATE OR REPLACE VIEW vwReportAuditBySiteAndLocation AS
SELECT tr.TransactionID, tr.TransactionDate, tt.TransactionTypeNo, tt.TransactionTypeDescription, a.AssetNo,
       a.AssetTypeDescription, a.SiteName, a.LocationName, IFNULL(u.UserName, '') AS UserName, tr.TransactionComments
FROM eaTransaction tr
INNER JOIN eaTransactionTypes tt ON tr.TransactionTypeID = tt.TransactionTypeID
INNER JOIN vwAssetList a ON tr.AssetID = a.AssetID
LEFT JOIN xUsers u ON tr.UserID = u.UserID
WHERE tt.TransactionTypeNo IN (5, 8, 9, 10);

CREATE OR REPLACE VIEW vwReportCustomers AS
SELECT co.CompanyID, co.CompanyCode, co.CompanyName, IFNULL(c.ContactFirstName, '') AS ContactFirstName,
       IFNULL(c.ContactLastName, '') AS ContactLastName, IFNULL(c.ContactPhone1, '') AS ContactPhone1,
       IFNULL(c.ContactMobile, '') AS ContactMobile, IFNULL(c.ContactEmail, '') AS ContactEmail
FROM xCompanies co
INNER JOIN xCompanyTypes ct ON co.CompanyTypeID = ct.CompanyTypeID AND ct.CompanyTypeName = 'Customer'
LEFT JOIN xContacts c ON c.CompanyID = co.CompanyID;

CREATE OR REPLACE VIEW vwReportLocation AS
SELECT s.SiteName, s.SiteDescription, l.LocationName, l.LocationDescription, l.LocationNotes
FROM eaLocation l INNER JOIN eaSite s ON l.SiteID = s.SiteID
WHERE l.LocationIsActive = 1;

-- Maintenance transactions (type 1); the columns of the report's dataset (src/dsMaintenanceHistory.Designer.vb).
CREATE OR REPLACE VIEW vwReportMaintenaceByAsset AS
SELECT a.AssetNo, a.AssetSerialNo, a.AssetTypeName, IFNULL(c.ContactFirstName, '') AS ContactFirstName,
       IFNULL(c.ContactLastName, '') AS ContactLastName, tr.TransactionDate, tr.TransactionComments, tr.TransactionCost,
       tr.TransactionTypeID, IFNULL(r.ReasonDescription, '') AS ReasonDescription, a.ConditionDescription
FROM eaTransaction tr
INNER JOIN eaTransactionTypes tt ON tr.TransactionTypeID = tt.TransactionTypeID AND tt.TransactionTypeNo = 1
INNER JOIN vwAssetList a ON tr.AssetID = a.AssetID
LEFT JOIN xContacts c ON tr.ContactID = c.ContactID
LEFT JOIN eaReason r ON tr.ReasonID = r.ReasonID;

CREATE OR REPLACE VIEW vwReportsEmployee AS
SELECT c.ContactID, c.ContactCode, c.ContactFirstName, c.ContactLastName, c.ContactPosition,
       IFNULL(d.DepartmentCode, '') AS DepartmentCode, IFNULL(d.DepartmentName, '') AS DepartmentName,
       c.ContactPhone1, c.ContactMobile, c.ContactEmail
FROM xContacts c LEFT JOIN xDepartment d ON c.DepartmentID = d.DepartmentID
WHERE c.ContactIsEmployee = 1;
