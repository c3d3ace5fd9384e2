-- Database 1.0 (BDRecdCump.mdb), with a few example dates. Off Windows the programs open it as
-- an SQLite file: sqlite3 BDRecdCump.mdb < BDRecdCump.sql
-- Its Datos has 4 rows; rcUpdateBD2 adds a fifth once the dates have been copied.
CREATE TABLE Datos (Id INTEGER PRIMARY KEY, TipoDato TEXT, Dato TEXT);
INSERT INTO Datos (TipoDato, Dato) VALUES
    ('Tiempo1', '3'),
    ('Tiempo2', '3'),
    ('Bienvenida', 'True'),
    ('VersionBD', '1.0');
CREATE TABLE Fechas (Id INTEGER PRIMARY KEY, Tipo TEXT, Grupo TEXT, Parentesco TEXT, Nombre TEXT,
    Fecha TEXT, Comentario TEXT, Dia INTEGER, Mes INTEGER, Año INTEGER);
INSERT INTO Fechas (Tipo, Grupo, Parentesco, Nombre, Fecha, Comentario, Dia, Mes, Año) VALUES
    ('cumpleaños', 'Familia', 'hermana', 'Ana', '15/03/1985', 'Le gustan los libros', 15, 3, 1985),
    ('cumpleaños', 'Familia', 'padre', 'José', '02/01/1955', '', 2, 1, 1955),
    ('cumpleaños', 'Amigos', 'amigo', 'Luis', '28/09/1990', '', 28, 9, 1990);
