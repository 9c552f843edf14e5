-- DBConfig.mdb: shared settings, read with SELECT Valore FROM Config WHERE Campo = ?
CREATE TABLE Config (
    Campo            VARCHAR(50)  NOT NULL COLLATE NOCASE PRIMARY KEY CHECK (length(Campo) <= 50),
    Valore           VARCHAR(255) CHECK (length(Valore) <= 255)
);
-- Report header lines, read by the main window at start.
INSERT INTO Config (Campo, Valore) VALUES ('CLIENTE_IntestazioneR1', '');
INSERT INTO Config (Campo, Valore) VALUES ('CLIENTE_IntestazioneR2', '');
INSERT INTO Config (Campo, Valore) VALUES ('CLIENTE_IntestazioneR3', '');
