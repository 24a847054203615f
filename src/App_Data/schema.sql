-- Database of the password list page and its library.
-- Plain SQL that SQL Server and SQLite both take: INT / INTEGER / NVARCHAR(n) / BIT / DATETIME.
-- Long text is NVARCHAR(4000): SQLite rejects NVARCHAR(MAX).
-- Keys: "INTEGER NOT NULL PRIMARY KEY". SQLite numbers a row whose key is left out; SQL Server has no form
-- that SQLite also takes (IDENTITY), so on SQL Server such a key would have to be given or made IDENTITY.
-- Dates are stored as text 'yyyy-MM-dd HH:mm:ss'; flags as BIT 0/1.
-- Secrets (Passwords.Password, password-type generic fields, PrivilegedAccounts.Password/PassPhrase/PrivateKey,
-- ValidationScripts.Script) hold base64 of (16-byte IV || AES-256-CBC ciphertext of the UTF-8 text).

-- System-wide settings: one row. At sign-in every column goes into the session under its own name.
CREATE TABLE SystemSettings (
  BadPasswordStrengthIndicator NVARCHAR(5) NOT NULL DEFAULT '0',
  UseRegExMatchingBadPasswords NVARCHAR(5) NOT NULL DEFAULT 'False',
  EnableSearchStickiness NVARCHAR(5) NOT NULL DEFAULT 'True',
  PassiveNode NVARCHAR(5) NOT NULL DEFAULT 'False',
  PasswordsLoadOnDemand NVARCHAR(5) NOT NULL DEFAULT 'False',
  AllowDocuments NVARCHAR(5) NOT NULL DEFAULT 'True',
  ShowAPIToggleAdmins NVARCHAR(5) NOT NULL DEFAULT 'False',
  CreateSharedPasswordLists NVARCHAR(5) NOT NULL DEFAULT 'True',
  PLModifyDelete NVARCHAR(5) NOT NULL DEFAULT 'False',
  GuestCanCreatePasswords NVARCHAR(5) NOT NULL DEFAULT 'False',
  ViewCanCreatePasswords NVARCHAR(5) NOT NULL DEFAULT 'False',
  ExportPrivatePasswordLists NVARCHAR(5) NOT NULL DEFAULT 'True',
  ExportSharedPasswordLists NVARCHAR(5) NOT NULL DEFAULT 'True',
  ModifyPermissions NVARCHAR(50) NOT NULL DEFAULT 'True:True:True',
  EmptyRecycleAdmin NVARCHAR(5) NOT NULL DEFAULT 'True',
  AllowViewPasswordListPermissions NVARCHAR(5) NOT NULL DEFAULT 'True',
  ShowIconForURLFields NVARCHAR(5) NOT NULL DEFAULT 'True',
  OpenTimeout NVARCHAR(10) NOT NULL DEFAULT '30',
  OperationTimeout NVARCHAR(10) NOT NULL DEFAULT '60',
  ODPNETFolder NVARCHAR(255) NOT NULL DEFAULT '',
  BrowserRSL NVARCHAR(5) NOT NULL DEFAULT 'False',
  ClientRSL NVARCHAR(5) NOT NULL DEFAULT 'False',
  DefaultRSL NVARCHAR(5) NOT NULL DEFAULT 'False',
  SyncLinkedPasswordDeleteStatus NVARCHAR(5) NOT NULL DEFAULT 'False',
  ExpireNowViewAccess NVARCHAR(5) NOT NULL DEFAULT 'False',
  EnableCompareScreen NVARCHAR(5) NOT NULL DEFAULT '16',
  CultureInfo NVARCHAR(20) NOT NULL DEFAULT 'en-US',
  ShowSelfDestructPassword NVARCHAR(5) NOT NULL DEFAULT 'True',
  ShowEmailPermalinks NVARCHAR(5) NOT NULL DEFAULT 'True',
  RSLMatchingPasswords NVARCHAR(5) NOT NULL DEFAULT 'False',
  SessionRecordingWarning NVARCHAR(5) NOT NULL DEFAULT 'False',
  PasswordMaskingLength INT NOT NULL DEFAULT 0,
  AlertExportedPasswords NVARCHAR(5) NOT NULL DEFAULT '0',
  FIPSMode NVARCHAR(5) NOT NULL DEFAULT 'False',
  ShowAccountTypeLabel NVARCHAR(5) NOT NULL DEFAULT 'True',
  HideLastUpdatedColumn NVARCHAR(5) NOT NULL DEFAULT 'False',
  ShowRecentActivityGridTo NVARCHAR(50) NOT NULL DEFAULT 'True:True:True:True:True',
  DisableGuidedTour NVARCHAR(5) NOT NULL DEFAULT 'True',
  AutoHidePasswords NVARCHAR(10) NOT NULL DEFAULT '',
  AutoHidePasswordsComplexity NVARCHAR(10) NOT NULL DEFAULT '',
  AutoHidePasswordsLength NVARCHAR(10) NOT NULL DEFAULT '',
  WebCharts NVARCHAR(5) NOT NULL DEFAULT 'False'
);

