/*
 * Maps rows of the FASIGNA SQL Server table to in-memory objects with one typed property per
 * column, and reads and writes them through ADO.NET data adapters. Tabla and Buscar query the
 * table, and row2FASIGNAClase turns a DataRow into an instance. The write methods Actualizar,
 * Crear and Borrar load the target rows into a DataTable and let SqlCommandBuilder generate the
 * UPDATE, INSERT or DELETE that Update sends; FASIGNAClase2Row copies an instance back into a row.
 * Text properties keep what is assigned and apply a fixed width only when read, and two indexers
 * expose every field as text, by position or by column name. All database access shares one static
 * connection string, which one constructor replaces for the whole process.
 */
using System;
using System.Text;
using System.Data.SqlClient;
using System.Data;

/// <summary>
/// Each instance holds one record in memory and touches the database only when Actualizar, Crear or
/// Borrar is called on it; the static members never depend on any instance state except the shared
/// connection string.
/// </summary>
public class FASIGNAClase
{

    /// <summary>
    /// Static, so every instance and every static method use this one value. It is read from the
    /// CABOGADOS3 configuration entry when the type is first used; if that entry is absent, the
    /// ConnectionStrings lookup returns null and type initialization fails with an exception. The
    /// FASIGNAClase(string) constructor overwrites it for everything that runs afterwards.
    /// </summary>
    static string cadenaConexion = System.Configuration.ConfigurationManager.ConnectionStrings["CABOGADOS3"].ConnectionString;

    /// <summary>
    /// Used by Tabla() and by Crear, which loads the whole table with it before adding a row;
    /// changing it changes both.
    /// </summary>
    public static string CadenaSelect =  "SELECT * FROM FASIGNA";

	/// <summary>
	/// Record key: Actualizar() and Borrar() build their WHERE clause from it, but FASIGNAClase2Row
	/// never writes it back into a row, so it identifies a record without ever being saved as data.
	/// </summary>
	private int _CLAVEUNICA;
	private int _NUMERO;
	private System.DateTime _FECHA;
	private string _PARTIDO;
	private string _MATERIA;
	private string _TRIBUNAL;
	private string _NUMEROPROC;
	private int _LETRADO1;
	private int _LETRADO2;
	private string _CODIGOPROC;
	private string _PROCEDIMIE;
	private string _CONTRARIO;
	private string _DEFENDIDO;
	private string _DEFENDIDOD;
	private string _DEFENDIDOCP;
	private string _DEFENDIDOP;
	private string _PENASOLICI;
	/// <summary>
	/// A short, so text parsed into it through the indexers overflows above 32767 and falls back to
	/// 0.
	/// </summary>
	private short _TRASPASADO;
	private System.DateTime _FECHA_ENT;
	private string _REGISTRO;
	private string _CIVILPENAL;
	private string _VIOLENCIA;
	/// <summary>
	/// This field and _OBSERVAINT are the only text fields whose getters return the stored value
	/// untouched, including null.
	/// </summary>
	private string _OBSERVA;
	private string _SITUACION;
	private System.DateTime _FECHASITUACION;
	private System.DateTime _FECHADESIGNA;
	private System.DateTime _FECHAEXPORTAJUNTA;
	private string _ARCHIVADO;
	private System.DateTime _FECHAIMPORTACIONJUNTA;
	private string _APROBADO;
	private string _RESOLUCION;
	private System.DateTime _FECHARESOLUCION;
	private int _LISTADO;
	private string _DEFENDIDONIF;
	private string _DEFENDIDOFIJO;
	private string _DEFENDIDOMOVIL;
	private string _PAIS;
	private int _NLISTADO;
	private int _IDEXP;
	private string _DEFENDIDONOMBRE1;
	private string _DEFENDIDOAPE1;
	private string _DEFENDIDOAPE2;
	private string _JURISDICCION;
	private string _LIBREELECCION;
	private string _SEGUNDAOPINION;
	private string _NIEANTERIOR;
	private string _RENUNCIAHONORARIOS;
	private string _TIPOPROCEDIMIENTO;
	private string _NUMEROAUTOS;
	private string _SITUACIONESPECIAL;
	private string _DEMANDANTE;
	private string _PRETENSION;
	private string _SOCIEDADMERCANTIL;
	private string _MENOR;
	private string _SEXO;
	private System.DateTime _FECHANACIMIENTO;
	private string _NACIONALIDAD;
	private string _ESTADOCIVIL;
	private string _REGIMENECONOMICO;
	private string _AUTORIZACION;
	private string _ARTICULO5;
	private string _DEFENDIDOTIPODOC;
	private string _DEFENDIDOAUTORIZACION;
	private string _DEFENDIDOPROVI;
	private string _NIG;
	private string _OBSERVAINT;
	private string _DEFENEMAIL;
	private string _TIPOENVIO;
	private int _FASINTENDEFCLAVEUNICA;
	private string _TIPOPROPUESTA;
	private string _TIPOVIA;
	private int _NUMEROCALLE;
	private string _LETRA;
	private string _ESCALERA;
	private int _PISO;
	private string _PUERTA;
	private string _OTROS;
	private string _PROVINCIAINE;
	private string _MUNICIPIOINE;
	private string _EnvioComision;
	private string _NOMBREVIA;
	private string _PRESTACIONESTIPO;
	private string _PROPUESTAAJG;
	/// <summary>
	/// Decimal value; text is parsed into it with the current culture's number format.
	/// </summary>
	private decimal _INGRESOS;
	private string _OBSERVAINGRESOS;
	private string _ESTADOEXPTE;
	private string _TURNOESPECIAL;
	private string _TIPOPROCADRIANO;
	private string _ORGANOJUDICIAL;
	private int _NINTFAM;
	private string _PORTAL;
	private string _BLOQUE;

	/// <summary>
	/// Returns at most ancho characters of cadena with surrounding spaces removed. All
	/// width-limited text getters go through it, so the widths passed there are the widths written
	/// to the database by FASIGNAClase2Row.
	/// </summary>
	private string ajustarAncho(string cadena, int ancho)
	{
		// Padding by the full width guarantees the Substring below never runs past the end, even
		// for an empty input; a null cadena concatenates as an empty string, so a null field reads
		// as "".
		StringBuilder espacios = new StringBuilder(new string(' ', ancho));
		// With width 5, "ABC" becomes "ABC     ", is cut to "ABC  " and trimmed to "ABC";
		// "ABCDEFG" is cut to "ABCDE". Leading spaces go too, so "  X" returns "X".
		return (cadena + espacios.ToString()).Substring(0,ancho).Trim();
	}
	
					
	public int CLAVEUNICA
	{
		get
		{
			return _CLAVEUNICA;
		}
		set
		{
			_CLAVEUNICA = value;
		}
	}

	public int NUMERO
	{
		get
		{
			return _NUMERO;
		}
		set
		{
			_NUMERO = value;
		}
	}

	public System.DateTime FECHA
	{
		get
		{
			return _FECHA;
		}
		set
		{
			_FECHA = value;
		}
	}

	/// <summary>
	/// Text properties store whatever is assigned and apply the width only when read, so the
	/// backing field can hold a longer value than the getter reports. FASIGNAClase2Row and
	/// nuevoFASIGNAClase read through the getters, so the cut value is what gets saved.
	/// </summary>
	public string PARTIDO
	{
		get
		{
			return ajustarAncho(_PARTIDO,5);
		}
		set
		{
	_PARTIDO = value;
		}
	}

	public string MATERIA
	{
		get
		{
			return ajustarAncho(_MATERIA,5);
		}
		set
		{
	_MATERIA = value;
		}
	}

	public string TRIBUNAL
	{
		get
		{
			return ajustarAncho(_TRIBUNAL,5);
		}
		set
		{
	_TRIBUNAL = value;
		}
	}

	public string NUMEROPROC
	{
		get
		{
			return ajustarAncho(_NUMEROPROC,15);
		}
		set
		{
			_NUMEROPROC = value;
		}
	}

	public int LETRADO1
	{
		get
		{
			return _LETRADO1;
		}
		set
		{
			_LETRADO1 = value;
		}
	}

	public int LETRADO2
	{
		get
		{
			return _LETRADO2;
		}
		set
		{
			_LETRADO2 = value;
		}
	}

	public string CODIGOPROC
	{
		get
		{
			return ajustarAncho(_CODIGOPROC,4);
		}
		set
		{
	_CODIGOPROC = value;
		}
	}

	public string PROCEDIMIE
	{
		get
		{
			return ajustarAncho(_PROCEDIMIE,40);
		}
		set
		{
			_PROCEDIMIE = value;
		}
	}

	public string CONTRARIO
	{
		get
		{
			return ajustarAncho(_CONTRARIO,50);
		}
		set
		{
			_CONTRARIO = value;
		}
	}

	/// <summary>
	/// Reads at most 75 characters; anything longer assigned here is dropped when the record is
	/// saved.
	/// </summary>
	public string DEFENDIDO
	{
		get
		{
			return ajustarAncho(_DEFENDIDO,75);
		}
		set
		{
			_DEFENDIDO = value;
		}
	}

	public string DEFENDIDOD
	{
		get
		{
			return ajustarAncho(_DEFENDIDOD,76);
		}
		set
		{
	_DEFENDIDOD = value;
		}
	}

	public string DEFENDIDOCP
	{
		get
		{
			return ajustarAncho(_DEFENDIDOCP,5);
		}
		set
		{
			_DEFENDIDOCP = value;
		}
	}

	public string DEFENDIDOP
	{
		get
		{
			return ajustarAncho(_DEFENDIDOP,30);
		}
		set
		{
		   _DEFENDIDOP = value;
		}
	}

	public string PENASOLICI
	{
		get
		{
			return ajustarAncho(_PENASOLICI,50);
		}
		set
		{
			_PENASOLICI = value;
		}
	}

	/// <summary>
	/// No width or trimming applies to numeric and date properties; they return the stored value as
	/// is.
	/// </summary>
	public short TRASPASADO
	{
		get
		{
			return _TRASPASADO;
		}
		set
		{
			_TRASPASADO = value;
		}
	}

	public System.DateTime FECHA_ENT
	{
		get
		{
			return _FECHA_ENT;
		}
		set
		{
			_FECHA_ENT = value;
		}
	}

	public string REGISTRO
	{
		get
		{
			return ajustarAncho(_REGISTRO,11);
		}
		set
		{
			_REGISTRO = value;
		}
	}

	/// <summary>
	/// Width 1: an assigned "XY" reads back, and is saved, as "X".
	/// </summary>
	public string CIVILPENAL
	{
		get
		{
			return ajustarAncho(_CIVILPENAL,1);
		}
		set
		{
			_CIVILPENAL = value;
		}
	}

	public string VIOLENCIA
	{
		get
		{
			return ajustarAncho(_VIOLENCIA,5);
		}
		set
		{
			_VIOLENCIA = value;
		}
	}

	/// <summary>
	/// No width is applied, so this returns null when nothing has been assigned; that is why both
	/// indexers map it with ?? "" instead of calling ToString().
	/// </summary>
	public string OBSERVA
	{
		get
		{
			return _OBSERVA;
		}
		set
		{
			_OBSERVA = value;
		}
	}

	public string SITUACION
	{
		get
		{
			return ajustarAncho(_SITUACION,5);
		}
		set
		{
			_SITUACION = value;
		}
	}

	public System.DateTime FECHASITUACION
	{
		get
		{
			return _FECHASITUACION;
		}
		set
		{
			_FECHASITUACION = value;
		}
	}

	public System.DateTime FECHADESIGNA
	{
		get
		{
			return _FECHADESIGNA;
		}
		set
		{
			_FECHADESIGNA = value;
		}
	}

	public System.DateTime FECHAEXPORTAJUNTA
	{
		get
		{
			return _FECHAEXPORTAJUNTA;
		}
		set
		{
			_FECHAEXPORTAJUNTA = value;
		}
	}

	public string ARCHIVADO
	{
		get
		{
			return  ajustarAncho(_ARCHIVADO,1);
		}
		set
		{
			_ARCHIVADO = value;
		}
	}

	public System.DateTime FECHAIMPORTACIONJUNTA
	{
		get
		{
			return _FECHAIMPORTACIONJUNTA;
		}
		set
		{
			_FECHAIMPORTACIONJUNTA = value;
		}
	}

	public string APROBADO
	{
		get
		{
			return ajustarAncho(_APROBADO,1);
		}
		set
		{
	_APROBADO = value;
		}
	}

