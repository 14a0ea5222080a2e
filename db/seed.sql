-- CyrofenAssetSystem: the rows the program assumes (code numbers the callers use as data, the internal
-- company and default contact named by app.config, one user to log in with). No licence rows.

INSERT INTO eaTransactionTypes (TransactionTypeID, TransactionTypeNo, TransactionTypeDescription) VALUES
  (1, 1, 'Maintenance'), (2, 2, 'Move'), (3, 3, 'Check Out'), (4, 4, 'Check In'), (5, 5, 'Audit'),
  (6, 6, 'Dispose'), (7, 7, 'Recall'), (8, 8, 'Audit Missing'), (9, 9, 'Audit Found'), (10, 10, 'Audit Wrong Location');

INSERT INTO eaDiscrepancyStatus (DiscrepancyStatusID, DiscrepancyStatusDescription) VALUES
  (1, 'Unknown Asset'), (2, 'Wrong Location'), (3, 'Missing Asset');

INSERT INTO eaReason (ReasonID, ReasonNo, ReasonDescription) VALUES
  (1, 1, 'Not Specified'), (2, 2, 'Damaged'), (3, 3, 'Obsolete'), (4, 4, 'Lost'), (5, 5, 'Stolen'), (6, 6, 'Sold');

INSERT INTO eaCondition (ConditionID, ConditionDescription, ConditionIsActive) VALUES
  (1, 'Excellent', 1), (2, 'Very Good', 1), (3, 'Good', 1), (4, 'Fair', 1), (5, 'Poor', 1);

INSERT INTO xCompanyTypes (CompanyTypeID, CompanyTypeName, CompanyTypeIsActive) VALUES
  (1, 'Internal', 1), (2, 'Supplier', 1), (3, 'Manufacturer', 1), (4, 'Customer', 1);

INSERT INTO xCompanies (CompanyID, CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES
  (1, 'INTERNAL', 'Our Company', 1, 1), (2, 'UNASSIGNED-S', 'Unassigned', 1, 2), (3, 'UNASSIGNED-M', 'Unassigned', 1, 3);

INSERT INTO xSalutation (SalutationID, SalutationName) VALUES (1, 'Mr'), (2, 'Mrs'), (3, 'Ms'), (4, 'Dr');

INSERT INTO xContacts (ContactID, ContactCode, ContactFirstName, ContactLastName, ContactIsActive, SalutationID, CompanyID, ContactIsEmployee) VALUES
  (1, 'DEFAULT', 'Default', 'Contact', 1, 1, 1, 1);

INSERT INTO xPrivilege (PrivilegeID, PrivilegeLevel, PrivilegeDescription) VALUES (1, 1, 'Admin'), (2, 2, 'User'), (3, 3, 'Viewer');

INSERT INTO xUsers (UserID, UserName, UserPassword, UserIsActive, PrivilegeID) VALUES (1, 'admin', 'admin', 1, 1);

INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES
  ('FileShare', '/tmp/AssetFileShare/', ''),
  ('UserDefined1', 'User Defined 1', ''), ('UserDefined2', 'User Defined 2', ''), ('UserDefined3', 'User Defined 3', ''),
  ('UserDefined4', 'User Defined 4', ''), ('UserDefined5', 'User Defined 5', ''), ('UserDefined6', 'User Defined 6', ''),
  ('UserDefined7', 'User Defined 7', ''), ('UserDefined8', 'User Defined 8', ''), ('UserDefined9', 'User Defined 9', ''),
  ('UserDefined10', 'User Defined 10', ''), ('UserDefined11', 'User Defined 11', ''), ('UserDefined12', 'User Defined 12', ''),
  ('UserDefined13', 'User Defined 13', ''), ('UserDefined14', 'User Defined 14', ''), ('UserDefined15', 'User Defined 15', '');
