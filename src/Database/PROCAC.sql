-- PROCAC: duty rosters (guardias), their lawyers and assistances.
-- Used by: MelviNex/FormListasGuardias.cs, FormListasLetradosPartido.Designer.cs,
-- FormListasTrimestre.Busqueda.cs, ListasGuardiasTodos.cs, FormColegiadosBusca.cs, FormAltaAsist.cs,
-- FormAltaAsistWeb.cs, FormPeticionesNIEInternet.Aprobacion.cs, PeticionesNIEInternet.Aprobacion.cs, the typed data
-- set DataSetProcac (tblPartidos, tblJurisdiccion) and the service's ExecSqlWs (unprefixed tables).
-- An "integer PRIMARY KEY" column is an identity column.
CREATE TABLE tblPartidos (idPartidos integer PRIMARY KEY, strPartidos varchar(5),
  strNombre varchar(50));
CREATE TABLE tblJurisdiccion (idJurisdiccion integer PRIMARY KEY, strNombre varchar(50));
CREATE TABLE tblTurnoEspecializado (idTurnoEspecializado integer PRIMARY KEY,
  strDescripcion varchar(100));
CREATE TABLE tblPartidosCyrobex (idPartidosCyrobex integer PRIMARY KEY,
  strPartidoCyrobex varchar(10), strNombre varchar(100), idPartidos int, idTurnoEspecializado int,
  blnPagaGuardia bit, blnSedeGeneraLista bit, intNumeroGuardias int);
CREATE TABLE tblGuardiasCabecera (idGuardiasCabecera integer PRIMARY KEY, blnPublicado bit);
CREATE TABLE tblGuardias (idGuardias integer PRIMARY KEY, idGuardiasCabecera int, idPartidos int,
  strPartidoCyrobex varchar(10), strAnoMes varchar(6), dtmFecha datetime, idLetrado int,
  intSecuencia int, intLetradoSustituido int, intContadorAsistencias int,
  dtmFechaLiquidacion datetime);
CREATE TABLE tblGuardiasLetrados (idGuardiasLetrados integer PRIMARY KEY,
  strPartidoCyrobex varchar(10), intSecuencia int, idLetrado int, strTelefono varchar(20),
  strMovil varchar(20), blnAgosto bit, intContAsistencias int, intContRechazadasTelefono int,
  intContRechazadas int, dtmFechaAlta datetime);
CREATE TABLE tblGuardiasAsistencias (idGuardiasAsistencias integer PRIMARY KEY, idGuardias int,
  strApellido1 varchar(50), strApellido2 varchar(50), strNombre varchar(50),
  strEspecialidad varchar(50), strSexo varchar(1), strLugar varchar(1), strTDNI varchar(2),
  strDNI varchar(15), strObservaciones varchar(500), dtmFechaAlta datetime, strNIE varchar(20),
  strPDFNIE varchar(200), fechadealta datetime);
CREATE TABLE tblGuardiasAsistenciasNIE (idGuardiasAsistenciasNIE integer PRIMARY KEY,
  idGuardias int, idGuardiasAsistencias int, strNIE varchar(20), dtmFecha datetime, Numero int);
CREATE TABLE tblGuardiasAsistenciasWeb (idGuardiasAsistenciasWeb integer PRIMARY KEY,
  idGuardiasWeb int, strApellido1 varchar(50), strApellido2 varchar(50), strNombre varchar(50),
  strEspecialidad varchar(50), strSexo varchar(1), strLugar varchar(1), strTDNI varchar(2),
  strDNI varchar(15), strObservaciones varchar(500));

-- A district's id is its code, as the requests name it (PARTIDO).
INSERT INTO tblPartidos (idPartidos, strPartidos, strNombre) VALUES (9, '9', 'ALGECIRAS');
INSERT INTO tblPartidos (idPartidos, strPartidos, strNombre) VALUES (14, '14', 'LA LINEA');
INSERT INTO tblPartidos (idPartidos, strPartidos, strNombre) VALUES (1, '1', 'ARCOS');
INSERT INTO tblJurisdiccion (strNombre) VALUES ('PENAL');
INSERT INTO tblJurisdiccion (strNombre) VALUES ('CIVIL');
INSERT INTO tblJurisdiccion (strNombre) VALUES ('EXTRANJERIA');
INSERT INTO tblTurnoEspecializado (strDescripcion) VALUES ('GUARDIA GENERAL');
INSERT INTO tblTurnoEspecializado (strDescripcion) VALUES ('VIOLENCIA DE GENERO');
INSERT INTO tblPartidosCyrobex (strPartidoCyrobex, strNombre, idPartidos, idTurnoEspecializado,
  blnPagaGuardia, blnSedeGeneraLista, intNumeroGuardias) VALUES ('9', 'ALGECIRAS GUARDIA', 9, 1, 1, 1, 1);
INSERT INTO tblPartidosCyrobex (strPartidoCyrobex, strNombre, idPartidos, idTurnoEspecializado,
  blnPagaGuardia, blnSedeGeneraLista, intNumeroGuardias) VALUES ('9VG', 'ALGECIRAS VIOLENCIA', 9, 2, 1, 1, 1);
INSERT INTO tblPartidosCyrobex (strPartidoCyrobex, strNombre, idPartidos, idTurnoEspecializado,
  blnPagaGuardia, blnSedeGeneraLista, intNumeroGuardias) VALUES ('14', 'LA LINEA GUARDIA', 14, 1, 1, 1, 1);
