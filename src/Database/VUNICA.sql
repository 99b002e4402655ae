-- VUNICA: the single window's record of NIE files made from assistances.
-- Used by: MelviNex/FormPeticionesNIEInternet.Aprobacion.cs, PeticionesNIEInternet.Aprobacion.cs (Vunica.dbo.ASIGNANIE).
CREATE TABLE ASIGNANIE (CLAVEUNICA integer PRIMARY KEY, NIE varchar(20), NumeroFAsigna int,
  Fecha_NIE datetime, Fecha_Asistencia datetime, Tabla varchar(50), CLAVETabla int,
  PDF varchar(200));
