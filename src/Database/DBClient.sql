-- DBClient.mdb: settings of this workstation, read with SELECT Valore FROM Config WHERE Campo = ?
CREATE TABLE Config (
    Campo            VARCHAR(50)  NOT NULL COLLATE NOCASE PRIMARY KEY CHECK (length(Campo) <= 50),
    Valore           VARCHAR(255) CHECK (length(Valore) <= 255)
);
-- Mail server, read by the main window at start.
INSERT INTO Config (Campo, Valore) VALUES ('SMTP_Server', 'localhost');
INSERT INTO Config (Campo, Valore) VALUES ('SMTP_ServerPort', '25');
