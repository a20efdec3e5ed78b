-- The program's database. Columns keep the order in which the forms read them by position.
CREATE TABLE Maquinas (Id_PC TEXT PRIMARY KEY);
CREATE TABLE Usuarios (Cod_User TEXT PRIMARY KEY, Nombre TEXT, Apellido TEXT, Fech_Nac DATE, Edad INTEGER, Email TEXT, Observacion TEXT);
CREATE TABLE Alquiler (Cod_User TEXT, Id_PC TEXT, H_Inicio TEXT, H_Final TEXT, Fecha DATE, Importe DOUBLE);
CREATE TABLE Itms_otros_Ing (Cod_Tipo_ing INTEGER PRIMARY KEY, Nombre TEXT);
CREATE TABLE OtrosIngDiarios (Cod_Tipo_ing INTEGER, Cod_User TEXT, Fecha DATE, Cantidad INTEGER, Total DOUBLE);
CREATE TABLE Egresos (Cod_Items INTEGER PRIMARY KEY AUTOINCREMENT, Fecha DATE, Concepto TEXT, Cantidad DOUBLE);
INSERT INTO Maquinas VALUES ('PC01');
INSERT INTO Maquinas VALUES ('PC02');
INSERT INTO Maquinas VALUES ('PC03');
INSERT INTO Maquinas VALUES ('PC04');
INSERT INTO Maquinas VALUES ('PC05');
INSERT INTO Itms_otros_Ing VALUES (1, 'Impresiones');
INSERT INTO Itms_otros_Ing VALUES (2, 'Copias');
INSERT INTO Itms_otros_Ing VALUES (3, 'Quemado de CD');
INSERT INTO Itms_otros_Ing VALUES (4, 'Escaneo');
