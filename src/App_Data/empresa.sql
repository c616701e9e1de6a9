CREATE TABLE empresa (
    idempresa INTEGER PRIMARY KEY,
    nombre TEXT NOT NULL,
    telefono TEXT,
    fax TEXT,
    direccion TEXT,
    correo TEXT,
    eslogan TEXT
);
