-- REGES: the entry and exit register (documents scanned and sent), its offices and departments.
-- Used by: MelviNex/FormNies.2.cs, FormDesigna.cs, FormPeticionesNIEInternet.2.cs,
-- PeticionesNIEInternet.2.cs, ConnReeges.cs, CYROBEXProc.cs, Delegacionesv2/CYROBEXProc.vb and
-- the SOAP services (UploadFileEnt*, EnviarArichivoPdf, ActualizaTablas EXTTIPO).
-- An "integer PRIMARY KEY" column is an identity column.
CREATE TABLE RegistroEntradaFicha (CLAVEUNICA integer PRIMARY KEY, NumeroRegistro varchar(20),
  FechaCaptura varchar(30), OficinaEnt int, DepEnt int, TipoDocumento int, Origen int,
  EstadoElv varchar(10), Seguridad int, TipoOrigen int, TipoFichero int, TipoRemitente int,
  Destino varchar(100), Ncoleg int, DNI varchar(15), NEXPNIE varchar(20), ApeNom varchar(150),
  OrganoEnt varchar(20), NombreOrgano varchar(150), Fecha datetime, Fichero varchar(200),
  Resumen varchar(500), Anio int, ProgEntrada varchar(50), USER_REG varchar(50));
CREATE TABLE RegistroSalidaFicha (CLAVEUNICA integer PRIMARY KEY, NumeroRegistro varchar(20),
  FechaCaptura varchar(30), TipoDocumento varchar(10), DNI varchar(15), ApeNom varchar(150),
  EXPNIE varchar(20), FICHERO varchar(200), RESUMEN varchar(500), ANIO int);
CREATE TABLE EXPTipo (codigo integer PRIMARY KEY, codigoTipo varchar(10), descripcion varchar(100),
  TipoOrigen int, borrado bit, Departamento varchar(10));
CREATE TABLE departamentos (codigo varchar(10) PRIMARY KEY, descripcion varchar(100),
  GrupoDatos varchar(10));
CREATE TABLE Oficina (codigo varchar(10) PRIMARY KEY, descripcion varchar(100));
CREATE TABLE usuarios (usuario varchar(50) PRIMARY KEY, nombre varchar(100), dni varchar(15),
  seguridad int, codigoOficina varchar(10), codigoDepartamento varchar(10));

INSERT INTO departamentos (codigo, descripcion, GrupoDatos) VALUES ('1', 'TURNO DE OFICIO', '1');
INSERT INTO Oficina (codigo, descripcion) VALUES ('1', 'SEDE CENTRAL');
INSERT INTO EXPTipo (codigoTipo, descripcion, TipoOrigen, borrado, Departamento)
  VALUES ('DNI', 'DOCUMENTO DE IDENTIDAD', 1, 0, '1');
INSERT INTO EXPTipo (codigoTipo, descripcion, TipoOrigen, borrado, Departamento)
  VALUES ('DEC', 'DECLARACION', 1, 0, '1');
INSERT INTO EXPTipo (codigoTipo, descripcion, TipoOrigen, borrado, Departamento)
  VALUES ('SEN', 'SENTENCIA', 1, 0, '1');
INSERT INTO RegistroEntradaFicha (NumeroRegistro, FechaCaptura, OficinaEnt, DepEnt, TipoDocumento,
  Origen, TipoOrigen, Ncoleg, DNI, NEXPNIE, ApeNom, Fecha, Fichero, Resumen, Anio)
  VALUES ('E-1/2026', '2026-12-01', 1, 1, 1, 1, 1, 101, '66666666Q', '', 'SANZ LOPEZ, CARLOS',
  '2026-12-01', 'peticion1.pdf', 'SOLICITUD NIE INTERNET', 2026);
INSERT INTO RegistroEntradaFicha (NumeroRegistro, FechaCaptura, OficinaEnt, DepEnt, TipoDocumento,
  Origen, TipoOrigen, Ncoleg, DNI, NEXPNIE, ApeNom, Fecha, Fichero, Resumen, Anio)
  VALUES ('E-2/2026', '2026-12-03', 1, 1, 1, 1, 1, 103, '77777777B', '', 'VEGA RAMOS, ANA',
  '2026-12-03', 'peticion2.pdf', 'SOLICITUD NIE INTERNET', 2026);