	public string RESOLUCION
	{
		get
		{
			return ajustarAncho(_RESOLUCION,50);
		}
		set
		{
			_RESOLUCION = value;
		}
	}

	public System.DateTime FECHARESOLUCION
	{
		get
		{
			return _FECHARESOLUCION;
		}
		set
		{
			_FECHARESOLUCION = value;
		}
	}

	public int LISTADO
	{
		get
		{
			return _LISTADO;
		}
		set
		{
			_LISTADO = value;
		}
	}

	public string DEFENDIDONIF
	{
		get
		{
			return ajustarAncho(_DEFENDIDONIF,15);
		}
		set
		{
	_DEFENDIDONIF = value;
		}
	}

	public string DEFENDIDOFIJO
	{
		get
		{
			return ajustarAncho(_DEFENDIDOFIJO,20);
		}
		set
		{
			_DEFENDIDOFIJO = value;
		}
	}

	public string DEFENDIDOMOVIL
	{
		get
		{
			return ajustarAncho(_DEFENDIDOMOVIL,20);
		}
		set
		{
			_DEFENDIDOMOVIL = value;
		}
	}

	public string PAIS
	{
		get
		{
			return ajustarAncho(_PAIS,5);
		}
		set
		{
	_PAIS = value;
		}
	}

	public int NLISTADO
	{
		get
		{
			return _NLISTADO;
		}
		set
		{
			_NLISTADO = value;
		}
	}

	public int IDEXP
	{
		get
		{
			return _IDEXP;
		}
		set
		{
			_IDEXP = value;
		}
	}

	public string DEFENDIDONOMBRE1
	{
		get
		{
			return ajustarAncho(_DEFENDIDONOMBRE1,25);
		}
		set
		{
		   _DEFENDIDONOMBRE1 = value;
		}
	}

	public string DEFENDIDOAPE1
	{
		get
		{
			return ajustarAncho(_DEFENDIDOAPE1,25);
		}
		set
		{
			_DEFENDIDOAPE1 = value;
		}
	}

	public string DEFENDIDOAPE2
	{
		get
		{
			return ajustarAncho(_DEFENDIDOAPE2,25);
		}
		set
		{
			_DEFENDIDOAPE2 = value;
		}
	}

	public string JURISDICCION
	{
		get
		{
			return ajustarAncho(_JURISDICCION,5);
		}
		set
		{
	_JURISDICCION = value;
		}
	}

	public string LIBREELECCION
	{
		get
		{
			return ajustarAncho(_LIBREELECCION,1);
		}
		set
		{
			_LIBREELECCION = value;
		}
	}

	public string SEGUNDAOPINION
	{
		get
		{
			return ajustarAncho(_SEGUNDAOPINION,1);
		}
		set
		{
			_SEGUNDAOPINION = value;
		}
	}

	public string NIEANTERIOR
	{
		get
		{
			return ajustarAncho(_NIEANTERIOR,15);
		}
		set
		{
			_NIEANTERIOR = value;
		}
	}

	public string RENUNCIAHONORARIOS
	{
		get
		{
			return ajustarAncho(_RENUNCIAHONORARIOS,1);
		}
		set
		{
		   _RENUNCIAHONORARIOS = value;
		}
	}

	public string TIPOPROCEDIMIENTO
	{
		get
		{
			return ajustarAncho(_TIPOPROCEDIMIENTO,20);
		}
		set
		{
			_TIPOPROCEDIMIENTO = value;
		}
	}

	public string NUMEROAUTOS
	{
		get
		{
			return ajustarAncho(_NUMEROAUTOS,25);
		}
		set
		{
			_NUMEROAUTOS = value;
		}
	}

	public string SITUACIONESPECIAL
	{
		get
		{
			return ajustarAncho(_SITUACIONESPECIAL,2);
		}
		set
		{
			_SITUACIONESPECIAL = value;
		}
	}

	public string DEMANDANTE
	{
		get
		{
			return ajustarAncho(_DEMANDANTE,1);
		}
		set
		{
			_DEMANDANTE = value;
		}
	}

	public string PRETENSION
	{
		get
		{
			return ajustarAncho(_PRETENSION,100);
		}
		set
		{
			_PRETENSION = value;
		}
	}

	public string SOCIEDADMERCANTIL
	{
		get
		{
			return ajustarAncho(_SOCIEDADMERCANTIL,1);
		}
		set
		{
			_SOCIEDADMERCANTIL = value;
		}
	}

	public string MENOR
	{
		get
		{
			return ajustarAncho(_MENOR,1);
		}
		set
		{
	_MENOR = value;
		}
	}

	public string SEXO
	{
		get
		{
			return ajustarAncho(_SEXO,1);
		}
		set
		{
		   _SEXO = value;
		}
	}

	public System.DateTime FECHANACIMIENTO
	{
		get
		{
			return _FECHANACIMIENTO;
		}
		set
		{
			_FECHANACIMIENTO = value;
		}
	}

	public string NACIONALIDAD
	{
		get
		{
			return ajustarAncho(_NACIONALIDAD,3);
		}
		set
		{
			_NACIONALIDAD = value;
		}
	}

	public string ESTADOCIVIL
	{
		get
		{
			return ajustarAncho(_ESTADOCIVIL,2);
		}
		set
		{
			_ESTADOCIVIL = value;
		}
	}

	public string REGIMENECONOMICO
	{
		get
		{
			return ajustarAncho(_REGIMENECONOMICO,2);
		}
		set
		{
			_REGIMENECONOMICO = value;
		}
	}

	public string AUTORIZACION
	{
		get
		{
			return ajustarAncho(_AUTORIZACION,1);
		}
		set
		{
			_AUTORIZACION = value;
		}
	}

	public string ARTICULO5
	{
		get
		{
			return ajustarAncho(_ARTICULO5,2);
		}
		set
		{
			_ARTICULO5 = value;
		}
	}

	public string DEFENDIDOTIPODOC
	{
		get
		{
			return ajustarAncho(_DEFENDIDOTIPODOC,2);
		}
		set
		{
			_DEFENDIDOTIPODOC = value;
		}
	}

	public string DEFENDIDOAUTORIZACION
	{
		get
		{
			return ajustarAncho(_DEFENDIDOAUTORIZACION,1);
		}
		set
		{
			_DEFENDIDOAUTORIZACION = value;
		}
	}

	public string DEFENDIDOPROVI
	{
		get
		{
			return ajustarAncho(_DEFENDIDOPROVI,40);
		}
		set
		{
			_DEFENDIDOPROVI = value;
		}
	}

	public string NIG
	{
		get
		{
			return ajustarAncho(_NIG,25);
		}
		set
		{
			_NIG = value;
		}
	}

	/// <summary>
	/// Like OBSERVA, returned without width or trimming and possibly null.
	/// </summary>
	public string OBSERVAINT
	{
		get
		{
			return _OBSERVAINT;
		}
		set
		{
			_OBSERVAINT = value;
		}
	}

	public string DEFENEMAIL
	{
		get
		{
			return ajustarAncho(_DEFENEMAIL,70);
		}
		set
		{
			_DEFENEMAIL = value;
		}
	}

	public string TIPOENVIO
	{
		get
		{
			return ajustarAncho(_TIPOENVIO,1);
		}
		set
		{
			_TIPOENVIO = value;
		}
	}

	public int FASINTENDEFCLAVEUNICA
	{
		get
		{
			return _FASINTENDEFCLAVEUNICA;
		}
		set
		{
			_FASINTENDEFCLAVEUNICA = value;
		}
	}

	public string TIPOPROPUESTA
	{
		get
		{
			return ajustarAncho(_TIPOPROPUESTA,1);
		}
		set
		{
			_TIPOPROPUESTA = value;
		}
	}

	public string TIPOVIA
	{
		get
		{
			return ajustarAncho(_TIPOVIA,15);
		}
		set
		{
			_TIPOVIA = value;
		}
	}

	public int NUMEROCALLE
	{
		get
		{
			return _NUMEROCALLE;
		}
		set
		{
			_NUMEROCALLE = value;
		}
	}

	public string LETRA
	{
		get
		{
			return ajustarAncho(_LETRA,1);
		}
		set
		{
		   _LETRA = value;
		}
	}

	public string ESCALERA
	{
		get
		{
			return ajustarAncho(_ESCALERA,2);
		}
		set
		{
			_ESCALERA = value;
		}
	}

	public int PISO
	{
		get
		{
			return _PISO;
		}
		set
		{
			_PISO = value;
		}
	}

	public string PUERTA
	{
		get
		{
			return ajustarAncho(_PUERTA,2);
		}
		set
		{
			_PUERTA = value;
		}
	}

	public string OTROS
	{
		get
		{
			return ajustarAncho(_OTROS,30);
		}
		set
		{
			_OTROS = value;
		}
	}

	public string PROVINCIAINE
	{
		get
		{
			return ajustarAncho(_PROVINCIAINE,2);
		}
		set
		{
			_PROVINCIAINE = value;
		}
	}

	public string MUNICIPIOINE
	{
		get
		{
			return ajustarAncho(_MUNICIPIOINE,5);
		}
		set
		{
			_MUNICIPIOINE = value;
		}
	}

	public string EnvioComision
	{
		get
		{
			return ajustarAncho(_EnvioComision,1);
		}
		set
		{
			_EnvioComision = value;
		}
	}

	public string NOMBREVIA
	{
		get
		{
			return ajustarAncho(_NOMBREVIA,65);
		}
		set
		{
			_NOMBREVIA = value;
		}
	}

	public string PRESTACIONESTIPO
	{
		get
		{
			return ajustarAncho(_PRESTACIONESTIPO,2);
		}
		set
		{
			_PRESTACIONESTIPO = value;
		}
	}

	public string PROPUESTAAJG
	{
		get
		{
			return ajustarAncho(_PROPUESTAAJG,1);
		}
		set
		{
			_PROPUESTAAJG = value;
		}
	}

	/// <summary>
	/// Written to the row without rounding; the getter returns the exact decimal held.
	/// </summary>
	public decimal INGRESOS
	{
		get
		{
			return _INGRESOS;
		}
		set
		{
			_INGRESOS = value;
		}
	}

	/// <summary>
	/// The widest limited field: text beyond 200 characters is cut when read or saved.
	/// </summary>
	public string OBSERVAINGRESOS
	{
		get
		{
			return ajustarAncho(_OBSERVAINGRESOS,200);
		}
		set
		{
			_OBSERVAINGRESOS = value;
		}
	}

	public string ESTADOEXPTE
	{
		get
		{
			return ajustarAncho(_ESTADOEXPTE,2);
		}
		set
		{
			_ESTADOEXPTE = value;
		}
	}

	public string TURNOESPECIAL
	{
		get
		{
			return ajustarAncho(_TURNOESPECIAL,2);
		}
		set
		{
			_TURNOESPECIAL = value;
		}
	}

	public string TIPOPROCADRIANO
	{
		get
		{
			return ajustarAncho(_TIPOPROCADRIANO,5);
		}
		set
		{
			_TIPOPROCADRIANO = value;
		}
	}

	public string ORGANOJUDICIAL
	{
		get
		{
			return ajustarAncho(_ORGANOJUDICIAL,10);
		}
		set
		{
			_ORGANOJUDICIAL = value;
		}
	}

	public int NINTFAM
	{
		get
		{
			return _NINTFAM;
		}
		set
		{
			_NINTFAM = value;
		}
	}

	public string PORTAL
	{
		get
		{
			return ajustarAncho(_PORTAL,2);
		}
		set
		{
			_PORTAL = value;
		}
	}

    /// <summary>
    /// Last field in every column list. Adding a column means matching edits in the field list, a
    /// property, both indexers (next position 92), row2FASIGNAClase, FASIGNAClase2Row and
    /// nuevoFASIGNAClase, or the new value is silently not loaded or saved.
    /// </summary>
    public string BLOQUE
    {
    	get
    	{
    		return ajustarAncho(_BLOQUE,2);
        }
		set
		{
							_BLOQUE = value;
		}
	}



