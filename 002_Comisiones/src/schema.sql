CREATE TABLE UsuariosTpv (codUsuario INTEGER, IdiomaU TEXT);
CREATE TABLE Empleados (codigo TEXT, nombre TEXT, apellidos TEXT, imagen TEXT, color TEXT, codigoCliente TEXT, contraseña TEXT);
CREATE TABLE HistComXLunas (Codigo TEXT, LunasVidrio DOUBLE, LunasContraMarco DOUBLE, CajaAislante DOUBLE, SepararCamara DOUBLE, TiempoManiobras DOUBLE, ControlesCalidad DOUBLE, Intervalo INTEGER, MaxIntervalo DOUBLE);
CREATE VIEW intervalosComision AS SELECT Codigo AS codigo, LunasVidrio AS Seguro0, MaxIntervalo AS Seguro1, LunasContraMarco AS Seguro0Replace, CajaAislante AS Seguro1Replace, SepararCamara AS Seguro0Raton, ControlesCalidad AS Seguro1Raton, TiempoManiobras AS Seguro0RD FROM HistComXLunas ORDER BY Codigo, Intervalo;