-- Users: one row each. At sign-in every column goes into the session under its own name
-- (HPPasswordListID and EmailAddress too: the last list opened, and the address for e-mail).
CREATE TABLE UserAccounts (
  UserID NVARCHAR(100) NOT NULL PRIMARY KEY,
  FirstName NVARCHAR(100) NOT NULL DEFAULT '',
  Surname NVARCHAR(100) NOT NULL DEFAULT '',
  EmailAddress NVARCHAR(255) NOT NULL DEFAULT '',
  UserIsAdministrator NVARCHAR(5) NOT NULL DEFAULT 'False',
  UserAccountSiteID NVARCHAR(10) NOT NULL DEFAULT '0',
  ViewAccessRequests NVARCHAR(5) NOT NULL DEFAULT 'False',
  ImpersonatingUser NVARCHAR(5) NOT NULL DEFAULT '',
  RememberLastPasswordList NVARCHAR(5) NOT NULL DEFAULT 'True',
  HPPasswordListID INT NULL,
  UserCultureInfo NVARCHAR(20) NOT NULL DEFAULT '',
  ScreenResolution NVARCHAR(20) NOT NULL DEFAULT '1920x1080',
  ShowActionsToolbar NVARCHAR(5) NOT NULL DEFAULT '1',
  SortPasswordListGrids NVARCHAR(50) NOT NULL DEFAULT 'Title',
  Notes_Visible NVARCHAR(5) NOT NULL DEFAULT 'True',
  ShowTour NVARCHAR(5) NOT NULL DEFAULT 'False',
  Passwords_Records NVARCHAR(5) NOT NULL DEFAULT '10',
  Passwords_ShowHeader NVARCHAR(5) NOT NULL DEFAULT 'True',
  Passwords_ShowFilters NVARCHAR(5) NOT NULL DEFAULT 'True',
  RecentActivity_Records NVARCHAR(5) NOT NULL DEFAULT '10',
  RecentActivity_ShowHeader NVARCHAR(5) NOT NULL DEFAULT 'True',
  RecentActivity_Visible NVARCHAR(5) NOT NULL DEFAULT 'True',
  Charts_Visible NVARCHAR(5) NOT NULL DEFAULT 'False',
  PagerStyle NVARCHAR(5) NOT NULL DEFAULT '2',
  PieChartTheme NVARCHAR(50) NOT NULL DEFAULT 'blueopal',
  -- The password of the user's exported zips ('' gives a zip encrypted with an empty password); the page removes it from
  -- the session after each export, so it serves the first export after sign-in.
  ZipProtection NVARCHAR(100) NOT NULL DEFAULT ''
);

CREATE TABLE SiteLocations (
  SiteID INTEGER NOT NULL PRIMARY KEY,
  SiteLocation NVARCHAR(100) NOT NULL
);

