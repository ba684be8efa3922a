-- The tables the Edit Folder page reads and writes (PostgreSQL).

-- Password lists and folders; ParentListID 0 is the top of the tree, SiteID 0 is "Internal".
CREATE TABLE PasswordLists (
    PasswordListID serial PRIMARY KEY,
    PasswordList varchar(200) NOT NULL,
    Description varchar(255) NOT NULL DEFAULT '',
    ParentListID int NOT NULL DEFAULT 0,
    TreePath text NOT NULL DEFAULT '',
    SiteID int NOT NULL DEFAULT 0,
    PreventDragDrop boolean NOT NULL DEFAULT true,
    ManualFolderPermissions boolean NOT NULL DEFAULT false,
    PropagatePermissions boolean NOT NULL DEFAULT false,
    CustomPermalink varchar(100) UNIQUE,
    APIKey text NOT NULL DEFAULT '',
    APIAllowedIPRanges text NOT NULL DEFAULT '',
    Guide text NOT NULL DEFAULT ''
);

-- Each user's permission on a password list or folder: V, M, A, ...
CREATE TABLE PasswordListPermissions (
    PasswordListID int NOT NULL REFERENCES PasswordLists ON DELETE CASCADE,
    UserID varchar(100) NOT NULL,
    Permissions char(1) NOT NULL,
    PRIMARY KEY (PasswordListID, UserID)
);

CREATE TABLE SiteLocations (
    SiteID serial PRIMARY KEY,
    SiteLocation varchar(100) NOT NULL
);

-- A feature is open to a user unless a row here disables it.
CREATE TABLE FeaturesAccess (
    UserID varchar(100) NOT NULL,
    Feature varchar(100) NOT NULL,
    Allowed boolean NOT NULL,
    PRIMARY KEY (UserID, Feature)
);

CREATE TABLE SystemSettings (
    SiteURL varchar(255) NOT NULL,
    AllowPermissionProp boolean NOT NULL,
    PassiveNode boolean NOT NULL,
    ShowManageFolderPermissions boolean NOT NULL,
    FontFamily varchar(100) NOT NULL,
    FontSize varchar(20) NOT NULL
);

INSERT INTO SystemSettings VALUES ('http://127.0.0.1:8080', true, false, true, 'Segoe UI, Arial, sans-serif', '13px');