	/// <summary>
	/// Positional access in declaration order, 0 for CLAVEUNICA through 91 for BLOQUE; the getter
	/// returns each value as text and the setter parses text back. The getter and setter chains
	/// must keep the same numbering, and callers looping over positions rely on it.
	/// </summary>
	public string this[ int index ]
	{
		get
		{
			if (index==0)
			{
				return CLAVEUNICA.ToString();
			}
			else if (index==1)
			{
				return NUMERO.ToString();
			}
			else if (index==2)
			{
				// Dates are formatted with the current culture's default pattern, and the setter
				// at the same position parses with DateTime.Parse under that culture, so the text
				// round-trips to the second.
				return FECHA.ToString();
			}
			else if (index==3)
			{
							// Width-limited getters already return a non-null string from
							// ajustarAncho, so this ToString is an identity call and cannot fail
							// on an unset field.
							return PARTIDO.ToString();
			}
			else if (index==4)
			{
							return MATERIA.ToString();
			}
			else if (index==5)
			{
							return TRIBUNAL.ToString();
			}
			else if (index==6)
			{
				return NUMEROPROC.ToString();
			}
			else if (index==7)
			{
				return LETRADO1.ToString();
			}
			else if (index==8)
			{
				return LETRADO2.ToString();
			}
			else if (index==9)
			{
							return CODIGOPROC.ToString();
			}
			else if (index==10)
			{
				return PROCEDIMIE.ToString();
			}
			else if (index==11)
			{
				return CONTRARIO.ToString();
			}
			else if (index==12)
			{
				return DEFENDIDO.ToString();
			}
			else if (index==13)
			{
							return DEFENDIDOD.ToString();
			}
			else if (index==14)
			{
							return DEFENDIDOCP.ToString();
			}
			else if (index==15)
			{
							return DEFENDIDOP.ToString();
			}
			else if (index==16)
			{
				return PENASOLICI.ToString();
			}
			else if (index==17)
			{
				return TRASPASADO.ToString();
			}
			else if (index==18)
			{
				return FECHA_ENT.ToString();
			}
			else if (index==19)
			{
				return REGISTRO.ToString();
			}
			else if (index==20)
			{
				return CIVILPENAL.ToString();
			}
			else if (index==21)
			{
				return VIOLENCIA.ToString();
			}
			else if (index==22)
			{
				// OBSERVA bypasses ajustarAncho and may be null; the coalesce turns that into an
				// empty string.
				return OBSERVA ?? "";
			}
			else if (index==23)
			{
							return SITUACION.ToString();
			}
			else if (index==24)
			{
				return FECHASITUACION.ToString();
			}
			else if (index==25)
			{
				return FECHADESIGNA.ToString();
			}
			else if (index==26)
			{
				return FECHAEXPORTAJUNTA.ToString();
			}
			else if (index==27)
			{
				return ARCHIVADO.ToString();
			}
			else if (index==28)
			{
				return FECHAIMPORTACIONJUNTA.ToString();
			}
			else if (index==29)
			{
							return APROBADO.ToString();
			}
			else if (index==30)
			{
				return RESOLUCION.ToString();
			}
			else if (index==31)
			{
				return FECHARESOLUCION.ToString();
			}
			else if (index==32)
			{
				return LISTADO.ToString();
			}
			else if (index==33)
			{
				return DEFENDIDONIF.ToString();
			}
			else if (index==34)
			{
				return DEFENDIDOFIJO.ToString();
			}
			else if (index==35)
			{
				return DEFENDIDOMOVIL.ToString();
			}
			else if (index==36)
			{
							return PAIS.ToString();
			}
			else if (index==37)
			{
				return NLISTADO.ToString();
			}
			else if (index==38)
			{
				return IDEXP.ToString();
			}
			else if (index==39)
			{
				return DEFENDIDONOMBRE1.ToString();
			}
			else if (index==40)
			{
				return DEFENDIDOAPE1.ToString();
			}
			else if (index==41)
			{
				return DEFENDIDOAPE2.ToString();
			}
			else if (index==42)
			{
							return JURISDICCION.ToString();
			}
			else if (index==43)
			{
				return LIBREELECCION.ToString();
			}
			else if (index==44)
			{
				return SEGUNDAOPINION.ToString();
			}
			else if (index==45)
			{
				return NIEANTERIOR.ToString();
			}
			else if (index==46)
			{
				return RENUNCIAHONORARIOS.ToString();
			}
			else if (index==47)
			{
				return TIPOPROCEDIMIENTO.ToString();
			}
			else if (index==48)
			{
				return NUMEROAUTOS.ToString();
			}
			else if (index==49)
			{
				return SITUACIONESPECIAL.ToString();
			}
			else if (index==50)
			{
				return DEMANDANTE.ToString();
			}
			else if (index==51)
			{
				return PRETENSION.ToString();
			}
			else if (index==52)
			{
				return SOCIEDADMERCANTIL.ToString();
			}
			else if (index==53)
			{
				return MENOR.ToString();
			}
			else if (index==54)
			{
				return SEXO.ToString();
			}
			else if (index==55)
			{
				return FECHANACIMIENTO.ToString();
			}
			else if (index==56)
			{
				return NACIONALIDAD.ToString();
			}
			else if (index==57)
			{
				return ESTADOCIVIL.ToString();
			}
			else if (index==58)
			{
				return REGIMENECONOMICO.ToString();
			}
			else if (index==59)
			{
				return AUTORIZACION.ToString();
			}
			else if (index==60)
			{
				return ARTICULO5.ToString();
			}
			else if (index==61)
			{
				return DEFENDIDOTIPODOC.ToString();
			}
			else if (index==62)
			{
				return DEFENDIDOAUTORIZACION.ToString();
			}
			else if (index==63)
			{
							return DEFENDIDOPROVI.ToString();
			}
			else if (index==64)
			{
				return NIG.ToString();
			}
			else if (index==65)
			{
				return OBSERVAINT ?? "";
			}
			else if (index==66)
			{
				return DEFENEMAIL.ToString();
			}
			else if (index==67)
			{
				return TIPOENVIO.ToString();
			}
			else if (index==68)
			{
				return FASINTENDEFCLAVEUNICA.ToString();
			}
			else if (index==69)
			{
							return TIPOPROPUESTA.ToString();
			}
			else if (index==70)
			{
				return TIPOVIA.ToString();
			}
			else if (index==71)
			{
				return NUMEROCALLE.ToString();
			}
			else if (index==72)
			{
				return LETRA.ToString();
			}
			else if (index==73)
			{
				return ESCALERA.ToString();
			}
			else if (index==74)
			{
				return PISO.ToString();
			}
			else if (index==75)
			{
				return PUERTA.ToString();
			}
			else if (index==76)
			{
				return OTROS.ToString();
			}
			else if (index==77)
			{
							return PROVINCIAINE.ToString();
			}
			else if (index==78)
			{
							return MUNICIPIOINE.ToString();
			}
			else if (index==79)
			{
				return EnvioComision.ToString();
			}
			else if (index==80)
			{
				return NOMBREVIA.ToString();
			}
			else if (index==81)
			{
				return PRESTACIONESTIPO.ToString();
			}
			else if (index==82)
			{
				return PROPUESTAAJG.ToString();
			}
			else if (index==83)
			{
				// The decimal is formatted with the current culture's separator, which is also
				// what the setter at position 83 expects when parsing.
				return INGRESOS.ToString();
			}
			else if (index==84)
			{
				return OBSERVAINGRESOS.ToString();
			}
			else if (index==85)
			{
				return ESTADOEXPTE.ToString();
			}
			else if (index==86)
			{
				return TURNOESPECIAL.ToString();
			}
			else if (index==87)
			{
				return TIPOPROCADRIANO.ToString();
			}
			else if (index==88)
			{
				return ORGANOJUDICIAL.ToString();
			}
			else if (index==89)
			{
				return NINTFAM.ToString();
			}
			else if (index==90)
			{
			        return PORTAL.ToString();
			}
			else if (index==91)
			{
			        return BLOQUE.ToString();
        	}
				// Any position outside 0..91, negatives included, yields an empty string rather
				// than an exception.
				return "";
		}
		set
		{
			if (index==0)
			{
				// Numeric positions prepend "0" so an empty or null value parses as 0 ("0" + "" is
				// "0"), and "12" becomes "012", which is 12.
				try 
				{
					CLAVEUNICA = int.Parse("0"+value);
				} 
				catch 
				{
					// Any parse failure stores 0. "abc" gives "0abc", "-5" gives "0-5", and " 7"
					// gives "0 7" with an inner space, and all of these throw. A trailing space is
					// tolerated, so "7 " parses as 7.
					CLAVEUNICA = int.Parse("0");
				}
			}
			else if (index==1)
			{
				try 
				{
					NUMERO = int.Parse("0"+value);
				} 
				catch 
				{
					NUMERO = int.Parse("0");
				}
			}
			else if (index==2)
			{
				try 
				{
					// A null value also throws inside Parse and ends in the catch.
					FECHA = System.DateTime.Parse(value);
				} 
				catch 
				{
					// A failed date stores the current time, unlike row2FASIGNAClase, which uses
					// MinValue for most dates; because that time is after 2000, FASIGNAClase2Row
					// will write it.
					FECHA = System.DateTime.Now;
				}
			}
			else if (index==3)
			{
								// Text positions assign directly; the width is applied later, when
								// the property is read.
								PARTIDO = value;
			}
			else if (index==4)
			{
								MATERIA = value;
			}
			else if (index==5)
			{
								TRIBUNAL = value;
			}
			else if (index==6)
			{
				NUMEROPROC = value;
			}
			else if (index==7)
			{
				try 
				{
					LETRADO1 = int.Parse("0"+value);
				} 
				catch 
				{
					LETRADO1 = int.Parse("0");
				}
			}
			else if (index==8)
			{
				try 
				{
					LETRADO2 = int.Parse("0"+value);
				} 
				catch 
				{
					LETRADO2 = int.Parse("0");
				}
			}
			else if (index==9)
			{
								CODIGOPROC = value;
			}
			else if (index==10)
			{
				PROCEDIMIE = value;
			}
			else if (index==11)
			{
				CONTRARIO = value;
			}
			else if (index==12)
			{
				DEFENDIDO = value;
			}
			else if (index==13)
			{
								DEFENDIDOD = value;
			}
			else if (index==14)
			{
								DEFENDIDOCP = value;
			}
			else if (index==15)
			{
								DEFENDIDOP = value;
			}
			else if (index==16)
			{
				PENASOLICI = value;
			}
			else if (index==17)
			{
				try 
				{
					// "40000" becomes "040000", which exceeds the short range, so the catch stores
					// 0.
					TRASPASADO = short.Parse("0"+value);
				} 
				catch 
				{
					TRASPASADO = short.Parse("0");
				}
			}
			else if (index==18)
			{
				try 
				{
					FECHA_ENT = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHA_ENT = System.DateTime.Now;
				}
			}
			else if (index==19)
			{
				REGISTRO = value;
			}
			else if (index==20)
			{
				CIVILPENAL = value;
			}
			else if (index==21)
			{
				VIOLENCIA = value;
			}
			else if (index==22)
			{
				OBSERVA = value;
			}
			else if (index==23)
			{
								SITUACION = value;
			}
			else if (index==24)
			{
				try 
				{
					// Same fallback as FECHA: an unreadable value becomes the current time and is
					// therefore saved, whereas a NULL column read by row2FASIGNAClase becomes
					// MinValue and is skipped on save.
					FECHASITUACION = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHASITUACION = System.DateTime.Now;
				}
			}
			else if (index==25)
			{
				try 
				{
					FECHADESIGNA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHADESIGNA = System.DateTime.Now;
				}
			}
			else if (index==26)
			{
				try 
				{
					FECHAEXPORTAJUNTA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHAEXPORTAJUNTA = System.DateTime.Now;
				}
			}
			else if (index==27)
			{
				ARCHIVADO = value;
			}
			else if (index==28)
			{
				try 
				{
					FECHAIMPORTACIONJUNTA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHAIMPORTACIONJUNTA = System.DateTime.Now;
				}
			}
			else if (index==29)
			{
								APROBADO = value;
			}
			else if (index==30)
			{
				RESOLUCION = value;
			}
			else if (index==31)
			{
				try 
				{
					FECHARESOLUCION = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHARESOLUCION = System.DateTime.Now;
				}
			}
			else if (index==32)
			{
				try 
				{
					// Same "0" prefix rule as the other integer positions.
					LISTADO = int.Parse("0"+value);
				} 
				catch 
				{
					LISTADO = int.Parse("0");
				}
			}
			else if (index==33)
			{
								DEFENDIDONIF = value;
			}
			else if (index==34)
			{
				DEFENDIDOFIJO = value;
			}
			else if (index==35)
			{
				DEFENDIDOMOVIL = value;
			}
			else if (index==36)
			{
								PAIS = value;
			}
			else if (index==37)
			{
				try 
				{
					NLISTADO = int.Parse("0"+value);
				} 
				catch 
				{
					NLISTADO = int.Parse("0");
				}
			}
			else if (index==38)
			{
				try 
				{
					IDEXP = int.Parse("0"+value);
				} 
				catch 
				{
					IDEXP = int.Parse("0");
				}
			}
			else if (index==39)
			{
								DEFENDIDONOMBRE1 = value;
			}
			else if (index==40)
			{
				DEFENDIDOAPE1 = value;
			}
			else if (index==41)
			{
				DEFENDIDOAPE2 = value;
			}
			else if (index==42)
			{
								JURISDICCION = value;
			}
			else if (index==43)
			{
				LIBREELECCION = value;
			}
			else if (index==44)
			{
				SEGUNDAOPINION = value;
			}
			else if (index==45)
			{
				NIEANTERIOR = value;
			}
			else if (index==46)
			{
				RENUNCIAHONORARIOS = value;
			}
			else if (index==47)
			{
				TIPOPROCEDIMIENTO = value;
			}
			else if (index==48)
			{
				NUMEROAUTOS = value;
			}
			else if (index==49)
			{
				SITUACIONESPECIAL = value;
			}
			else if (index==50)
			{
				DEMANDANTE = value;
			}
			else if (index==51)
			{
				PRETENSION = value;
			}
			else if (index==52)
			{
				SOCIEDADMERCANTIL = value;
			}
			else if (index==53)
			{
				MENOR = value;
			}
			else if (index==54)
			{
				SEXO = value;
			}
			else if (index==55)
			{
				try 
				{
					FECHANACIMIENTO = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHANACIMIENTO = System.DateTime.Now;
				}
			}
			else if (index==56)
			{
				NACIONALIDAD = value;
			}
			else if (index==57)
			{
				ESTADOCIVIL = value;
			}
			else if (index==58)
			{
				REGIMENECONOMICO = value;
			}
			else if (index==59)
			{
				AUTORIZACION = value;
			}
			else if (index==60)
			{
				ARTICULO5 = value;
			}
			else if (index==61)
			{
				DEFENDIDOTIPODOC = value;
			}
			else if (index==62)
			{
				DEFENDIDOAUTORIZACION = value;
			}
			else if (index==63)
			{
								DEFENDIDOPROVI = value;
			}
			else if (index==64)
			{
				NIG = value;
			}
			else if (index==65)
			{
				OBSERVAINT = value;
			}
			else if (index==66)
			{
				DEFENEMAIL = value;
			}
			else if (index==67)
			{
				TIPOENVIO = value;
			}
			else if (index==68)
			{
				try 
				{
					FASINTENDEFCLAVEUNICA = int.Parse("0"+value);
				} 
				catch 
				{
					FASINTENDEFCLAVEUNICA = int.Parse("0");
				}
			}
			else if (index==69)
			{
								TIPOPROPUESTA = value;
			}
			else if (index==70)
			{
				TIPOVIA = value;
			}
			else if (index==71)
			{
				try 
				{
					NUMEROCALLE = int.Parse("0"+value);
				} 
				catch 
				{
					NUMEROCALLE = int.Parse("0");
				}
			}
			else if (index==72)
			{
				LETRA = value;
			}
			else if (index==73)
			{
				ESCALERA = value;
			}
			else if (index==74)
			{
				try 
				{
					PISO = int.Parse("0"+value);
				} 
				catch 
				{
					PISO = int.Parse("0");
				}
			}
			else if (index==75)
			{
				PUERTA = value;
			}
			else if (index==76)
			{
				OTROS = value;
			}
			else if (index==77)
			{
								PROVINCIAINE = value;
			}
			else if (index==78)
			{
								MUNICIPIOINE = value;
			}
			else if (index==79)
			{
				EnvioComision = value;
			}
			else if (index==80)
			{
				NOMBREVIA = value;
			}
			else if (index==81)
			{
				PRESTACIONESTIPO = value;
			}
			else if (index==82)
			{
				PROPUESTAAJG = value;
			}
			else if (index==83)
			{
				try 
				{
					// Parsed with the current culture, so the decimal separator in value must be
					// that culture's; an unparsable value stores 0.
					INGRESOS = decimal.Parse("0"+value);
				} 
				catch 
				{
					INGRESOS = decimal.Parse("0");
				}
			}
			else if (index==84)
			{
				OBSERVAINGRESOS = value;
			}
			else if (index==85)
			{
				ESTADOEXPTE = value;
			}
			else if (index==86)
			{
				TURNOESPECIAL = value;
			}
			else if (index==87)
			{
				TIPOPROCADRIANO = value;
			}
			else if (index==88)
			{
				ORGANOJUDICIAL = value;
			}
			else if (index==89)
			{
				try 
				{
					NINTFAM = int.Parse("0"+value);
				} 
				catch 
				{
					NINTFAM = int.Parse("0");
				}
			}
			else if (index==90)
			{
				PORTAL = value;
			}
			else if (index==91)
			{
				// Positions outside 0..91 match no branch and the assignment is silently ignored.
				BLOQUE = value;
			}
		}
	}

