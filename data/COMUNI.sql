-- COMUNI for the SQL Server stand-in (stubs/SqlServer): Citta as a char(40) holds it, padded to 40.
CREATE TABLE COMUNI (Cap TEXT COLLATE NOCASE, Citta TEXT COLLATE NOCASE, Pr TEXT COLLATE NOCASE);
INSERT INTO COMUNI (Cap, Citta, Pr) VALUES
 ('93100', 'CALTANISSETTA', 'CL'),
 ('93012', 'GELA', 'CL'),
 ('93017', 'SAN CATALDO', 'CL'),
 ('93010', 'BOMPENSIERE', 'CL'),
 ('93010', 'CAMPOFRANCO', 'CL'),
 ('90100', 'PALERMO', 'PA');
UPDATE COMUNI SET Citta = substr(Citta || '                                        ', 1, 40);
