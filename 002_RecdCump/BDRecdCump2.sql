-- Database 2.0 (BDRecdCump2.mdb). Off Windows the programs open it as an SQLite file, and the
-- build makes it in the output folder from this schema when none is there.
-- Datos is read by position: the rows must stay in this order.
CREATE TABLE Datos (Id INTEGER PRIMARY KEY, TipoDato TEXT, Dato TEXT);
INSERT INTO Datos (TipoDato, Dato) VALUES
    ('Tiempo1', '3'),
    ('Tiempo2', '3'),
    ('Bienvenida', 'True'),
    ('VersionBD', '2.0'),
    ('Idioma', '0'),
    ('EstadoSonidopre', 'On'),
    ('pathSonidopre', ''),
    ('EstadoSonidodf', 'On'),
    ('pathSonidodf', ''),
    ('FormatF', '1'),
    ('MostrarFechas', '1');
CREATE TABLE Fechas (Id INTEGER PRIMARY KEY, Tipo TEXT, Grupo TEXT, Parentesco TEXT, Nombre TEXT,
    Fecha TEXT, Fecha2 TEXT, Comentario TEXT, Dia INTEGER, Mes INTEGER, Año INTEGER,
    sexoE TEXT, sexoV TEXT, Nidioma INTEGER);
