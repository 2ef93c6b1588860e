-- The tables that the page's data classes read (src/Data/).
CREATE TABLE PasswordLists (
    PasswordListID INT NOT NULL PRIMARY KEY,
    PasswordList VARCHAR(255) NOT NULL
);

CREATE TABLE Passwords (
    PasswordID INT NOT NULL PRIMARY KEY,
    PasswordListID INT NOT NULL,
    Title VARCHAR(255) NOT NULL
);

-- Which user holds which feature, e.g. 'Request Access to Passwords'.
CREATE TABLE FeatureAccess (
    UserID VARCHAR(255) NOT NULL,
    Feature VARCHAR(255) NOT NULL,
    PRIMARY KEY (UserID, Feature)
);

-- The site's settings: one row.
CREATE TABLE SystemSettings (
    BaseColor VARCHAR(20) NOT NULL
);

INSERT INTO SystemSettings (BaseColor) VALUES ('#2b579a');
