-- Example data (described in the project notes, example-data.md). Secrets are encrypted with the EncryptionKey of web.config.

INSERT INTO SystemSettings DEFAULT VALUES;

INSERT INTO SiteLocations (SiteID, SiteLocation) VALUES (0, 'Internal');

INSERT INTO PasswordStrengthPolicies (PasswordStrengthPolicyID, PolicyName, MinimumLowerCaseCharacters, MinimumUpperCaseCharacters,
  MinimumNumericCharacters, MinimumSymbolCharacters, PreferredPasswordLength, RequiresUpperAndLowerCase, CalculationWeightings)
  VALUES (1, 'Default Policy', 1, 1, 1, 1, 12, 1, '40:15:15:15:15');

INSERT INTO UserAccounts (UserID, FirstName, Surname, EmailAddress) VALUES ('jsmith', 'John', 'Smith', 'jsmith@example.com');
INSERT INTO UserAccounts (UserID, FirstName, Surname, EmailAddress) VALUES ('vviewer', 'Vera', 'Viewer', 'vviewer@example.com');
INSERT INTO UserAccounts (UserID, FirstName, Surname, EmailAddress, UserIsAdministrator) VALUES ('aadmin', 'Adam', 'Admin', 'aadmin@example.com', 'True');
INSERT INTO UserAccounts (UserID, FirstName, Surname, EmailAddress) VALUES ('nnoaccess', 'Nora', 'Noaccess', 'nnoaccess@example.com');

INSERT INTO FeaturePermissions (FeatureName, UserID) VALUES ('API Permissions', 'jsmith');
INSERT INTO FeaturePermissions (FeatureName, UserID) VALUES ('Password List Templates', 'jsmith');
INSERT INTO FeaturePermissions (FeatureName, UserID) VALUES ('API Permissions', 'aadmin');
INSERT INTO FeaturePermissions (FeatureName, UserID) VALUES ('Password List Templates', 'aadmin');

INSERT INTO PasswordLists (PasswordListID, PasswordList, Description, TreePath, PrivatePasswordList, APIKey)
  VALUES (1, 'Web Servers', 'Accounts of the public web server farm', '\Infrastructure', 0, '');
INSERT INTO PasswordLists (PasswordListID, PasswordList, Description, TreePath, PrivatePasswordList, APIKey)
  VALUES (2, 'John Smith (Private)', 'Private list of John Smith', '\Private', 1, '');

INSERT INTO PasswordListColumnSettings (PasswordListID, GenericField1_Visible, GenericField1_Settings) VALUES (1, 1, 'Recovery Key;;;;;;;3');
INSERT INTO PasswordListColumnSettings (PasswordListID) VALUES (2);

INSERT INTO PasswordListACL (PasswordListACLID, PasswordListID, UserID, Permissions) VALUES (1, 1, 'jsmith', 'M');
INSERT INTO PasswordListACL (PasswordListACLID, PasswordListID, UserID, Permissions) VALUES (2, 1, 'vviewer', 'V');
INSERT INTO PasswordListACL (PasswordListACLID, PasswordListID, UserID, Permissions) VALUES (3, 1, 'aadmin', 'A');
INSERT INTO PasswordListACL (PasswordListACLID, PasswordListID, UserID, Permissions) VALUES (4, 2, 'jsmith', 'A');

INSERT INTO FavoritePasswordLists (UserID, PasswordListID) VALUES ('jsmith', 1);

INSERT INTO AccountTypes (AccountTypeID, AccountType, ImageFileName) VALUES (1, 'Windows', 'windows.png');
INSERT INTO AccountTypes (AccountTypeID, AccountType, ImageFileName) VALUES (2, 'Linux', 'linux.png');
INSERT INTO AccountTypes (AccountTypeID, AccountType, ImageFileName) VALUES (3, 'Web Site', 'website.png');

INSERT INTO Hosts (HostID, HostName, Title, HostType, OperatingSystem) VALUES (1, 'web01.example.com', 'Web server 1', 'Windows', 'Windows Server 2019');

INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName, Description, AccountTypeID, URL, Password, ExpiryDate, LastUpdated, Notes, HostID)
  VALUES (1, 1, 'Web01 Administrator', 'administrator', 'Local administrator of web01', 1, 'https://web01.example.com',
  'z7udCfQn1dVxGqC0tLPPVdgZjgQMCTAmE11hCAN4M0A=', '2030-12-31 00:00:00', '2024-01-15 10:30:00', 'Rotate after each audit.', 1);
INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName, Description, AccountTypeID, URL, Password, ExpiryDate, LastUpdated, Notes)
  VALUES (2, 1, 'Web02 Service Account', 'svc_web02', 'Application pool identity on web02', 1, '',
  'fQRPCm0kINVAPqZZTcnLnc0a80wVyRx2ErgVitIqQWI=', '2020-06-30 00:00:00', '2019-06-30 09:00:00', '');
INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName, Description, AccountTypeID, URL, Password, ExpiryDate, LastUpdated, Notes, GenericField1)
  VALUES (3, 1, 'Load Balancer Root', 'root', 'Root account of the load balancer', 2, 'https://lb.example.com',
  'wYmMV1sSD8JGPcaZh2BnthNc3X99fErJk81+5gTWbySQPDWj7891YTUODKtipDDI', NULL, '2024-03-01 08:15:00', 'Console access only.',
  '0ZtsIsus9OaUb1xm9bLNK5NgzLWT5qexvzNLm1rawLCdFlfeHihIWJk7FmYNUe6a');
INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName, Description, AccountTypeID, Password, LastUpdated, InRecycleBin)
  VALUES (4, 1, 'Old FTP Account', 'ftpuser', 'Retired FTP server', 1, '1pHVce/rBPRU4JeGQhhAg/W7tFuJpQM42pw5cAyQHb4=', '2018-02-01 12:00:00', 1);
INSERT INTO Passwords (PasswordID, PasswordListID, Title, UserName, Description, AccountTypeID, URL, Password, LastUpdated)
  VALUES (5, 2, 'Personal Mail', 'john.smith@example.com', 'Mail account', 3, 'https://mail.example.com',
  'UgG9waRTccRGzqIp2JJq5r/VuxQw59XztP9zJvHOtD8=', '2024-02-10 17:45:00');

INSERT INTO FavoritePasswords (FavoritePasswordID, UserID, PasswordID) VALUES (1, 'jsmith', 3);

INSERT INTO Documents (DocumentID, PasswordListID, PasswordID, DocumentName) VALUES (1, 1, NULL, 'Web farm runbook.pdf');
INSERT INTO Documents (DocumentID, PasswordListID, PasswordID, DocumentName) VALUES (2, 1, 1, 'web01 build sheet.txt');

INSERT INTO BadPasswords (BadPasswordID, BadPassword) VALUES (1, 'password');
INSERT INTO BadPasswords (BadPasswordID, BadPassword) VALUES (2, 'password123');
INSERT INTO BadPasswords (BadPasswordID, BadPassword) VALUES (3, '123456');
INSERT INTO BadPasswords (BadPasswordID, BadPassword) VALUES (4, 'qwerty');
INSERT INTO BadPasswords (BadPasswordID, BadPassword) VALUES (5, 'letmein');

INSERT INTO Auditing (AuditID, AuditDate, Activity, UserID, IPAddress, Description, PasswordListID, PasswordID)
  VALUES (1, GETDATE(), 'Password Viewed', 'jsmith', '127.0.0.1', 'John Smith (jsmith) viewed the password for ''Web01 Administrator''.', 1, 1);
INSERT INTO Auditing (AuditID, AuditDate, Activity, UserID, IPAddress, Description, PasswordListID, PasswordID)
  VALUES (2, GETDATE(), 'Password Copied to Clipboard', 'vviewer', '127.0.0.1', 'Vera Viewer (vviewer) copied the password for ''Load Balancer Root'' to the clipboard.', 1, 3);
