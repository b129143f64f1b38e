-- Schema of Configuracion.mdb (an SQLite file here). Dates are ISO text (yyyy-mm-dd).
CREATE TABLE configuracion (disco TEXT, procesador TEXT, idioma TEXT, ancho REAL, alto REAL);
INSERT INTO configuracion (disco, procesador, idioma) VALUES ('', '', 'Español');
CREATE TABLE varempresa (desEmp TEXT, inicioejercicio INTEGER);
CREATE TABLE traducciones (idioma TEXT, texto TEXT, traduccion TEXT);
CREATE TABLE configemail (usuario TEXT, clave TEXT, hospedado TEXT);
CREATE TABLE configservidor (Servidor TEXT);
CREATE TABLE emails_credenciales (numColab TEXT, password TEXT, direcEmisor TEXT);
CREATE TABLE TBL_CorreosUtilizados (correos TEXT, id_usuario TEXT);
-- emailValido holds 'x' for an e-mail marked valid.
CREATE TABLE clientes (codCliPot INTEGER PRIMARY KEY, nombre TEXT, apellidos TEXT, email TEXT, emailValido TEXT,
                       cp TEXT, TotFacCli REAL, fecName TEXT, visitasCli TEXT);
CREATE TABLE visitas (codCliVis INTEGER, fecVisita TEXT);