-- Scoring rules: see Password.getPasswordStrength. CalculationWeightings = 'length:lower:upper:numeric:symbol',
-- five whole-number percentages that add up to 100.
CREATE TABLE PasswordStrengthPolicies (
  PasswordStrengthPolicyID INTEGER NOT NULL PRIMARY KEY,
  PolicyName NVARCHAR(100) NOT NULL,
  MinimumLowerCaseCharacters INT NOT NULL DEFAULT 1,
  MinimumUpperCaseCharacters INT NOT NULL DEFAULT 1,
  MinimumNumericCharacters INT NOT NULL DEFAULT 1,
  MinimumSymbolCharacters INT NOT NULL DEFAULT 1,
  PreferredPasswordLength INT NOT NULL DEFAULT 12,
  RequiresUpperAndLowerCase BIT NOT NULL DEFAULT 1,
  CalculationWeightings NVARCHAR(50) NOT NULL DEFAULT '40:15:15:15:15',
  PasswordStrengthCompliance INT NOT NULL DEFAULT 0,
  ComplianceMandatory BIT NOT NULL DEFAULT 0
);

CREATE TABLE PasswordLists (
  PasswordListID INTEGER NOT NULL PRIMARY KEY,
  PasswordList NVARCHAR(255) NOT NULL,
  Description NVARCHAR(4000) NOT NULL DEFAULT '',
  TreePath NVARCHAR(1000) NOT NULL DEFAULT '',
  SiteID INT NOT NULL DEFAULT 0,
  ImageFileName NVARCHAR(255) NOT NULL DEFAULT '',
  PrivatePasswordList BIT NOT NULL DEFAULT 0,
  AllowExport BIT NOT NULL DEFAULT 1,
  PasswordStrengthPolicyID INT NOT NULL DEFAULT 1,
  PasswordGeneratorID INT NOT NULL DEFAULT 0,
  CodePage NVARCHAR(20) NOT NULL DEFAULT '',
  AuthenticationType INT NOT NULL DEFAULT 0,
  PreventPasswordReuse INT NOT NULL DEFAULT 0,
  PreventExpiryDateModification BIT NOT NULL DEFAULT 0,
  SetExpiryDate BIT NOT NULL DEFAULT 0,
  ResetExpiryDate BIT NOT NULL DEFAULT 0,
  AddDaysToExpiryDate INT NOT NULL DEFAULT 0,
  PreventBadPasswordUse BIT NOT NULL DEFAULT 0,
  ProvideAccessReason BIT NOT NULL DEFAULT 0,
  ShowActiveDirectoryActions BIT NOT NULL DEFAULT 0,
  PasswordResetEnabled BIT NOT NULL DEFAULT 0,
  EnablePasswordResetSchedule BIT NOT NULL DEFAULT 0,
  PasswordResetSchedule NVARCHAR(255) NOT NULL DEFAULT '',
  OneTimePasswords BIT NOT NULL DEFAULT 0,
  ForcePasswordGenerator BIT NOT NULL DEFAULT 0,
  ShowGuide BIT NOT NULL DEFAULT 0,
  HidePasswords BIT NOT NULL DEFAULT 0,
  APIKey NVARCHAR(100) NOT NULL DEFAULT ''
);

-- Column settings of a list. GenericFieldN_Settings is a ';'-separated list of 8 elements:
-- element 0 = the field's label, elements 1-6 = not used here (empty), element 7 = the field type:
-- '1' text, '3' password (value stored encrypted), '6' date, '7' URL. Example: 'Recovery Key;;;;;;;3'.
CREATE TABLE PasswordListColumnSettings (
  PasswordListID INT NOT NULL PRIMARY KEY,
  UserName_Visible BIT NOT NULL DEFAULT 1,
  Description_Visible BIT NOT NULL DEFAULT 1,
  AccountType_Visible BIT NOT NULL DEFAULT 1,
  URL_Visible BIT NOT NULL DEFAULT 1,
  Password_Visible BIT NOT NULL DEFAULT 1,
  PasswordStrength_Visible BIT NOT NULL DEFAULT 1,
  ExpiryDate_Visible BIT NOT NULL DEFAULT 1,
  GenericField1_Visible BIT NOT NULL DEFAULT 0,
  GenericField2_Visible BIT NOT NULL DEFAULT 0,
  GenericField3_Visible BIT NOT NULL DEFAULT 0,
  GenericField4_Visible BIT NOT NULL DEFAULT 0,
  GenericField5_Visible BIT NOT NULL DEFAULT 0,
  GenericField6_Visible BIT NOT NULL DEFAULT 0,
  GenericField7_Visible BIT NOT NULL DEFAULT 0,
  GenericField8_Visible BIT NOT NULL DEFAULT 0,
  GenericField9_Visible BIT NOT NULL DEFAULT 0,
  GenericField10_Visible BIT NOT NULL DEFAULT 0,
  GenericField1_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 1;;;;;;;1',
  GenericField2_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 2;;;;;;;1',
  GenericField3_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 3;;;;;;;1',
  GenericField4_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 4;;;;;;;1',
  GenericField5_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 5;;;;;;;1',
  GenericField6_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 6;;;;;;;1',
  GenericField7_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 7;;;;;;;1',
  GenericField8_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 8;;;;;;;1',
  GenericField9_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 9;;;;;;;1',
  GenericField10_Settings NVARCHAR(1000) NOT NULL DEFAULT 'Generic Field 10;;;;;;;1'
);

