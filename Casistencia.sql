-- The attendance database for SQLite, in the plainest form the forms' SQL needs.
-- The inserts give no column list, so the columns stand in the order the forms write them.
CREATE TABLE Lectores (Nombre TEXT COLLATE NOCASE, ReaderId INTEGER, Conexion TEXT, PCom TEXT, IP TEXT, Puerto TEXT, Tipo INTEGER);
CREATE TABLE Checadas (Fecha TEXT, ReaderId INTEGER, Hora TEXT);
CREATE TABLE Listado1 (Fecha TEXT, ReaderId INTEGER, Hora TEXT);
CREATE TABLE Checadas_error (Fecha TEXT, ReaderId INTEGER, Hora TEXT);