INSERT INTO tblGuardiasCabecera (blnPublicado) VALUES (1);
INSERT INTO tblGuardiasLetrados (strPartidoCyrobex, intSecuencia, idLetrado, strTelefono, strMovil,
  blnAgosto, intContAsistencias, intContRechazadasTelefono, intContRechazadas, dtmFechaAlta)
  VALUES ('9', 1, 101, '956000101', '600000101', 0, 1, 0, 0, '2026-01-01');
INSERT INTO tblGuardiasLetrados (strPartidoCyrobex, intSecuencia, idLetrado, strTelefono, strMovil,
  blnAgosto, intContAsistencias, intContRechazadasTelefono, intContRechazadas, dtmFechaAlta)
  VALUES ('9', 2, 102, '956000102', '600000102', 0, 0, 0, 0, '2026-01-01');
INSERT INTO tblGuardiasLetrados (strPartidoCyrobex, intSecuencia, idLetrado, strTelefono, strMovil,
  blnAgosto, intContAsistencias, intContRechazadasTelefono, intContRechazadas, dtmFechaAlta)
  VALUES ('14', 1, 102, '956000102', '600000102', 0, 0, 0, 0, '2026-01-01');
INSERT INTO tblGuardias (idGuardiasCabecera, idPartidos, strPartidoCyrobex, strAnoMes, dtmFecha,
  idLetrado, intSecuencia, intLetradoSustituido, intContadorAsistencias)
  VALUES (1, 9, '9', '202612', '2026-12-01', 101, 1, 0, 1);
INSERT INTO tblGuardias (idGuardiasCabecera, idPartidos, strPartidoCyrobex, strAnoMes, dtmFecha,
  idLetrado, intSecuencia, intLetradoSustituido, intContadorAsistencias)
  VALUES (1, 9, '9', '202612', '2026-12-02', 102, 2, 0, 0);
INSERT INTO tblGuardiasAsistencias (idGuardias, strApellido1, strApellido2, strNombre,
  strEspecialidad, strSexo, strLugar, strTDNI, strDNI, strObservaciones, dtmFechaAlta)
  VALUES (1, 'SANZ', 'LOPEZ', 'CARLOS', 'P', 'H', 'J', 'D', '66666666Q', '', '2026-12-01');
-- La Linea's roster by place (14PG, ConnAbog.listaLaLinea): its list, a duty and its assistances.
INSERT INTO tblPartidosCyrobex (strPartidoCyrobex, strNombre, idPartidos, idTurnoEspecializado,
  blnPagaGuardia, blnSedeGeneraLista, intNumeroGuardias) VALUES ('14PG', 'LA LINEA POR LUGAR', 14, 1, 1, 1, 1);
INSERT INTO tblGuardiasLetrados (strPartidoCyrobex, intSecuencia, idLetrado, strTelefono, strMovil,
  blnAgosto, intContAsistencias, intContRechazadasTelefono, intContRechazadas, dtmFechaAlta)
  VALUES ('14PG', 1, 103, '956000103', '600000103', 0, 2, 0, 0, '2026-01-01');
INSERT INTO tblGuardias (idGuardiasCabecera, idPartidos, strPartidoCyrobex, strAnoMes, dtmFecha,
  idLetrado, intSecuencia, intLetradoSustituido, intContadorAsistencias)
  VALUES (1, 14, '14PG', '202612', '2026-12-05', 103, 1, 0, 2);
INSERT INTO tblGuardiasAsistencias (idGuardias, strApellido1, strApellido2, strNombre,
  strEspecialidad, strSexo, strLugar, strTDNI, strDNI, strObservaciones, dtmFechaAlta)
  VALUES (3, 'ROMERO', 'VIDAL', 'LUIS', 'G', 'H', 'J', 'D', '99999999R', '', '2026-12-05');
INSERT INTO tblGuardiasAsistencias (idGuardias, strApellido1, strApellido2, strNombre,
  strEspecialidad, strSexo, strLugar, strTDNI, strDNI, strObservaciones, dtmFechaAlta)
  VALUES (3, 'NUÑEZ', 'CANO', 'EVA', 'G', 'M', 'P', 'D', '10000000X', '', '2026-12-05');
-- The same lawyer on La Linea's other duty (14PV) the next day: FormListasTrimestre lists both.
INSERT INTO tblGuardias (idGuardiasCabecera, idPartidos, strPartidoCyrobex, strAnoMes, dtmFecha,
  idLetrado, intSecuencia, intLetradoSustituido, intContadorAsistencias)
  VALUES (1, 14, '14PV', '202612', '2026-12-06', 103, 1, 0, 0);
-- The assistance behind internet request 5 (MORA), on lawyer 102's duty of 2 December.
INSERT INTO tblGuardiasAsistencias (idGuardiasAsistencias, idGuardias, strApellido1, strApellido2,
  strNombre, strEspecialidad, strSexo, strLugar, strTDNI, strDNI, strObservaciones, dtmFechaAlta)
  VALUES (5, 2, 'MORA', 'GIL', 'PABLO', 'G', 'H', 'J', 'D', '88888888Y', '', '2026-12-02');
-- Its NIE, given when the request was made: case number 3, reserved in CABOGADOS3 FASIGNA under
-- the assistance; approving the request fills that case in (request 1's assistance has none).
INSERT INTO tblGuardiasAsistenciasNIE (idGuardias, idGuardiasAsistencias, strNIE, dtmFecha, Numero)
  VALUES (2, 5, '03260000003', '2026-12-04', 3);
