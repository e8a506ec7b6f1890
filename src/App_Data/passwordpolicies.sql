-- The site's database: user profiles, security administrator roles and password strength policies,
-- with a small seed.
CREATE TABLE UserProfiles (
    UserID varchar(100) PRIMARY KEY,
    StyleSheet varchar(100) NOT NULL
);

CREATE TABLE SecurityAdminRoles (
    UserID varchar(100) NOT NULL REFERENCES UserProfiles (UserID),
    RoleName varchar(100) NOT NULL,
    PRIMARY KEY (UserID, RoleName)
);

CREATE TABLE PasswordStrengthPolicies (
    PasswordStrengthPolicyID serial PRIMARY KEY,
    PolicyName varchar(50) NOT NULL,
    PolicyDescription varchar(255) NOT NULL DEFAULT '',
    MinimumLowerCaseCharacters integer NOT NULL,
    MinimumUpperCaseCharacters integer NOT NULL,
    MinimumNumericCharacters integer NOT NULL,
    MinimumSymbolCharacters integer NOT NULL,
    PreferredPasswordLength integer NOT NULL,
    RequiresUpperAndLowerCase boolean NOT NULL,
    CalculationWeightings varchar(20) NOT NULL,  -- length;numeric;casing;symbol, totalling 100
    PasswordStrengthCompliance integer NOT NULL CHECK (PasswordStrengthCompliance BETWEEN 0 AND 4),
    ComplianceMandatory boolean NOT NULL
);

INSERT INTO UserProfiles (UserID, StyleSheet) VALUES ('secadmin', 'stylesheet-8000.css'), ('plainuser', 'stylesheet-8000.css');
INSERT INTO SecurityAdminRoles (UserID, RoleName) VALUES ('secadmin', 'PS Password Strength Policies');
INSERT INTO PasswordStrengthPolicies (PolicyName, PolicyDescription, MinimumLowerCaseCharacters, MinimumUpperCaseCharacters,
    MinimumNumericCharacters, MinimumSymbolCharacters, PreferredPasswordLength, RequiresUpperAndLowerCase,
    CalculationWeightings, PasswordStrengthCompliance, ComplianceMandatory)
VALUES ('Default Policy', 'Policy for general use', 1, 1, 1, 0, 10, true, '50;15;15;20', 2, false),
       ('High Security Policy', 'Policy for privileged accounts', 2, 2, 2, 2, 16, false, '40;20;20;20', 4, true);
