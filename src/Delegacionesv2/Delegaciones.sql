-- The VB part's local database (Delegaciones.mdb, Access in the original), run by SQLite through
-- the OLE DB stand-in (stubs/OleDb), which creates the file from this script when it is absent.
-- Used by: connabog.vb, FormActualizaTablas.vb (fills the look-up tables from the service),
-- FormAsignaNIE.CargaYGuardado.vb, FormAsignaNIE.PeticionNIE.vb,
-- FormAsignaNIE.ComprobacionYEventos.vb, FormAsignaNIEBusqueda.Carga/Actualizacion/Eventos.vb,
-- Escanear.vb, Representante.vb, buscaCP.vb, buscaJuzgado7.vb.
-- "integer PRIMARY KEY" is an autonumber column. Dates the program writes as text are kept as text.
CREATE TABLE EXPTipo (codigo integer PRIMARY KEY, codigoTipo varchar(10), descripcion varchar(100),
  TipoOrigen int, borrado bit, Departamento varchar(10));
CREATE TABLE FECIVIL (CLAVEUNICA integer PRIMARY KEY, CODIGO varchar(2), TEXTO varchar(50));
CREATE TABLE FPARENTESCO (CLAVEUNICA integer PRIMARY KEY, CODIGO varchar(2), TEXTO varchar(50));
CREATE TABLE FREGIMENECO (CLAVEUNICA integer PRIMARY KEY, CODIGO varchar(2), TEXTO varchar(50));
CREATE TABLE TDNI (CLAVEUNICA integer PRIMARY KEY, CODIGO varchar(2), TEXTO varchar(50));
CREATE TABLE FTRIBUNA (CLAVEUNICA integer PRIMARY KEY, CODIGO varchar(5), NOMBRE varchar(100),
  CIVILPENAL varchar(1), JUEZ varchar(100), POBLACION varchar(50), PARTIDO varchar(5),
  MATERIA varchar(5), JURISDICCION varchar(5), JURIDICCIONTEMISA varchar(5),
  ORGANOJUDICIAL varchar(10), PARTIDOJUDICIALINE int);
CREATE TABLE FMPPOB (CLAVEUNICA integer PRIMARY KEY, POB_COD varchar(5), POB_DES varchar(50),
  CODIGOINE varchar(5), CODPROV varchar(2));
CREATE TABLE FPRESTACIONES (CLAVEUNICA integer PRIMARY KEY, CODIGO varchar(2), NOMBRE varchar(100));
CREATE TABLE FTIPOVIA (CLAVEUNICA integer PRIMARY KEY, Abreviatura varchar(5), CODIGO varchar(5),
  NOMBRE varchar(50));
CREATE TABLE FPAIS_ISO (CLAVEUNICA integer PRIMARY KEY, Codigo varchar(3), NombrePais varchar(100),
  CodigoNumerico varchar(3));
CREATE TABLE FASIGNA (CLAVEUNICA integer PRIMARY KEY, NUMERO int, AUTORIZACION varchar(1),
  FECHA varchar(30), PARTIDO varchar(5), CIVILPENAL varchar(1), DEFENDIDOAPE1 varchar(25),
  DEFENDIDOAPE2 varchar(25), DEFENDIDONOMBRE1 varchar(25), DEFENDIDO varchar(75),
  DEFENDIDOD varchar(76), DEFENDIDOCP varchar(5), DEFENDIDOPROVI varchar(40),
  DEFENDIDOFIJO varchar(20), DEFENDIDOMOVIL varchar(20), DEFENEMAIL varchar(70),
  TIPOENVIO varchar(1), DEFENDIDOTIPODOC varchar(2), DEFENDIDONIF varchar(15), SEXO varchar(1),
  MATERIA varchar(5), JURISDICCION varchar(5), NUMEROPROC varchar(15), LETRADO1 int,
  TRIBUNAL varchar(5), PRETENSION varchar(100), NIG varchar(25), NUMEROAUTOS varchar(25),
  PROCEDIMIE varchar(40), REGIMENECONOMICO varchar(2), ESTADOCIVIL varchar(2), OBSERVA text,
  SITUACION varchar(5), MENOR varchar(1), VIOLENCIA varchar(5), NACIONALIDAD varchar(3),
  PAIS varchar(5));
CREATE TABLE FASIGNAFAMILIARES (CLAVEUNICA integer PRIMARY KEY, NUMERO int, TDNI varchar(2),
  DNI varchar(15), APE1 varchar(25), APE2 varchar(25), NOMBRE varchar(25), PARENTESCO varchar(2));
CREATE TABLE FASIGNAPAREJA (CLAVEUNICA integer PRIMARY KEY, NUMERO int, TDNI varchar(2),
  DNI varchar(15), APE1 varchar(25), APE2 varchar(25), NOMBRE varchar(25), PARENTESCO varchar(2));
CREATE TABLE FASIGNAREPRESENTANTELEGAL (CLAVEUNICA integer PRIMARY KEY, NUMERO int, TDNI varchar(2),
  DNI varchar(15), APE1 varchar(25), APE2 varchar(25), NOMBRE varchar(25), PARENTESCO varchar(2));
CREATE TABLE FASIGNA_ENVIO (CLAVEUNICA integer PRIMARY KEY, NUMERO int, NIE varchar(20),
  ENVIOFECHA varchar(30), NUMEROLOCAL varchar(20), DNI1 varchar(20), DNI2 varchar(20),
  DECLARACION varchar(20), OTROS varchar(20), SENTENCIA varchar(20));

INSERT INTO FPAIS_ISO (Codigo, NombrePais, CodigoNumerico) VALUES ('ESP', 'ESPAÑA', '724');
INSERT INTO FPAIS_ISO (Codigo, NombrePais, CodigoNumerico) VALUES ('MAR', 'MARRUECOS', '504');
INSERT INTO FPAIS_ISO (Codigo, NombrePais, CodigoNumerico) VALUES ('PRT', 'PORTUGAL', '620');
INSERT INTO FPAIS_ISO (Codigo, NombrePais, CodigoNumerico) VALUES ('ROU', 'RUMANIA', '642');
INSERT INTO FPAIS_ISO (Codigo, NombrePais, CodigoNumerico) VALUES ('COL', 'COLOMBIA', '170');