CREATE TABLE SecurityGroups (
  SecurityGroupID INTEGER NOT NULL PRIMARY KEY,
  SecurityGroupName NVARCHAR(255) NOT NULL,
  ADSecurityGroup BIT NOT NULL DEFAULT 0
);

CREATE TABLE SecurityGroupMembers (
  SecurityGroupID INT NOT NULL,
  UserID NVARCHAR(100) NOT NULL
);

-- Who may open a list: a user (UserID) or a security group (SecurityGroupID); Permissions 'G','V','M' or 'A'.
CREATE TABLE PasswordListACL (
  PasswordListACLID INTEGER NOT NULL PRIMARY KEY,
  PasswordListID INT NOT NULL,
  UserID NVARCHAR(100) NULL,
  SecurityGroupID INT NULL,
  Permissions NVARCHAR(1) NOT NULL,
  ExpiryDate DATETIME NULL,
  ExpiresOnPasswordChange BIT NOT NULL DEFAULT 0
);

CREATE TABLE FavoritePasswordLists (
  UserID NVARCHAR(100) NOT NULL,
  PasswordListID INT NOT NULL
);

CREATE TABLE AccountTypes (
  AccountTypeID INTEGER NOT NULL PRIMARY KEY,
  AccountType NVARCHAR(100) NOT NULL,
  ImageFileName NVARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE ValidationScripts (
  ScriptID INTEGER NOT NULL PRIMARY KEY,
  ScriptName NVARCHAR(255) NOT NULL,
  Script NVARCHAR(4000) NOT NULL DEFAULT ''
);

CREATE TABLE ADDomains (
  ADDomainID INTEGER NOT NULL PRIMARY KEY,
  ADDomainNetBIOS NVARCHAR(100) NOT NULL,
  FQDN NVARCHAR(255) NOT NULL
);

CREATE TABLE PrivilegedAccounts (
  PrivilegedAccountID INTEGER NOT NULL PRIMARY KEY,
  UserName NVARCHAR(255) NOT NULL,
  Password NVARCHAR(4000) NULL,
  KeyType NVARCHAR(50) NOT NULL DEFAULT '',
  PassPhrase NVARCHAR(4000) NULL,
  PrivateKey NVARCHAR(4000) NULL
);

-- Hosts has no PasswordID column: the page's host query names PasswordID unqualified.
CREATE TABLE Hosts (
  HostID INTEGER NOT NULL PRIMARY KEY,
  HostName NVARCHAR(255) NOT NULL,
  Title NVARCHAR(255) NOT NULL DEFAULT '',
  HostType NVARCHAR(50) NOT NULL DEFAULT 'Windows',
  OperatingSystem NVARCHAR(100) NOT NULL DEFAULT '',
  SQLInstanceName NVARCHAR(100) NOT NULL DEFAULT '',
  DatabasePortNumber NVARCHAR(10) NOT NULL DEFAULT '',
  RemoteConnectionType NVARCHAR(50) NOT NULL DEFAULT 'RDP',
  RemoteConnectionPortNumber NVARCHAR(10) NOT NULL DEFAULT '3389',
  RemoteConnectionParameters NVARCHAR(1000) NOT NULL DEFAULT '',
  SiteID INT NOT NULL DEFAULT 0,
  Unmanaged BIT NOT NULL DEFAULT 0
);

-- Password records. InRecycleBin = 1: deleted to the list's recycle bin (left out of the grid).
-- Check-out: RequiresCheckOut, CheckOutUserID/CheckOutTime/CheckInAt (who has it and until when),
-- CheckOutHours/CheckOutMins (how long a check-out lasts), ChangeOnCheckin.
-- Reset and heartbeat status: '' (none yet), 'Success' or 'Failed', with the message and time of the last one.
CREATE TABLE Passwords (
  PasswordID INTEGER NOT NULL PRIMARY KEY,
  PasswordListID INT NOT NULL,
  Title NVARCHAR(255) NOT NULL,
  UserName NVARCHAR(255) NOT NULL DEFAULT '',
  Description NVARCHAR(4000) NOT NULL DEFAULT '',
  AccountTypeID INT NULL,
  URL NVARCHAR(1000) NOT NULL DEFAULT '',
  Password NVARCHAR(4000) NULL,
  ExpiryDate DATETIME NULL,
  LastUpdated DATETIME NULL,
  Notes NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField1 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField2 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField3 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField4 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField5 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField6 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField7 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField8 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField9 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField10 NVARCHAR(4000) NOT NULL DEFAULT '',
  LinkID NVARCHAR(50) NULL,
  InRecycleBin BIT NOT NULL DEFAULT 0,
  PropagatePermissions BIT NOT NULL DEFAULT 1,
  SessionRecording BIT NOT NULL DEFAULT 0,
  ValidationScriptID INT NULL,
  ValidatewithPrivAccount BIT NOT NULL DEFAULT 0,
  PrivilegedAccountID INT NULL,
  ADDomainID INT NULL,
  HostID INT NULL,
  RequiresCheckOut BIT NOT NULL DEFAULT 0,
  CheckOutUserID NVARCHAR(100) NULL,
  CheckOutTime DATETIME NULL,
  CheckInAt DATETIME NULL,
  CheckOutHours INT NOT NULL DEFAULT 1,
  CheckOutMins INT NOT NULL DEFAULT 0,
  ChangeOnCheckin BIT NOT NULL DEFAULT 0,
  PasswordResetEnabled BIT NOT NULL DEFAULT 0,
  QueuedAt DATETIME NULL,
  ResetStatus NVARCHAR(20) NOT NULL DEFAULT '',
  ResetMessage NVARCHAR(4000) NOT NULL DEFAULT '',
  LastResetDate DATETIME NULL,
  HeartbeatEnabled BIT NOT NULL DEFAULT 0,
  HeartbeatStatus NVARCHAR(20) NOT NULL DEFAULT '',
  HeartbeatMessage NVARCHAR(4000) NOT NULL DEFAULT '',
  LastHeartbeat DATETIME NULL,
  PwnedCount INT NULL,
  PwnedChecked DATETIME NULL
);

-- Individual permissions on one record (shown as the permissions icon in the grid).
CREATE TABLE PasswordACL (
  PasswordACLID INTEGER NOT NULL PRIMARY KEY,
  PasswordID INT NOT NULL,
  UserID NVARCHAR(100) NULL,
  SecurityGroupID INT NULL,
  Permissions NVARCHAR(1) NOT NULL,
  ExpiryDate DATETIME NULL,
  ExpiresOnPasswordChange BIT NOT NULL DEFAULT 0
);

CREATE TABLE FavoritePasswords (
  FavoritePasswordID INTEGER NOT NULL PRIMARY KEY,
  UserID NVARCHAR(100) NOT NULL,
  PasswordID INT NOT NULL
);

-- Documents of a list (PasswordID NULL) or of one record.
CREATE TABLE Documents (
  DocumentID INTEGER NOT NULL PRIMARY KEY,
  PasswordListID INT NOT NULL,
  PasswordID INT NULL,
  DocumentName NVARCHAR(255) NOT NULL
);

-- Accounts whose password a reset of this record also changes (services, scheduled tasks, ...).
CREATE TABLE PasswordResetDependencies (
  DependencyID INTEGER NOT NULL PRIMARY KEY,
  PasswordID INT NOT NULL,
  DependencyName NVARCHAR(255) NOT NULL
);

CREATE TABLE BadPasswords (
  BadPasswordID INTEGER NOT NULL PRIMARY KEY,
  BadPassword NVARCHAR(255) NOT NULL
);

-- Features a user may use (a row grants the feature), e.g. 'API Permissions', 'Record Remote Sessions',
-- 'Password List Templates'.
CREATE TABLE FeaturePermissions (
  FeatureName NVARCHAR(100) NOT NULL,
  UserID NVARCHAR(100) NOT NULL
);

-- Grid layouts per user, grid and screen resolution. ColumnSettings: 'UniqueName=True|False;...' (column visibility).
CREATE TABLE GridSettings (
  UserID NVARCHAR(100) NOT NULL,
  GridName NVARCHAR(100) NOT NULL,
  ScreenResolution NVARCHAR(20) NOT NULL,
  PageSize INT NOT NULL,
  AllowPaging BIT NOT NULL,
  ColumnSettings NVARCHAR(4000) NOT NULL DEFAULT ''
);

CREATE TABLE DebugInfo (
  DebugInfoID INTEGER NOT NULL PRIMARY KEY,
  DebugDate DATETIME NOT NULL,
  UserID NVARCHAR(100) NOT NULL DEFAULT '',
  Subject NVARCHAR(255) NOT NULL,
  Details NVARCHAR(4000) NOT NULL,
  DebugLevel NVARCHAR(20) NOT NULL
);

-- Audit trail (recent activity). HostID set for host events (remote sessions).
CREATE TABLE Auditing (
  AuditID INTEGER NOT NULL PRIMARY KEY,
  AuditDate DATETIME NOT NULL,
  Activity NVARCHAR(255) NOT NULL,
  UserID NVARCHAR(100) NOT NULL,
  IPAddress NVARCHAR(50) NOT NULL DEFAULT '',
  Description NVARCHAR(4000) NOT NULL DEFAULT '',
  PasswordListID INT NULL,
  PasswordID INT NULL,
  HostID INT NULL
);

-- E-mail: who is told of what (EventName e.g. 'Password Viewed'; PasswordID NULL = any record of the list),
-- and the messages waiting to be sent.
CREATE TABLE EmailSubscriptions (
  SubscriptionID INTEGER NOT NULL PRIMARY KEY,
  UserID NVARCHAR(100) NOT NULL,
  EventName NVARCHAR(100) NOT NULL,
  PasswordListID INT NOT NULL,
  PasswordID INT NULL
);

CREATE TABLE EmailQueue (
  EmailID INTEGER NOT NULL PRIMARY KEY,
  ToAddress NVARCHAR(255) NOT NULL,
  Subject NVARCHAR(255) NOT NULL,
  Body NVARCHAR(4000) NOT NULL,
  QueuedDate DATETIME NOT NULL
);

-- Earlier versions of a record (secrets encrypted as in Passwords).
CREATE TABLE PasswordHistory (
  PasswordHistoryID INTEGER NOT NULL PRIMARY KEY,
  PasswordID INT NOT NULL,
  PasswordListID INT NOT NULL,
  Title NVARCHAR(255) NOT NULL,
  UserName NVARCHAR(255) NOT NULL DEFAULT '',
  Description NVARCHAR(4000) NOT NULL DEFAULT '',
  AccountTypeID INT NULL,
  URL NVARCHAR(1000) NOT NULL DEFAULT '',
  Password NVARCHAR(4000) NULL,
  ExpiryDate DATETIME NULL,
  Notes NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField1 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField2 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField3 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField4 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField5 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField6 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField7 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField8 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField9 NVARCHAR(4000) NOT NULL DEFAULT '',
  GenericField10 NVARCHAR(4000) NOT NULL DEFAULT '',
  ChangedBy NVARCHAR(100) NOT NULL DEFAULT '',
  DateChanged DATETIME NOT NULL
);

-- Which record's credentials a remote session to a host may use.
CREATE TABLE RemoteSessionCredentials (
  RemoteSessionCredentialID INTEGER NOT NULL PRIMARY KEY,
  HostID INT NOT NULL,
  PasswordID INT NOT NULL,
  LaunchURL NVARCHAR(1000) NOT NULL DEFAULT ''
);

-- record actions, audit and exports