	/// <summary>
	/// The same fields keyed by exact, case-sensitive column name; "EnvioComision" is the only
	/// mixed-case key, so "ENVIOCOMISION" finds nothing. Parsing, fallbacks and formatting match
	/// the positional indexer.
	/// </summary>
	public string this[ string index ]
	{
		get
		{
			if (index=="CLAVEUNICA")
			{
				return CLAVEUNICA.ToString();
			}
			else if (index=="NUMERO")
			{
				return NUMERO.ToString();
			}
			else if (index=="FECHA")
			{
				// Current-culture date text, readable again by this indexer's setter under the
				// same culture.
				return FECHA.ToString();
			}
			else if (index=="PARTIDO")
			{
							return PARTIDO.ToString();
			}
			else if (index=="MATERIA")
			{
							return MATERIA.ToString();
			}
			else if (index=="TRIBUNAL")
			{
							return TRIBUNAL.ToString();
			}
			else if (index=="NUMEROPROC")
			{
				return NUMEROPROC.ToString();
			}
			else if (index=="LETRADO1")
			{
				return LETRADO1.ToString();
			}
			else if (index=="LETRADO2")
			{
				return LETRADO2.ToString();
			}
			else if (index=="CODIGOPROC")
			{
							return CODIGOPROC.ToString();
			}
			else if (index=="PROCEDIMIE")
			{
				return PROCEDIMIE.ToString();
			}
			else if (index=="CONTRARIO")
			{
				return CONTRARIO.ToString();
			}
			else if (index=="DEFENDIDO")
			{
				return DEFENDIDO.ToString();
			}
			else if (index=="DEFENDIDOD")
			{
							return DEFENDIDOD.ToString();
			}
			else if (index=="DEFENDIDOCP")
			{
							return DEFENDIDOCP.ToString();
			}
			else if (index=="DEFENDIDOP")
			{
							return DEFENDIDOP.ToString();
			}
			else if (index=="PENASOLICI")
			{
				return PENASOLICI.ToString();
			}
			else if (index=="TRASPASADO")
			{
				return TRASPASADO.ToString();
			}
			else if (index=="FECHA_ENT")
			{
				return FECHA_ENT.ToString();
			}
			else if (index=="REGISTRO")
			{
				return REGISTRO.ToString();
			}
			else if (index=="CIVILPENAL")
			{
				return CIVILPENAL.ToString();
			}
			else if (index=="VIOLENCIA")
			{
				return VIOLENCIA.ToString();
			}
			else if (index=="OBSERVA")
			{
				// Null-safe because OBSERVA is not passed through ajustarAncho.
				return OBSERVA ?? "";
			}
			else if (index=="SITUACION")
			{
							return SITUACION.ToString();
			}
			else if (index=="FECHASITUACION")
			{
				return FECHASITUACION.ToString();
			}
			else if (index=="FECHADESIGNA")
			{
				return FECHADESIGNA.ToString();
			}
			else if (index=="FECHAEXPORTAJUNTA")
			{
				return FECHAEXPORTAJUNTA.ToString();
			}
			else if (index=="ARCHIVADO")
			{
				return ARCHIVADO.ToString();
			}
			else if (index=="FECHAIMPORTACIONJUNTA")
			{
				return FECHAIMPORTACIONJUNTA.ToString();
			}
			else if (index=="APROBADO")
			{
							return APROBADO.ToString();
			}
			else if (index=="RESOLUCION")
			{
				return RESOLUCION.ToString();
			}
			else if (index=="FECHARESOLUCION")
			{
				return FECHARESOLUCION.ToString();
			}
			else if (index=="LISTADO")
			{
				return LISTADO.ToString();
			}
			else if (index=="DEFENDIDONIF")
			{
				return DEFENDIDONIF.ToString();
			}
			else if (index=="DEFENDIDOFIJO")
			{
				return DEFENDIDOFIJO.ToString();
			}
			else if (index=="DEFENDIDOMOVIL")
			{
				return DEFENDIDOMOVIL.ToString();
			}
			else if (index=="PAIS")
			{
							return PAIS.ToString();
			}
			else if (index=="NLISTADO")
			{
				return NLISTADO.ToString();
			}
			else if (index=="IDEXP")
			{
				return IDEXP.ToString();
			}
			else if (index=="DEFENDIDONOMBRE1")
			{
				return DEFENDIDONOMBRE1.ToString();
			}
			else if (index=="DEFENDIDOAPE1")
			{
				return DEFENDIDOAPE1.ToString();
			}
			else if (index=="DEFENDIDOAPE2")
			{
				return DEFENDIDOAPE2.ToString();
			}
			else if (index=="JURISDICCION")
			{
							return JURISDICCION.ToString();
			}
			else if (index=="LIBREELECCION")
			{
				return LIBREELECCION.ToString();
			}
			else if (index=="SEGUNDAOPINION")
			{
				return SEGUNDAOPINION.ToString();
			}
			else if (index=="NIEANTERIOR")
			{
				return NIEANTERIOR.ToString();
			}
			else if (index=="RENUNCIAHONORARIOS")
			{
				return RENUNCIAHONORARIOS.ToString();
			}
			else if (index=="TIPOPROCEDIMIENTO")
			{
				return TIPOPROCEDIMIENTO.ToString();
			}
			else if (index=="NUMEROAUTOS")
			{
				return NUMEROAUTOS.ToString();
			}
			else if (index=="SITUACIONESPECIAL")
			{
				return SITUACIONESPECIAL.ToString();
			}
			else if (index=="DEMANDANTE")
			{
				return DEMANDANTE.ToString();
			}
			else if (index=="PRETENSION")
			{
				return PRETENSION.ToString();
			}
			else if (index=="SOCIEDADMERCANTIL")
			{
				return SOCIEDADMERCANTIL.ToString();
			}
			else if (index=="MENOR")
			{
				return MENOR.ToString();
			}
			else if (index=="SEXO")
			{
				return SEXO.ToString();
			}
			else if (index=="FECHANACIMIENTO")
			{
				return FECHANACIMIENTO.ToString();
			}
			else if (index=="NACIONALIDAD")
			{
				return NACIONALIDAD.ToString();
			}
			else if (index=="ESTADOCIVIL")
			{
				return ESTADOCIVIL.ToString();
			}
			else if (index=="REGIMENECONOMICO")
			{
				return REGIMENECONOMICO.ToString();
			}
			else if (index=="AUTORIZACION")
			{
				return AUTORIZACION.ToString();
			}
			else if (index=="ARTICULO5")
			{
				return ARTICULO5.ToString();
			}
			else if (index=="DEFENDIDOTIPODOC")
			{
				return DEFENDIDOTIPODOC.ToString();
			}
			else if (index=="DEFENDIDOAUTORIZACION")
			{
				return DEFENDIDOAUTORIZACION.ToString();
			}
			else if (index=="DEFENDIDOPROVI")
			{
							return DEFENDIDOPROVI.ToString();
			}
			else if (index=="NIG")
			{
				return NIG.ToString();
			}
			else if (index=="OBSERVAINT")
			{
				return OBSERVAINT ?? "";
			}
			else if (index=="DEFENEMAIL")
			{
				return DEFENEMAIL.ToString();
			}
			else if (index=="TIPOENVIO")
			{
				return TIPOENVIO.ToString();
			}
			else if (index=="FASINTENDEFCLAVEUNICA")
			{
				return FASINTENDEFCLAVEUNICA.ToString();
			}
			else if (index=="TIPOPROPUESTA")
			{
							return TIPOPROPUESTA.ToString();
			}
			else if (index=="TIPOVIA")
			{
				return TIPOVIA.ToString();
			}
			else if (index=="NUMEROCALLE")
			{
				return NUMEROCALLE.ToString();
			}
			else if (index=="LETRA")
			{
				return LETRA.ToString();
			}
			else if (index=="ESCALERA")
			{
				return ESCALERA.ToString();
			}
			else if (index=="PISO")
			{
				return PISO.ToString();
			}
			else if (index=="PUERTA")
			{
				return PUERTA.ToString();
			}
			else if (index=="OTROS")
			{
				return OTROS.ToString();
			}
			else if (index=="PROVINCIAINE")
			{
							return PROVINCIAINE.ToString();
			}
			else if (index=="MUNICIPIOINE")
			{
							return MUNICIPIOINE.ToString();
			}
			else if (index=="EnvioComision")
			{
				return EnvioComision.ToString();
			}
			else if (index=="NOMBREVIA")
			{
				return NOMBREVIA.ToString();
			}
			else if (index=="PRESTACIONESTIPO")
			{
				return PRESTACIONESTIPO.ToString();
			}
			else if (index=="PROPUESTAAJG")
			{
				return PROPUESTAAJG.ToString();
			}
			else if (index=="INGRESOS")
			{
				// Culture-dependent text, matching what the setter for "INGRESOS" parses.
				return INGRESOS.ToString();
			}
			else if (index=="OBSERVAINGRESOS")
			{
				return OBSERVAINGRESOS.ToString();
			}
			else if (index=="ESTADOEXPTE")
			{
				return ESTADOEXPTE.ToString();
			}
			else if (index=="TURNOESPECIAL")
			{
				return TURNOESPECIAL.ToString();
			}
			else if (index=="TIPOPROCADRIANO")
			{
				return TIPOPROCADRIANO.ToString();
			}
			else if (index=="ORGANOJUDICIAL")
			{
				return ORGANOJUDICIAL.ToString();
			}
			else if (index=="NINTFAM")
			{
				return NINTFAM.ToString();
			}
			else if (index=="PORTAL")
		        return PORTAL.ToString();
			else if (index=="BLOQUE")
		        return BLOQUE.ToString();
			// Unknown names, and a null name, which matches no comparison, end here with an empty
			// string.
			return "";
		}
		set
		{
			// Unknown or null names match no branch, and the assignment is ignored without error.
			if (index=="CLAVEUNICA")
			{
				try 
				{
					// An empty value gives 0 through the "0" prefix; text that still fails to
					// parse, such as a negative number, also stores 0.
					CLAVEUNICA = int.Parse("0"+value);
				} 
				catch 
				{
					CLAVEUNICA = int.Parse("0");
				}
			}
			else if (index=="NUMERO")
			{
				try 
				{
					NUMERO = int.Parse("0"+value);
				} 
				catch 
				{
					NUMERO = int.Parse("0");
				}
			}
			else if (index=="FECHA")
			{
				try 
				{
					// An unreadable or null date falls back to the current time, as in the
					// positional setter.
					FECHA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHA = System.DateTime.Now;
				}
			}
			else if (index=="PARTIDO")
			{
								PARTIDO = value;
			}
			else if (index=="MATERIA")
			{
								MATERIA = value;
			}
			else if (index=="TRIBUNAL")
			{
								TRIBUNAL = value;
			}
			else if (index=="NUMEROPROC")
			{
				NUMEROPROC = value;
			}
			else if (index=="LETRADO1")
			{
				try 
				{
					LETRADO1 = int.Parse("0"+value);
				} 
				catch 
				{
					LETRADO1 = int.Parse("0");
				}
			}
			else if (index=="LETRADO2")
			{
				try 
				{
					LETRADO2 = int.Parse("0"+value);
				} 
				catch 
				{
					LETRADO2 = int.Parse("0");
				}
			}
			else if (index=="CODIGOPROC")
			{
								CODIGOPROC = value;
			}
			else if (index=="PROCEDIMIE")
			{
				PROCEDIMIE = value;
			}
			else if (index=="CONTRARIO")
			{
				CONTRARIO = value;
			}
			else if (index=="DEFENDIDO")
			{
				DEFENDIDO = value;
			}
			else if (index=="DEFENDIDOD")
			{
								DEFENDIDOD = value;
			}
			else if (index=="DEFENDIDOCP")
			{
								DEFENDIDOCP = value;
			}
			else if (index=="DEFENDIDOP")
			{
								DEFENDIDOP = value;
			}
			else if (index=="PENASOLICI")
			{
				PENASOLICI = value;
			}
			else if (index=="TRASPASADO")
			{
				try 
				{
					// The short range applies, so values above 32767 fall back to 0.
					TRASPASADO = short.Parse("0"+value);
				} 
				catch 
				{
					TRASPASADO = short.Parse("0");
				}
			}
			else if (index=="FECHA_ENT")
			{
				try 
				{
					FECHA_ENT = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHA_ENT = System.DateTime.Now;
				}
			}
			else if (index=="REGISTRO")
			{
				REGISTRO = value;
			}
			else if (index=="CIVILPENAL")
			{
				CIVILPENAL = value;
			}
			else if (index=="VIOLENCIA")
			{
				VIOLENCIA = value;
			}
			else if (index=="OBSERVA")
			{
				OBSERVA = value;
			}
			else if (index=="SITUACION")
			{
								SITUACION = value;
			}
			else if (index=="FECHASITUACION")
			{
				try 
				{
					FECHASITUACION = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHASITUACION = System.DateTime.Now;
				}
			}
			else if (index=="FECHADESIGNA")
			{
				try 
				{
					FECHADESIGNA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHADESIGNA = System.DateTime.Now;
				}
			}
			else if (index=="FECHAEXPORTAJUNTA")
			{
				try 
				{
					FECHAEXPORTAJUNTA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHAEXPORTAJUNTA = System.DateTime.Now;
				}
			}
			else if (index=="ARCHIVADO")
			{
				ARCHIVADO = value;
			}
			else if (index=="FECHAIMPORTACIONJUNTA")
			{
				try 
				{
					FECHAIMPORTACIONJUNTA = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHAIMPORTACIONJUNTA = System.DateTime.Now;
				}
			}
			else if (index=="APROBADO")
			{
								APROBADO = value;
			}
			else if (index=="RESOLUCION")
			{
				RESOLUCION = value;
			}
			else if (index=="FECHARESOLUCION")
			{
				try 
				{
					FECHARESOLUCION = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHARESOLUCION = System.DateTime.Now;
				}
			}
			else if (index=="LISTADO")
			{
				try 
				{
					LISTADO = int.Parse("0"+value);
				} 
				catch 
				{
					LISTADO = int.Parse("0");
				}
			}
			else if (index=="DEFENDIDONIF")
			{
								DEFENDIDONIF = value;
			}
			else if (index=="DEFENDIDOFIJO")
			{
				DEFENDIDOFIJO = value;
			}
			else if (index=="DEFENDIDOMOVIL")
			{
				DEFENDIDOMOVIL = value;
			}
			else if (index=="PAIS")
			{
								PAIS = value;
			}
			else if (index=="NLISTADO")
			{
				try 
				{
					NLISTADO = int.Parse("0"+value);
				} 
				catch 
				{
					NLISTADO = int.Parse("0");
				}
			}
			else if (index=="IDEXP")
			{
				try 
				{
					IDEXP = int.Parse("0"+value);
				} 
				catch 
				{
					IDEXP = int.Parse("0");
				}
			}
			else if (index=="DEFENDIDONOMBRE1")
			{
								DEFENDIDONOMBRE1 = value;
			}
			else if (index=="DEFENDIDOAPE1")
			{
				DEFENDIDOAPE1 = value;
			}
			else if (index=="DEFENDIDOAPE2")
			{
				DEFENDIDOAPE2 = value;
			}
			else if (index=="JURISDICCION")
			{
								JURISDICCION = value;
			}
			else if (index=="LIBREELECCION")
			{
				LIBREELECCION = value;
			}
			else if (index=="SEGUNDAOPINION")
			{
				SEGUNDAOPINION = value;
			}
			else if (index=="NIEANTERIOR")
			{
				NIEANTERIOR = value;
			}
			else if (index=="RENUNCIAHONORARIOS")
			{
				RENUNCIAHONORARIOS = value;
			}
			else if (index=="TIPOPROCEDIMIENTO")
			{
				TIPOPROCEDIMIENTO = value;
			}
			else if (index=="NUMEROAUTOS")
			{
				NUMEROAUTOS = value;
			}
			else if (index=="SITUACIONESPECIAL")
			{
				SITUACIONESPECIAL = value;
			}
			else if (index=="DEMANDANTE")
			{
				DEMANDANTE = value;
			}
			else if (index=="PRETENSION")
			{
				PRETENSION = value;
			}
			else if (index=="SOCIEDADMERCANTIL")
			{
				SOCIEDADMERCANTIL = value;
			}
			else if (index=="MENOR")
			{
				MENOR = value;
			}
			else if (index=="SEXO")
			{
				SEXO = value;
			}
			else if (index=="FECHANACIMIENTO")
			{
				try 
				{
					FECHANACIMIENTO = System.DateTime.Parse(value);
				} 
				catch 
				{
					FECHANACIMIENTO = System.DateTime.Now;
				}
			}
			else if (index=="NACIONALIDAD")
			{
				NACIONALIDAD = value;
			}
			else if (index=="ESTADOCIVIL")
			{
				ESTADOCIVIL = value;
			}
			else if (index=="REGIMENECONOMICO")
			{
				REGIMENECONOMICO = value;
			}
			else if (index=="AUTORIZACION")
			{
				AUTORIZACION = value;
			}
			else if (index=="ARTICULO5")
			{
				ARTICULO5 = value;
			}
			else if (index=="DEFENDIDOTIPODOC")
			{
				DEFENDIDOTIPODOC = value;
			}
			else if (index=="DEFENDIDOAUTORIZACION")
			{
				DEFENDIDOAUTORIZACION = value;
			}
			else if (index=="DEFENDIDOPROVI")
			{
								DEFENDIDOPROVI = value;
			}
			else if (index=="NIG")
			{
				NIG = value;
			}
			else if (index=="OBSERVAINT")
			{
				OBSERVAINT = value;
			}
			else if (index=="DEFENEMAIL")
			{
				DEFENEMAIL = value;
			}
			else if (index=="TIPOENVIO")
			{
				TIPOENVIO = value;
			}
			else if (index=="FASINTENDEFCLAVEUNICA")
			{
				try 
				{
					FASINTENDEFCLAVEUNICA = int.Parse("0"+value);
				} 
				catch 
				{
					FASINTENDEFCLAVEUNICA = int.Parse("0");
				}
			}
			else if (index=="TIPOPROPUESTA")
			{
								TIPOPROPUESTA = value;
			}
			else if (index=="TIPOVIA")
			{
				TIPOVIA = value;
			}
			else if (index=="NUMEROCALLE")
			{
				try 
				{
					NUMEROCALLE = int.Parse("0"+value);
				} 
				catch 
				{
					NUMEROCALLE = int.Parse("0");
				}
			}
			else if (index=="LETRA")
			{
				LETRA = value;
			}
			else if (index=="ESCALERA")
			{
				ESCALERA = value;
			}
			else if (index=="PISO")
			{
				try 
				{
					PISO = int.Parse("0"+value);
				} 
				catch 
				{
					PISO = int.Parse("0");
				}
			}
			else if (index=="PUERTA")
			{
				PUERTA = value;
			}
			else if (index=="OTROS")
			{
				OTROS = value;
			}
			else if (index=="PROVINCIAINE")
			{
								PROVINCIAINE = value;
			}
			else if (index=="MUNICIPIOINE")
			{
								MUNICIPIOINE = value;
			}
			else if (index=="EnvioComision")
			{
				EnvioComision = value;
			}
			else if (index=="NOMBREVIA")
			{
				NOMBREVIA = value;
			}
			else if (index=="PRESTACIONESTIPO")
			{
				PRESTACIONESTIPO = value;
			}
			else if (index=="PROPUESTAAJG")
			{
				PROPUESTAAJG = value;
			}
			else if (index=="INGRESOS")
			{
				try 
				{
					// An unparsable or wrongly separated amount stores 0 rather than raising an
					// error.
					INGRESOS = decimal.Parse("0"+value);
				} 
				catch 
				{
					INGRESOS = decimal.Parse("0");
				}
			}
			else if (index=="OBSERVAINGRESOS")
			{
				OBSERVAINGRESOS = value;
			}
			else if (index=="ESTADOEXPTE")
			{
				ESTADOEXPTE = value;
			}
			else if (index=="TURNOESPECIAL")
			{
				TURNOESPECIAL = value;
			}
			else if (index=="TIPOPROCADRIANO")
			{
				TIPOPROCADRIANO = value;
			}
			else if (index=="ORGANOJUDICIAL")
			{
				ORGANOJUDICIAL = value;
			}
			else if (index=="NINTFAM")
			{
				try 
				{
					NINTFAM = int.Parse("0"+value);
				} 
				catch 
				{
					NINTFAM = int.Parse("0");
				}
			}
			else if (index=="PORTAL")
			{
				PORTAL = value;
			}
			else if (index=="BLOQUE")
			{
				// Last known name; anything after it in the chain is ignored.
				BLOQUE = value;
			}		
		}
	}
	
