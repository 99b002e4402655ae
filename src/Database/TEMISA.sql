-- TEMISA: look-up tables of the courts' data exchange (document types, procedural parts, ...).
-- Used by: MelviNex/FormNies.Carga.cs (FTIPOIDENTIFICACION) and the typed data set DataSetTEMISA
-- (FTIPOIDENTIFICACION, FPARTEPROCESAL, FTIPOVIA, FPAIS, FNACIONALIDAD) bound in FormNies,
-- FormAltaAsist, FormAltaAsistWeb, FormRepresentante, PeticionesNIEInternet.
CREATE TABLE FTIPOIDENTIFICACION (codigo varchar(5) PRIMARY KEY, descripcion varchar(100),
  GESCOL varchar(2));
CREATE TABLE FPARTEPROCESAL (codigo int PRIMARY KEY, descripcion varchar(100));
CREATE TABLE FTIPOVIA (CODIGO varchar(5) PRIMARY KEY, Abreviatura varchar(5), NOMBRE varchar(50));
CREATE TABLE FPAIS (codigo varchar(5) PRIMARY KEY, descripcion varchar(100));
CREATE TABLE FNACIONALIDAD (codigo varchar(5) PRIMARY KEY, descripcion varchar(100));

INSERT INTO FTIPOIDENTIFICACION (codigo, descripcion, GESCOL) VALUES ('NIF', 'DNI/NIF', 'D');
INSERT INTO FTIPOIDENTIFICACION (codigo, descripcion, GESCOL) VALUES ('NIE', 'NIE', 'N');
INSERT INTO FTIPOIDENTIFICACION (codigo, descripcion, GESCOL) VALUES ('PAS', 'PASAPORTE', 'P');
INSERT INTO FPARTEPROCESAL (codigo, descripcion) VALUES (1, 'DEMANDANTE');
INSERT INTO FPARTEPROCESAL (codigo, descripcion) VALUES (2, 'DEMANDADO');
INSERT INTO FPARTEPROCESAL (codigo, descripcion) VALUES (3, 'INVESTIGADO');
INSERT INTO FTIPOVIA (CODIGO, Abreviatura, NOMBRE) VALUES ('1', 'CL', 'CALLE');
INSERT INTO FTIPOVIA (CODIGO, Abreviatura, NOMBRE) VALUES ('2', 'AV', 'AVENIDA');
INSERT INTO FTIPOVIA (CODIGO, Abreviatura, NOMBRE) VALUES ('3', 'PZ', 'PLAZA');
INSERT INTO FPAIS (codigo, descripcion) VALUES ('ESP', 'ESPAÑA');
INSERT INTO FPAIS (codigo, descripcion) VALUES ('MAR', 'MARRUECOS');
INSERT INTO FNACIONALIDAD (codigo, descripcion) VALUES ('ESP', 'ESPAÑOLA');
INSERT INTO FNACIONALIDAD (codigo, descripcion) VALUES ('MAR', 'MARROQUI');
