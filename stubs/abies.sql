-- Sample catalogue for the Jet stand-in (stubs/OleDb.vb): a plain SQLite database in place of
-- the library's Access (.mdb) file. sqlite3 abies.mdb < stubs/abies.sql
CREATE TABLE Fondos (IdFondo INTEGER PRIMARY KEY, ISBN TEXT, Titulo TEXT, Autor TEXT, Editorial TEXT, Ciudad TEXT, AnoPub TEXT);
CREATE TABLE Ejemplares (IdEjemplar INTEGER PRIMARY KEY, IdFondo INTEGER, Sig1 TEXT, Sig2 TEXT, Sig3 TEXT, Prestado BOOLEAN);
CREATE TABLE Prestamos (IdEjemplar INTEGER, CodigoLector TEXT, FechaPrestamo DATETIME);
INSERT INTO Fondos VALUES (1, '8420000011', 'Poesía completa', 'Machado, Antonio', 'Alianza', 'Madrid', '1998');
INSERT INTO Fondos VALUES (2, '8420000022', 'Ciencia; historia y mito', 'Ruiz, Ana', 'Ariel', 'Barcelona', '2005');
INSERT INTO Fondos VALUES (3, '8420000033', 'Cuentos', 'Lopez, Luis', 'Anaya', 'Sevilla', '2010');
INSERT INTO Ejemplares VALUES (3, 2, '9', 'RUI', 'cie', 0);
INSERT INTO Ejemplares VALUES (1, 1, '821', 'MAC', 'poe', 0);
INSERT INTO Ejemplares VALUES (4, 3, '82', 'LOP', 'cue', 0);
INSERT INTO Ejemplares VALUES (2, 1, '821', 'MAC', 'poe', 1);
INSERT INTO Prestamos VALUES (2, 'L042', '2026-11-30 00:00:00');