	/// <summary>
	/// Leaves every field at its default: numbers 0, dates DateTime.MinValue and strings null,
	/// which the width-limited getters turn into "".
	/// </summary>
	public FASIGNAClase()
	{
	}
	
	/// <summary>
	/// Assigns the static connection string, so the new value applies to every instance and to
	/// later static calls such as Tabla and Buscar, not only to this object.
	/// </summary>
	public FASIGNAClase( string conex )
	{
		cadenaConexion = conex;
	}
	
	/// <summary>
	/// Builds an instance from a DataRow whose column names match the properties; a missing column
	/// makes the row indexer throw. Integer and decimal columns go through ToString and then Parse,
	/// so a non-numeric value throws out of this method, while each date is guarded on its own.
	/// </summary>
	private static FASIGNAClase row2FASIGNAClase( System.Data.DataRow r)
	{
		FASIGNAClase o;
				
		o = new FASIGNAClase();
		// A NULL number reads as 0; PadLeft leaves a negative one as it is.
		o.CLAVEUNICA = int.Parse(r["CLAVEUNICA"].ToString().PadLeft(1, '0'));
		o.NUMERO = int.Parse(r["NUMERO"].ToString().PadLeft(1, '0'));
		// FECHA and FECHA_ENT fall back to the current time when the column is NULL, because
		// DBNull.ToString() is "" and Parse throws on it.
		try 
		{
			o.FECHA = System.DateTime.Parse(r["FECHA"].ToString());
		} 
		catch 
		{
			o.FECHA = System.DateTime.Now;
		}
		// Strings are stored as read, with NULL becoming ""; widths apply only when read back.
		o.PARTIDO=r["PARTIDO"].ToString();
		o.MATERIA=r["MATERIA"].ToString();
		o.TRIBUNAL=r["TRIBUNAL"].ToString();
		o.NUMEROPROC=r["NUMEROPROC"].ToString();
		o.LETRADO1 = int.Parse(r["LETRADO1"].ToString().PadLeft(1, '0'));
		o.LETRADO2 = int.Parse(r["LETRADO2"].ToString().PadLeft(1, '0'));
		o.CODIGOPROC=r["CODIGOPROC"].ToString();
		o.PROCEDIMIE=r["PROCEDIMIE"].ToString();
		o.CONTRARIO=r["CONTRARIO"].ToString();
		o.DEFENDIDO=r["DEFENDIDO"].ToString();
		o.DEFENDIDOD=r["DEFENDIDOD"].ToString();
		o.DEFENDIDOCP=r["DEFENDIDOCP"].ToString();
		o.DEFENDIDOP=r["DEFENDIDOP"].ToString();
		o.PENASOLICI=r["PENASOLICI"].ToString();
		o.TRASPASADO = short.Parse(r["TRASPASADO"].ToString().PadLeft(1, '0'));
		try 
		{
			o.FECHA_ENT = System.DateTime.Parse(r["FECHA_ENT"].ToString());
		} 
		catch 
		{
			o.FECHA_ENT = System.DateTime.Now;
		}
		o.REGISTRO=r["REGISTRO"].ToString();
		o.CIVILPENAL=r["CIVILPENAL"].ToString();
		o.VIOLENCIA=r["VIOLENCIA"].ToString();
		// Reads as "" rather than null when the column is NULL, because the value goes through
		// ToString.
		o.OBSERVA=r["OBSERVA"].ToString();
		o.SITUACION=r["SITUACION"].ToString();
		try 
		{
			o.FECHASITUACION = System.DateTime.Parse(r["FECHASITUACION"].ToString());
		} 
		catch 
		{
			// The remaining dates fall back to MinValue, year 1, which FASIGNAClase2Row treats as
			// not set and does not write back.
			o.FECHASITUACION = System.DateTime.MinValue;
		}
		try 
		{
			o.FECHADESIGNA = System.DateTime.Parse(r["FECHADESIGNA"].ToString());
		} 
		catch 
		{
			o.FECHADESIGNA = System.DateTime.MinValue;
		}
		try 
		{
			o.FECHAEXPORTAJUNTA = System.DateTime.Parse(r["FECHAEXPORTAJUNTA"].ToString());
		} 
		catch 
		{
			o.FECHAEXPORTAJUNTA = System.DateTime.MinValue;
		}
		o.ARCHIVADO=r["ARCHIVADO"].ToString();
		try 
		{
			o.FECHAIMPORTACIONJUNTA = System.DateTime.Parse(r["FECHAIMPORTACIONJUNTA"].ToString());
		} 
		catch 
		{
			o.FECHAIMPORTACIONJUNTA = System.DateTime.MinValue;
		}
		o.APROBADO=r["APROBADO"].ToString();
		o.RESOLUCION=r["RESOLUCION"].ToString();
		try 
		{
			o.FECHARESOLUCION = System.DateTime.Parse(r["FECHARESOLUCION"].ToString());
		} 
		catch 
		{
			o.FECHARESOLUCION = System.DateTime.MinValue;
		}
		o.LISTADO = int.Parse(r["LISTADO"].ToString().PadLeft(1, '0'));
		o.DEFENDIDONIF=r["DEFENDIDONIF"].ToString();
		o.DEFENDIDOFIJO=r["DEFENDIDOFIJO"].ToString();
		o.DEFENDIDOMOVIL=r["DEFENDIDOMOVIL"].ToString();
		o.PAIS=r["PAIS"].ToString();
		o.NLISTADO = int.Parse(r["NLISTADO"].ToString().PadLeft(1, '0'));
		o.IDEXP = int.Parse(r["IDEXP"].ToString().PadLeft(1, '0'));
		o.DEFENDIDONOMBRE1=r["DEFENDIDONOMBRE1"].ToString();
		o.DEFENDIDOAPE1=r["DEFENDIDOAPE1"].ToString();
		o.DEFENDIDOAPE2=r["DEFENDIDOAPE2"].ToString();
		o.JURISDICCION=r["JURISDICCION"].ToString();
		o.LIBREELECCION=r["LIBREELECCION"].ToString();
		o.SEGUNDAOPINION=r["SEGUNDAOPINION"].ToString();
		o.NIEANTERIOR=r["NIEANTERIOR"].ToString();
		o.RENUNCIAHONORARIOS=r["RENUNCIAHONORARIOS"].ToString();
		o.TIPOPROCEDIMIENTO=r["TIPOPROCEDIMIENTO"].ToString();
		o.NUMEROAUTOS=r["NUMEROAUTOS"].ToString();
		o.SITUACIONESPECIAL=r["SITUACIONESPECIAL"].ToString();
		o.DEMANDANTE=r["DEMANDANTE"].ToString();
		o.PRETENSION=r["PRETENSION"].ToString();
		o.SOCIEDADMERCANTIL=r["SOCIEDADMERCANTIL"].ToString();
		o.MENOR=r["MENOR"].ToString();
		o.SEXO=r["SEXO"].ToString();
		try 
		{
			o.FECHANACIMIENTO = System.DateTime.Parse(r["FECHANACIMIENTO"].ToString());
		} 
		catch 
		{
			// MinValue here is also below the 1900 threshold FASIGNAClase2Row uses for this date,
			// so a NULL birth date stays NULL on save.
			o.FECHANACIMIENTO = System.DateTime.MinValue;
		}
		o.NACIONALIDAD=r["NACIONALIDAD"].ToString();
		o.ESTADOCIVIL=r["ESTADOCIVIL"].ToString();
		o.REGIMENECONOMICO=r["REGIMENECONOMICO"].ToString();
		o.AUTORIZACION=r["AUTORIZACION"].ToString();
		o.ARTICULO5=r["ARTICULO5"].ToString();
		o.DEFENDIDOTIPODOC=r["DEFENDIDOTIPODOC"].ToString();
		o.DEFENDIDOAUTORIZACION=r["DEFENDIDOAUTORIZACION"].ToString();
		o.DEFENDIDOPROVI=r["DEFENDIDOPROVI"].ToString();
		o.NIG=r["NIG"].ToString();
		o.OBSERVAINT=r["OBSERVAINT"].ToString();
		o.DEFENEMAIL=r["DEFENEMAIL"].ToString();
		o.TIPOENVIO=r["TIPOENVIO"].ToString();
		o.FASINTENDEFCLAVEUNICA = int.Parse(r["FASINTENDEFCLAVEUNICA"].ToString().PadLeft(1, '0'));
		o.TIPOPROPUESTA=r["TIPOPROPUESTA"].ToString();
		o.TIPOVIA=r["TIPOVIA"].ToString();
		o.NUMEROCALLE = int.Parse(r["NUMEROCALLE"].ToString().PadLeft(1, '0'));
		o.LETRA=r["LETRA"].ToString();
		o.ESCALERA=r["ESCALERA"].ToString();
		o.PISO = int.Parse(r["PISO"].ToString().PadLeft(1, '0'));
		o.PUERTA=r["PUERTA"].ToString();
		o.OTROS=r["OTROS"].ToString();
		o.PROVINCIAINE=r["PROVINCIAINE"].ToString();
		o.MUNICIPIOINE=r["MUNICIPIOINE"].ToString();
		o.EnvioComision=r["EnvioComision"].ToString();
		o.NOMBREVIA=r["NOMBREVIA"].ToString();
		o.PRESTACIONESTIPO=r["PRESTACIONESTIPO"].ToString();
		o.PROPUESTAAJG=r["PROPUESTAAJG"].ToString();
		// The column value is formatted and reparsed under the same current culture.
		o.INGRESOS = decimal.Parse(r["INGRESOS"].ToString().PadLeft(1, '0'));
		o.OBSERVAINGRESOS=r["OBSERVAINGRESOS"].ToString();
		o.ESTADOEXPTE=r["ESTADOEXPTE"].ToString();
		o.TURNOESPECIAL=r["TURNOESPECIAL"].ToString();
		o.TIPOPROCADRIANO=r["TIPOPROCADRIANO"].ToString();
		o.ORGANOJUDICIAL=r["ORGANOJUDICIAL"].ToString();
		o.NINTFAM = int.Parse(r["NINTFAM"].ToString().PadLeft(1, '0'));
		o.PORTAL=r["PORTAL"].ToString();
		o.BLOQUE=r["BLOQUE"].ToString();
		// The returned object has no link to r; later changes to either one do not affect the
		// other.
		return o;
	}
	

