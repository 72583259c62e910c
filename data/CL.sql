-- CL.dll: the municipality's registry (SQLite, opened through stubs/OleDb). A fiscal code may stand twice.
CREATE TABLE AnagraficheCL (CC INTEGER PRIMARY KEY, CodiceFiscale TEXT COLLATE NOCASE, Nominativo TEXT COLLATE NOCASE, Sesso TEXT COLLATE NOCASE, NatoIL TEXT COLLATE NOCASE, NatoA TEXT COLLATE NOCASE, Localita TEXT COLLATE NOCASE, Indirizzo TEXT COLLATE NOCASE);
