-- DBArchCartelle.mdb: the archive (a SQLite file under the Jet name, opened through stubs/OleDb).
-- Columns, types and sizes follow the typed datasets (ds*.Designer.vb) and DBDataSource's parameters.
-- IDs are autonumbers. Text compares and sorts without regard to case, as in Jet, and Jet's
-- Text(n) sizes are enforced. Dates are stored as text 'yyyy-MM-dd HH:mm:ss'.

CREATE TABLE Paziente (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    Cognome          VARCHAR(30)  COLLATE NOCASE CHECK (length(Cognome) <= 30),
    Nome             VARCHAR(30)  COLLATE NOCASE CHECK (length(Nome) <= 30),
    DataNascita      DATETIME,
    Sesso            VARCHAR(1)   COLLATE NOCASE CHECK (length(Sesso) <= 1),
    ComuneNascita    VARCHAR(50)  COLLATE NOCASE CHECK (length(ComuneNascita) <= 50),
    Indirizzo        VARCHAR(255) COLLATE NOCASE CHECK (length(Indirizzo) <= 255),
    CAP              VARCHAR(5)   COLLATE NOCASE CHECK (length(CAP) <= 5),
    Citta            VARCHAR(50)  COLLATE NOCASE CHECK (length(Citta) <= 50),
    Provincia        VARCHAR(2)   COLLATE NOCASE CHECK (length(Provincia) <= 2),
    Telefono1        VARCHAR(20)  COLLATE NOCASE CHECK (length(Telefono1) <= 20),
    Telefono2        VARCHAR(20)  COLLATE NOCASE CHECK (length(Telefono2) <= 20),
    Telefono3        VARCHAR(20)  COLLATE NOCASE CHECK (length(Telefono3) <= 20),
    Cellulare1       VARCHAR(20)  COLLATE NOCASE CHECK (length(Cellulare1) <= 20),
    Fax              VARCHAR(20)  COLLATE NOCASE CHECK (length(Fax) <= 20),
    EMail            VARCHAR(255) COLLATE NOCASE CHECK (length(EMail) <= 255),
    Lock_IDUsers     INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

CREATE TABLE Paziente_Cartella (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    IDPaziente       INT,
    Cartella_Numero  VARCHAR(10)  COLLATE NOCASE CHECK (length(Cartella_Numero) <= 10),
    Note             TEXT         COLLATE NOCASE,
    Lock_IDUsers     INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

CREATE TABLE Paziente_Ricovero (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    IDPaziente       INT,
    IDCartella       INT,
    IDPrimariato     INT,
    IDRegime         INT,
    Ricovero_Numero  VARCHAR(10)  COLLATE NOCASE CHECK (length(Ricovero_Numero) <= 10),
    DataAccettazione DATETIME,
    DataDimissione   DATETIME,
    Trasferito       TEXT         COLLATE NOCASE,
    Diagnosi         TEXT         COLLATE NOCASE,
    Lock_IDUsers     INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

CREATE TABLE Paziente_Richiesta (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    IDPaziente       INT,
    IDCartella       INT,
    IDRicovero       INT,
    IDTipoRichiesta  INT,
    DataRichiesta    DATETIME,
    DataUltimata     DATETIME,
    DataConsegna     DATETIME,
    DataRestituzione DATETIME,
    NumeroCopie      INT,
    Bolla_Data       DATETIME,
    Bolla_Numero     VARCHAR(20)  COLLATE NOCASE DEFAULT '' CHECK (length(Bolla_Numero) <= 20),
    Richiedente      TEXT         COLLATE NOCASE,
    Consegnata       TEXT         COLLATE NOCASE,
    Spedita          BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Delega           BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Lock_IDUsers     INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

CREATE TABLE Personale (
    ID                     INTEGER PRIMARY KEY AUTOINCREMENT,
    Account                INT DEFAULT 0,
    Titolo                 VARCHAR(10)  COLLATE NOCASE CHECK (length(Titolo) <= 10),
    Nominativo             VARCHAR(50)  COLLATE NOCASE CHECK (length(Nominativo) <= 50),
    Area                   SMALLINT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Ruolo                  SMALLINT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Autorizzazione         SMALLINT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Username               VARCHAR(50)  COLLATE NOCASE CHECK (length(Username) <= 50),
    Password               VARCHAR(50)  CHECK (length(Password) <= 50),
    Password_UC            DATETIME,
    PasswordDispositiva    VARCHAR(50)  CHECK (length(PasswordDispositiva) <= 50),
    PasswordDispositiva_UC DATETIME,
    PasswordSalt           VARCHAR(50)  CHECK (length(PasswordSalt) <= 50),
    Indirizzo              VARCHAR(255) COLLATE NOCASE CHECK (length(Indirizzo) <= 255),
    CAP                    VARCHAR(5)   COLLATE NOCASE CHECK (length(CAP) <= 5),
    Citta                  VARCHAR(50)  COLLATE NOCASE CHECK (length(Citta) <= 50),
    Provincia              VARCHAR(2)   COLLATE NOCASE CHECK (length(Provincia) <= 2),
    Telefono1              VARCHAR(20)  COLLATE NOCASE CHECK (length(Telefono1) <= 20),
    Telefono2              VARCHAR(20)  COLLATE NOCASE CHECK (length(Telefono2) <= 20),
    Telefono3              VARCHAR(20)  COLLATE NOCASE CHECK (length(Telefono3) <= 20),
    Cellulare1             VARCHAR(20)  COLLATE NOCASE CHECK (length(Cellulare1) <= 20),
    Fax                    VARCHAR(20)  COLLATE NOCASE CHECK (length(Fax) <= 20),
    EMail                  VARCHAR(255) COLLATE NOCASE CHECK (length(EMail) <= 255),
    Lock_IDUsers           INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Lock_DateTime          DATETIME,
    IDUsersCreate          INT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DataCreate             DATETIME,
    IDUsers                INT,
    DataUM                 DATETIME
);

CREATE TABLE LTPrimariato (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice           VARCHAR(10)  COLLATE NOCASE CHECK (length(Codice) <= 10),
    Descrizione      VARCHAR(255) COLLATE NOCASE CHECK (length(Descrizione) <= 255),
    Lock_IDUsers     INT DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

CREATE TABLE LTRegime (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice           VARCHAR(10)  COLLATE NOCASE CHECK (length(Codice) <= 10),
    Descrizione      VARCHAR(255) COLLATE NOCASE CHECK (length(Descrizione) <= 255),
    Lock_IDUsers     INT DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

CREATE TABLE LTTipoRichiesta (
    ID               INTEGER PRIMARY KEY AUTOINCREMENT,
    Codice           VARCHAR(10)  COLLATE NOCASE CHECK (length(Codice) <= 10),
    Descrizione      VARCHAR(255) COLLATE NOCASE CHECK (length(Descrizione) <= 255),
    Lock_IDUsers     INT DEFAULT 0,
    Lock_DateTime    DATETIME,
    IDUsersCreate    INT,
    DataCreate       DATETIME,
    IDUsers          INT,
    DataUM           DATETIME
);

-- Counters (GeneraContatore), e.g. Campo 'CARTELLA', Valore '0000000041'.
CREATE TABLE Codice (
    Campo            VARCHAR(50)  NOT NULL COLLATE NOCASE PRIMARY KEY CHECK (length(Campo) <= 50),
    Valore           VARCHAR(50)  CHECK (length(Valore) <= 50)
);

-- Saved queries, run by name with CommandType.StoredProcedure (Users.SetPassword).
-- SQLText is Jet SQL: the OleDb stand-in rewrites it like any other command.
CREATE TABLE SavedQuery (
    Name             VARCHAR(64)  NOT NULL COLLATE NOCASE PRIMARY KEY,
    SQLText          TEXT         NOT NULL
);
INSERT INTO SavedQuery (Name, SQLText) VALUES ('spPassword_Change',
    'UPDATE Personale SET [Password] = [@Password], Password_UC = [@Password_UC] WHERE ID = [@ID];');
INSERT INTO SavedQuery (Name, SQLText) VALUES ('spPassword_ChangeDispositiva',
    'UPDATE Personale SET PasswordDispositiva = [@Password], PasswordDispositiva_UC = [@Password_UC] WHERE ID = [@ID];');