	/// <summary>
	/// Copies an object into an existing DataRow through the property getters, so text is written
	/// trimmed and cut to width. CLAVEUNICA is never written: an updated row keeps its key, and a
	/// new row keeps whatever key value NewRow gave it.
	/// </summary>
	private static void FASIGNAClase2Row( FASIGNAClase oFASIGNAClase, System.Data.DataRow r )
	{
	    r["NUMERO"] = oFASIGNAClase.NUMERO;
		// FECHA and FECHA_ENT are written unconditionally, so a record read with a NULL FECHA is
		// saved with the time at which it was loaded.
		r["FECHA"] = oFASIGNAClase.FECHA;
		r["PARTIDO"] = oFASIGNAClase.PARTIDO;
		r["MATERIA"] = oFASIGNAClase.MATERIA;
		r["TRIBUNAL"] = oFASIGNAClase.TRIBUNAL;
		r["NUMEROPROC"] = oFASIGNAClase.NUMEROPROC;
		r["LETRADO1"] = oFASIGNAClase.LETRADO1;
		r["LETRADO2"] = oFASIGNAClase.LETRADO2;
		r["CODIGOPROC"] = oFASIGNAClase.CODIGOPROC;
		r["PROCEDIMIE"] = oFASIGNAClase.PROCEDIMIE;
		r["CONTRARIO"] = oFASIGNAClase.CONTRARIO;
		r["DEFENDIDO"] = oFASIGNAClase.DEFENDIDO;
		r["DEFENDIDOD"] = oFASIGNAClase.DEFENDIDOD;
		r["DEFENDIDOCP"] = oFASIGNAClase.DEFENDIDOCP;
		r["DEFENDIDOP"] = oFASIGNAClase.DEFENDIDOP;
		r["PENASOLICI"] = oFASIGNAClase.PENASOLICI;
		r["TRASPASADO"] = oFASIGNAClase.TRASPASADO;
		r["FECHA_ENT"] = oFASIGNAClase.FECHA_ENT;
		r["REGISTRO"] = oFASIGNAClase.REGISTRO;
		r["CIVILPENAL"] = oFASIGNAClase.CIVILPENAL;
		r["VIOLENCIA"] = oFASIGNAClase.VIOLENCIA;
		r["OBSERVA"] = oFASIGNAClase.OBSERVA;
		r["SITUACION"] = oFASIGNAClase.SITUACION;
		// These five dates are written only when their year is after 2000; otherwise the column
		// keeps its current value, DBNull for a new row. MinValue, year 1, is skipped, and a date
		// in 1999 would be skipped as well.
		if (oFASIGNAClase.FECHASITUACION.Year>2000)
		{
		r["FECHASITUACION"] = oFASIGNAClase.FECHASITUACION;
		}
		if (oFASIGNAClase.FECHADESIGNA.Year>2000)
		{
		r["FECHADESIGNA"] = oFASIGNAClase.FECHADESIGNA;
		}
		if (oFASIGNAClase.FECHAEXPORTAJUNTA.Year>2000)
		{
		r["FECHAEXPORTAJUNTA"] = oFASIGNAClase.FECHAEXPORTAJUNTA;
		}
		r["ARCHIVADO"] = oFASIGNAClase.ARCHIVADO;
		if (oFASIGNAClase.FECHAIMPORTACIONJUNTA.Year>2000)
		{
		r["FECHAIMPORTACIONJUNTA"] = oFASIGNAClase.FECHAIMPORTACIONJUNTA;
		}
		r["APROBADO"] = oFASIGNAClase.APROBADO;
		r["RESOLUCION"] = oFASIGNAClase.RESOLUCION;
		if (oFASIGNAClase.FECHARESOLUCION.Year>2000)
		{
		r["FECHARESOLUCION"] = oFASIGNAClase.FECHARESOLUCION;
		}
		r["LISTADO"] = oFASIGNAClase.LISTADO;
		r["DEFENDIDONIF"] = oFASIGNAClase.DEFENDIDONIF;
		r["DEFENDIDOFIJO"] = oFASIGNAClase.DEFENDIDOFIJO;
		r["DEFENDIDOMOVIL"] = oFASIGNAClase.DEFENDIDOMOVIL;
		r["PAIS"] = oFASIGNAClase.PAIS;
		r["NLISTADO"] = oFASIGNAClase.NLISTADO;
		r["IDEXP"] = oFASIGNAClase.IDEXP;
		r["DEFENDIDONOMBRE1"] = oFASIGNAClase.DEFENDIDONOMBRE1;
		r["DEFENDIDOAPE1"] = oFASIGNAClase.DEFENDIDOAPE1;
		r["DEFENDIDOAPE2"] = oFASIGNAClase.DEFENDIDOAPE2;
		r["JURISDICCION"] = oFASIGNAClase.JURISDICCION;
		r["LIBREELECCION"] = oFASIGNAClase.LIBREELECCION;
		r["SEGUNDAOPINION"] = oFASIGNAClase.SEGUNDAOPINION;
		r["NIEANTERIOR"] = oFASIGNAClase.NIEANTERIOR;
		r["RENUNCIAHONORARIOS"] = oFASIGNAClase.RENUNCIAHONORARIOS;
		r["TIPOPROCEDIMIENTO"] = oFASIGNAClase.TIPOPROCEDIMIENTO;
		r["NUMEROAUTOS"] = oFASIGNAClase.NUMEROAUTOS;
		r["SITUACIONESPECIAL"] = oFASIGNAClase.SITUACIONESPECIAL;
		r["DEMANDANTE"] = oFASIGNAClase.DEMANDANTE;
		r["PRETENSION"] = oFASIGNAClase.PRETENSION;
		r["SOCIEDADMERCANTIL"] = oFASIGNAClase.SOCIEDADMERCANTIL;
		r["MENOR"] = oFASIGNAClase.MENOR;
		r["SEXO"] = oFASIGNAClase.SEXO;
		// Birth dates use a lower threshold: any year after 1900 is written, so 1950 is stored but
		// MinValue is not.
		if (oFASIGNAClase.FECHANACIMIENTO.Year>1900)
		{
		r["FECHANACIMIENTO"] = oFASIGNAClase.FECHANACIMIENTO;
		}
		r["NACIONALIDAD"] = oFASIGNAClase.NACIONALIDAD;
		r["ESTADOCIVIL"] = oFASIGNAClase.ESTADOCIVIL;
		r["REGIMENECONOMICO"] = oFASIGNAClase.REGIMENECONOMICO;
		r["AUTORIZACION"] = oFASIGNAClase.AUTORIZACION;
		r["ARTICULO5"] = oFASIGNAClase.ARTICULO5;
		r["DEFENDIDOTIPODOC"] = oFASIGNAClase.DEFENDIDOTIPODOC;
		r["DEFENDIDOAUTORIZACION"] = oFASIGNAClase.DEFENDIDOAUTORIZACION;
		r["DEFENDIDOPROVI"] = oFASIGNAClase.DEFENDIDOPROVI;
		r["NIG"] = oFASIGNAClase.NIG;
		r["OBSERVAINT"] = oFASIGNAClase.OBSERVAINT;
		r["DEFENEMAIL"] = oFASIGNAClase.DEFENEMAIL;
		r["TIPOENVIO"] = oFASIGNAClase.TIPOENVIO;
		r["FASINTENDEFCLAVEUNICA"] = oFASIGNAClase.FASINTENDEFCLAVEUNICA;
		r["TIPOPROPUESTA"] = oFASIGNAClase.TIPOPROPUESTA;
		r["TIPOVIA"] = oFASIGNAClase.TIPOVIA;
		r["NUMEROCALLE"] = oFASIGNAClase.NUMEROCALLE;
		r["LETRA"] = oFASIGNAClase.LETRA;
		r["ESCALERA"] = oFASIGNAClase.ESCALERA;
		r["PISO"] = oFASIGNAClase.PISO;
		r["PUERTA"] = oFASIGNAClase.PUERTA;
		r["OTROS"] = oFASIGNAClase.OTROS;
		r["PROVINCIAINE"] = oFASIGNAClase.PROVINCIAINE;
		r["MUNICIPIOINE"] = oFASIGNAClase.MUNICIPIOINE;
		r["EnvioComision"] = oFASIGNAClase.EnvioComision;
		r["NOMBREVIA"] = oFASIGNAClase.NOMBREVIA;
		r["PRESTACIONESTIPO"] = oFASIGNAClase.PRESTACIONESTIPO;
		r["PROPUESTAAJG"] = oFASIGNAClase.PROPUESTAAJG;
		// Assigned as a decimal, so no culture formatting takes part in saving.
		r["INGRESOS"] = oFASIGNAClase.INGRESOS;
		r["OBSERVAINGRESOS"] = oFASIGNAClase.OBSERVAINGRESOS;
		r["ESTADOEXPTE"] = oFASIGNAClase.ESTADOEXPTE;
		r["TURNOESPECIAL"] = oFASIGNAClase.TURNOESPECIAL;
		r["TIPOPROCADRIANO"] = oFASIGNAClase.TIPOPROCADRIANO;
		r["ORGANOJUDICIAL"] = oFASIGNAClase.ORGANOJUDICIAL;
		r["NINTFAM"] = oFASIGNAClase.NINTFAM;
		r["PORTAL"] = oFASIGNAClase.PORTAL;
		r["BLOQUE"] = oFASIGNAClase.BLOQUE;
	}
	
