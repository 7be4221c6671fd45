CREATE TABLE Clientes (
    Id INTEGER PRIMARY KEY,
    Nome TEXT,
    Email TEXT,
    Cidade TEXT
);
