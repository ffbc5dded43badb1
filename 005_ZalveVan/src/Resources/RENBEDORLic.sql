-- The template of the licence database RENBEDORLic.fgd (My.Resources.RENBEDORLic), which the build
-- makes with sqlite3: the tables that 005's SQL reads and writes, each with its key for the command
-- builder, and no rows (it holds no licence). Off Windows it is read through stubs/JetOleDb.
CREATE TABLE staLizenzen (
    IDLizenzen TEXT PRIMARY KEY,
    Lizenznummer INTEGER,
    Name TEXT,
    Ort TEXT,
    Lizenzkey TEXT,
    Registrierung TEXT,
    Freischaltung TEXT,
    LizenzkeyZusatz TEXT,
    FreischaltungAm DATETIME,
    IDLizenztyp INTEGER,
    IDLizenzart INTEGER,
    IDINTProduktgruppe INTEGER,
    strWert1 TEXT,
    Aenderung DATETIME
);

CREATE TABLE vgProxy (
    IDProxy TEXT PRIMARY KEY,
    ProxyServer TEXT,
    ProxyUser TEXT,
    ProxyPassword TEXT,
    ProxyDomain TEXT,
    ProxyAuthType INTEGER
);

CREATE TABLE proDruck (
    IDDruckProt TEXT PRIMARY KEY,
    Prot TEXT
);