	/// <summary>
	/// Appends to dt a new row built from oFASIGNAClase. dt must already have the FASIGNA columns,
	/// because row2FASIGNAClase reads each one by name.
	/// </summary>
	private static void nuevoFASIGNAClase( System.Data.DataTable dt, FASIGNAClase oFASIGNAClase )
	{
		System.Data.DataRow r;
		FASIGNAClase o;
		
		r = dt.NewRow();
		// Reading the blank row gives an instance with fallback values (NULL numbers become 0,
		// FECHA the current time, the other dates MinValue); every one is overwritten below.
		o = row2FASIGNAClase(r);
		
		// Copying goes through the getters, so o holds the width-limited text; CLAVEUNICA is
		// copied but FASIGNAClase2Row ignores it.
		o.CLAVEUNICA = oFASIGNAClase.CLAVEUNICA;
		o.NUMERO = oFASIGNAClase.NUMERO;
		o.FECHA = oFASIGNAClase.FECHA;
		o.PARTIDO = oFASIGNAClase.PARTIDO;
		o.MATERIA = oFASIGNAClase.MATERIA;
		o.TRIBUNAL = oFASIGNAClase.TRIBUNAL;
		o.NUMEROPROC = oFASIGNAClase.NUMEROPROC;
		o.LETRADO1 = oFASIGNAClase.LETRADO1;
		o.LETRADO2 = oFASIGNAClase.LETRADO2;
		o.CODIGOPROC = oFASIGNAClase.CODIGOPROC;
		o.PROCEDIMIE = oFASIGNAClase.PROCEDIMIE;
		o.CONTRARIO = oFASIGNAClase.CONTRARIO;
		o.DEFENDIDO = oFASIGNAClase.DEFENDIDO;
		o.DEFENDIDOD = oFASIGNAClase.DEFENDIDOD;
		o.DEFENDIDOCP = oFASIGNAClase.DEFENDIDOCP;
		o.DEFENDIDOP = oFASIGNAClase.DEFENDIDOP;
		o.PENASOLICI = oFASIGNAClase.PENASOLICI;
		o.TRASPASADO = oFASIGNAClase.TRASPASADO;
		o.FECHA_ENT = oFASIGNAClase.FECHA_ENT;
		o.REGISTRO = oFASIGNAClase.REGISTRO;
		o.CIVILPENAL = oFASIGNAClase.CIVILPENAL;
		o.VIOLENCIA = oFASIGNAClase.VIOLENCIA;
		o.OBSERVA = oFASIGNAClase.OBSERVA;
		o.SITUACION = oFASIGNAClase.SITUACION;
		o.FECHASITUACION = oFASIGNAClase.FECHASITUACION;
		o.FECHADESIGNA = oFASIGNAClase.FECHADESIGNA;
		o.FECHAEXPORTAJUNTA = oFASIGNAClase.FECHAEXPORTAJUNTA;
		o.ARCHIVADO = oFASIGNAClase.ARCHIVADO;
		o.FECHAIMPORTACIONJUNTA = oFASIGNAClase.FECHAIMPORTACIONJUNTA;
		o.APROBADO = oFASIGNAClase.APROBADO;
		o.RESOLUCION = oFASIGNAClase.RESOLUCION;
		o.FECHARESOLUCION = oFASIGNAClase.FECHARESOLUCION;
		o.LISTADO = oFASIGNAClase.LISTADO;
		o.DEFENDIDONIF = oFASIGNAClase.DEFENDIDONIF;
		o.DEFENDIDOFIJO = oFASIGNAClase.DEFENDIDOFIJO;
		o.DEFENDIDOMOVIL = oFASIGNAClase.DEFENDIDOMOVIL;
		o.PAIS = oFASIGNAClase.PAIS;
		o.NLISTADO = oFASIGNAClase.NLISTADO;
		o.IDEXP = oFASIGNAClase.IDEXP;
		o.DEFENDIDONOMBRE1 = oFASIGNAClase.DEFENDIDONOMBRE1;
		o.DEFENDIDOAPE1 = oFASIGNAClase.DEFENDIDOAPE1;
		o.DEFENDIDOAPE2 = oFASIGNAClase.DEFENDIDOAPE2;
		o.JURISDICCION = oFASIGNAClase.JURISDICCION;
		o.LIBREELECCION = oFASIGNAClase.LIBREELECCION;
		o.SEGUNDAOPINION = oFASIGNAClase.SEGUNDAOPINION;
		o.NIEANTERIOR = oFASIGNAClase.NIEANTERIOR;
		o.RENUNCIAHONORARIOS = oFASIGNAClase.RENUNCIAHONORARIOS;
		o.TIPOPROCEDIMIENTO = oFASIGNAClase.TIPOPROCEDIMIENTO;
		o.NUMEROAUTOS = oFASIGNAClase.NUMEROAUTOS;
		o.SITUACIONESPECIAL = oFASIGNAClase.SITUACIONESPECIAL;
		o.DEMANDANTE = oFASIGNAClase.DEMANDANTE;
		o.PRETENSION = oFASIGNAClase.PRETENSION;
		o.SOCIEDADMERCANTIL = oFASIGNAClase.SOCIEDADMERCANTIL;
		o.MENOR = oFASIGNAClase.MENOR;
		o.SEXO = oFASIGNAClase.SEXO;
		o.FECHANACIMIENTO = oFASIGNAClase.FECHANACIMIENTO;
		o.NACIONALIDAD = oFASIGNAClase.NACIONALIDAD;
		o.ESTADOCIVIL = oFASIGNAClase.ESTADOCIVIL;
		o.REGIMENECONOMICO = oFASIGNAClase.REGIMENECONOMICO;
		o.AUTORIZACION = oFASIGNAClase.AUTORIZACION;
		o.ARTICULO5 = oFASIGNAClase.ARTICULO5;
		o.DEFENDIDOTIPODOC = oFASIGNAClase.DEFENDIDOTIPODOC;
		o.DEFENDIDOAUTORIZACION = oFASIGNAClase.DEFENDIDOAUTORIZACION;
		o.DEFENDIDOPROVI = oFASIGNAClase.DEFENDIDOPROVI;
		o.NIG = oFASIGNAClase.NIG;
		o.OBSERVAINT = oFASIGNAClase.OBSERVAINT;
		o.DEFENEMAIL = oFASIGNAClase.DEFENEMAIL;
		o.TIPOENVIO = oFASIGNAClase.TIPOENVIO;
		o.FASINTENDEFCLAVEUNICA = oFASIGNAClase.FASINTENDEFCLAVEUNICA;
		o.TIPOPROPUESTA = oFASIGNAClase.TIPOPROPUESTA;
		o.TIPOVIA = oFASIGNAClase.TIPOVIA;
		o.NUMEROCALLE = oFASIGNAClase.NUMEROCALLE;
		o.LETRA = oFASIGNAClase.LETRA;
		o.ESCALERA = oFASIGNAClase.ESCALERA;
		o.PISO = oFASIGNAClase.PISO;
		o.PUERTA = oFASIGNAClase.PUERTA;
		o.OTROS = oFASIGNAClase.OTROS;
		o.PROVINCIAINE = oFASIGNAClase.PROVINCIAINE;
		o.MUNICIPIOINE = oFASIGNAClase.MUNICIPIOINE;
		o.EnvioComision = oFASIGNAClase.EnvioComision;
		o.NOMBREVIA = oFASIGNAClase.NOMBREVIA;
		o.PRESTACIONESTIPO = oFASIGNAClase.PRESTACIONESTIPO;
		o.PROPUESTAAJG = oFASIGNAClase.PROPUESTAAJG;
		o.INGRESOS = oFASIGNAClase.INGRESOS;
		o.OBSERVAINGRESOS = oFASIGNAClase.OBSERVAINGRESOS;
		o.ESTADOEXPTE = oFASIGNAClase.ESTADOEXPTE;
		o.TURNOESPECIAL = oFASIGNAClase.TURNOESPECIAL;
		o.TIPOPROCADRIANO = oFASIGNAClase.TIPOPROCADRIANO;
		o.ORGANOJUDICIAL = oFASIGNAClase.ORGANOJUDICIAL;
		o.NINTFAM = oFASIGNAClase.NINTFAM;
		o.PORTAL = oFASIGNAClase.PORTAL;
		o.BLOQUE = oFASIGNAClase.BLOQUE;
		// Only now are values written into the row; date columns with a year of 2000 or earlier
		// stay DBNull.
		FASIGNAClase2Row(o,r);
		
		// Adding marks the row as Added, which is what makes da.Update in Crear send an INSERT for
		// this row alone.
		dt.Rows.Add(r);
	}
	
