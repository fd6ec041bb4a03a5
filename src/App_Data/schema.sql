CREATE TABLE IF NOT EXISTS ADDomains (
    ADDomainID INTEGER PRIMARY KEY,
    ADDomainNetBIOS TEXT,
    ADDomainLDAP TEXT,
    FQDN TEXT,
    UserName TEXT,
    Password TEXT,
    DomainControllers TEXT,
    EventLogPrivUserName TEXT,
    EventLogPrivPassword TEXT,
    DomainControllerFQDN TEXT
);

CREATE TABLE IF NOT EXISTS PasswordResetPortalRoles (
    UserID TEXT PRIMARY KEY
);
