CREATE TABLE Item (idItem INTEGER, idEtapa INTEGER, Nombre TEXT, TipoCalculo INTEGER, Ficha TEXT, Ejemplo TEXT);