	/// <summary>
	/// Returns the whole FASIGNA table as raw columns rather than as FASIGNAClase instances.
	/// </summary>
	public static System.Data.DataTable Tabla()
	{
		return Tabla( CadenaSelect );
	}
	
	/// <summary>
	/// Runs any SELECT text with the shared connection string; the adapter opens and closes the
	/// connection itself.
	/// </summary>
	public static System.Data.DataTable Tabla( string sel )
	{
		System.Data.SqlClient.SqlDataAdapter a;
		System.Data.DataTable dt = new System.Data.DataTable("FASIGNAClase");
		
		try 
		{
			a = new System.Data.SqlClient.SqlDataAdapter( sel, cadenaConexion );
			a.Fill(dt);
		} 
		catch 
		{
			// Any error gives null, while a query with no matches gives an empty table, so callers
			// must check for null before reading rows.
			return null;
		}
	
		return dt;
	}
	
	/// <summary>
	/// sWhere is appended verbatim after WHERE, so it must be complete SQL condition text, for
	/// example "CLAVEUNICA = 5". Unlike Tabla, errors are not caught and reach the caller. Returns
	/// null when nothing matches; with several matches, only the first row the server returns is
	/// used.
	/// </summary>
	public static FASIGNAClase Buscar( string sWhere )
	{
		FASIGNAClase o = null;
		System.Data.SqlClient.SqlDataAdapter a;
		System.Data.DataTable dt = new System.Data.DataTable("FASIGNAClase");
		
		string q = "SELECT * FROM FASIGNA WHERE " + sWhere;
			
		a = new System.Data.SqlClient.SqlDataAdapter( q, cadenaConexion );
		a.Fill(dt);
	
		if (dt.Rows.Count > 0)
		{
				o = row2FASIGNAClase(dt.Rows[0]);
		} 
			
		return o;
	}
	
	/// <summary>
	/// Targets the row whose CLAVEUNICA equals this object's value; if no row has that key,
	/// Actualizar(sel) inserts the object instead.
	/// </summary>
	public string Actualizar()
	{
		string sel = "SELECT * FROM FASIGNA WHERE CLAVEUNICA = " + CLAVEUNICA.ToString() + "";
		return Actualizar(sel);
	}

	/// <summary>
	/// Saves this object over the first row sel returns, or inserts it through Crear when sel
	/// returns nothing. The result is a message string; failures start with "ERROR: ".
	/// </summary>
	public string Actualizar( string sel )
	{
		System.Data.SqlClient.SqlConnection cnn;
		System.Data.SqlClient.SqlDataAdapter da;
		System.Data.SqlClient.SqlCommandBuilder cb;
		System.Data.DataTable dt = new System.Data.DataTable("FASIGNAClase");
		
		cnn = new System.Data.SqlClient.SqlConnection(cadenaConexion);
		
		da = new System.Data.SqlClient.SqlDataAdapter(sel, cnn);
		
		// AddWithKey loads primary key information along with the data, which SqlCommandBuilder
		// needs to build the WHERE clause of the generated UPDATE.
		da.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey;
		cb = new System.Data.SqlClient.SqlCommandBuilder(da);
		// Generating the command reads the schema of sel. This and the adapter setup sit outside
		// the try blocks, so errors here, such as a select without a key column, reach the caller
		// as exceptions rather than "ERROR: " text.
		da.UpdateCommand = cb.GetUpdateCommand();

		try 
		{
			da.Fill(dt);
		} 
		catch (System.Exception x)
		{
			return "ERROR: " + x.Message;
		}
		
		if (dt.Rows.Count == 0)
		{
			// With no matching row the object is inserted instead, so one call covers both new and
			// existing records.
			return Crear();
		}
		else
		{
			// Only the first row is overwritten, even if sel returned several.
			FASIGNAClase2Row(this,dt.Rows[0]);
			
			try 
			{
				// The generated UPDATE compares the original values by default, so a row changed
				// elsewhere since the Fill raises a concurrency exception, which the catch turns
				// into an "ERROR: " message.
				da.Update(dt);
				dt.AcceptChanges();
				
				return "Actualizado correctamente";
			} 
			catch (System.Exception x)
			{
				return "ERROR: " + x.Message;
			}
		}
	}

	/// <summary>
	/// Inserts this object as a new FASIGNA row and returns a message; failures start with "ERROR:
	/// ".
	/// </summary>
	public string Crear()
	{
		System.Data.SqlClient.SqlConnection cnn;
		System.Data.SqlClient.SqlDataAdapter da;
		System.Data.SqlClient.SqlCommandBuilder cb;
		System.Data.DataTable dt = new System.Data.DataTable("FASIGNAClase");
		
		cnn = new System.Data.SqlClient.SqlConnection(cadenaConexion);
		// CadenaSelect loads every existing row into dt. Those rows stay Unchanged, so Update
		// sends only the added one.
		da = new System.Data.SqlClient.SqlDataAdapter(CadenaSelect, cnn);
		
		da.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey;
		cb = new System.Data.SqlClient.SqlCommandBuilder(da);
		// The builder derives the INSERT from the table schema loaded with key information.
		da.InsertCommand = cb.GetInsertCommand();
		
		try 
		{
			da.Fill(dt);
		} 
		catch (System.Exception x)
		{
			return "ERROR: " + x.Message;
		}
		
		// Adds the row in the Added state; the key column is left at its NewRow value, because
		// CLAVEUNICA is not written.
		nuevoFASIGNAClase(dt,this);
		
		try 
		{
			// Sends the single INSERT; database errors, for example a constraint violation, come
			// back through the catch as "ERROR: " text.
			da.Update(dt);
			dt.AcceptChanges();
			
			return "Se ha creado un nuevo FASIGNAClase";
		} 
		catch (System.Exception x)
		{
			return "ERROR: " + x.Message;
		}
	}

	/// <summary>
	/// Targets the row whose CLAVEUNICA equals this object's value.
	/// </summary>
	public string Borrar()
	{
		string sel = "SELECT * FROM FASIGNA WHERE CLAVEUNICA = " + CLAVEUNICA.ToString() + "";
		return Borrar(sel);
	}

	/// <summary>
	/// Deletes the first row sel returns; any further matching rows are left in place. Here the
	/// Fill is not inside a try, so connection or SQL errors reach the caller, while a query with
	/// no rows is reported as "ERROR: No hay datos".
	/// </summary>
	public string Borrar( string sel )
	{
		System.Data.SqlClient.SqlConnection cnn;
		System.Data.SqlClient.SqlDataAdapter da;
		System.Data.SqlClient.SqlCommandBuilder cb;
		System.Data.DataTable dt = new System.Data.DataTable("FASIGNAClase");
		
		cnn = new System.Data.SqlClient.SqlConnection(cadenaConexion);
		da = new System.Data.SqlClient.SqlDataAdapter(sel, cnn);
		
		da.MissingSchemaAction = System.Data.MissingSchemaAction.AddWithKey;
		cb = new System.Data.SqlClient.SqlCommandBuilder(da);
		da.DeleteCommand = cb.GetDeleteCommand();
		
		da.Fill(dt);
		if (dt.Rows.Count == 0)
		{
			return "ERROR: No hay datos";
		}
		else
		{
			// Delete only marks the row; nothing reaches the database until da.Update.
			dt.Rows[0].Delete();

			try 
			{
				// The generated DELETE matches on the original values, so a row changed elsewhere
				// since the Fill ends in the catch with an "ERROR: " message.
				da.Update(dt);
				dt.AcceptChanges();
				
				return "Borrado satisfactoriamente";
			} 
			catch (System.Exception x)
			{
				return "ERROR: " + x.Message;
			}
		}
		
	}

}
