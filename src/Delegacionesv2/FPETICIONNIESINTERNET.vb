Imports System.Data.SqlClient
Imports System.Text
Namespace Delegacionesv2
''' <summary>
''' Holds one row of table FPETICIONNIESINTERNET in private fields and exposes it three ways: typed
''' properties, an integer-position indexer and a column-name indexer. Shared helpers map between a
''' DataRow and an instance (row2FPETICIONNIESINTERNET, FPETICIONNIESINTERNET2Row,
''' nuevoFPETICIONNIESINTERNET). The public data methods (Tabla, Buscar, Actualizar, Crear, Borrar)
''' build SqlDataAdapter commands around those helpers. Every one of those data methods reads the
''' same Shared connection string, so a value passed to the second constructor changes it for all
''' instances.
''' </summary>
Public Class FPETICIONNIESINTERNET
    'Tabla FPETICIONNIESINTERNET

    ' Miembros privados de la clase
    Private _CLAVEUNICA As Integer
    ''' <summary>
    ''' Date fields use DateTime.MinValue to mean "no date". row2FPETICIONNIESINTERNET stores
    ''' MinValue when the column is NULL or cannot be parsed, and FPETICIONNIESINTERNET2Row writes
    ''' MinValue back as DBNull. _FECHASITUACION, _FECHADESIGNA and _FECHAAPRUEBADENIEGA follow the
    ''' same rule.
    ''' </summary>
    Private _FECHA As DateTime
    ''' <summary>
    ''' String fields keep whatever was assigned, including Nothing and text longer than the column.
    ''' The width limit is applied only when the matching property is read, through ajustarAncho.
    ''' </summary>
    Private _CIVILPENAL As String
    Private _SITUACION As String
    Private _REGISTRO As String
    Private _TRIBUNAL As String
    Private _NIG As String
    Private _FECHASITUACION As DateTime
    Private _PARTIDO As String
    Private _VIOLENCIA As String
    Private _MATERIA As String
    ''' <summary>
    ''' Integer fields (this one, _FASIGNANUMERO, _FASINTENDEFCLAVEUNICA, _NUMEROCALLE, _ESCALERA,
    ''' _PISO and the key) are loaded through Integer.Parse("0" + text). A NULL column therefore
    ''' becomes 0, and that 0 is later written back as 0, not as NULL.
    ''' </summary>
    Private _LETRADO1 As Integer
    Private _FECHADESIGNA As DateTime
    Private _PROCEDIMIE As String
    Private _SEXO As String
    Private _DEMANDANTE As String
    Private _DEFENDIDOAPE1 As String
    Private _DEFENDIDOAPE2 As String
    Private _DEFENDIDONOMBRE1 As String
    Private _DEFENDIDOD As String
    Private _DEFENDIDOCP As String
    Private _DEFENDIDOP As String
    Private _DEFENDIDOPROVI As String
    Private _DEFENDIDOFIJO As String
    Private _DEFENDIDOMOVIL As String
    Private _DEFENDIDOTIPODOC As String
    Private _DEFENDIDONIF As String
    Private _NACIONALIDAD As String
    Private _AUTORIZACION As String
    Private _MENOR As String
    Private _PDF As String
    Private _APROBADODENEGADO As String
    Private _FECHAAPRUEBADENIEGA As DateTime
    Private _FASIGNANUMERO As Integer
    Private _CAUSADENEGACION As String
    Private _NUMEROAUTOS As String
    Private _FASINTENDEFCLAVEUNICA As Integer
    Private _NUMEROPROC As String
    Private _DEFENDIDO As String
    Private _PAIS As String
    Private _TIPOPROCEDIMIENTO As String
    Private _ESTADOCIVIL As String
    Private _REGIMENECONOMICO As String
    Private _TIPOVIA As String
    Private _NUMEROCALLE As Integer
    Private _LETRA As String
    Private _ESCALERA As Integer
    Private _PISO As Integer
    Private _PUERTA As String
    Private _OTROS As String
    Private _PROVINCIAINE As String
    Private _MUNICIPIOINE As String
    Private _EnvioComision As String
    Private _NOMBREVIA As String
    Private _PRESTACIONESTIPO As String
    Private _DEFENEMAIL As String


    ' Funcion privada dentro de la clase para ajustar los campos de texto a la longitud
    ' definida en la base de datos
    Private Function ajustarAncho(ByVal cadena As String, ByVal ancho As Integer) As String
        ' Builds a run of spaces exactly ancho long. Appended to the input, it guarantees at least
        ' ancho characters, so the Substring below cannot run past the end even for an empty or
        ' Nothing input, since VB's string + treats a Nothing String as empty.
        Dim sb As New StringBuilder(New String(" "c, ancho))

        ' Pads, cuts to ancho, then trims both ends. With ancho 5: "ABC" becomes "ABC  " then
        ' "ABC"; "ABCDEFG" becomes "ABCDE"; "  AB" becomes "  AB " then "AB". The result is never
        ' longer than ancho, so it stays within the NVarChar size given to the same column in
        ' Actualizar and Crear.
        Return (cadena + sb.ToString).Substring(0, ancho).Trim
    End Function


    ' Creación de las propiedades de la clase
    Public Property CLAVEUNICA() As Integer
        Get
            Return Me._CLAVEUNICA
        End Get

        Set(ByVal value As Integer)
            Me._CLAVEUNICA = value
        End Set
    End Property

    ''' <summary>
    ''' Dates are returned exactly as stored; no width cut or trimming applies to them.
    ''' </summary>
    Public Property FECHA() As DateTime
        Get
            Return Me._FECHA
        End Get

        Set(ByVal value As DateTime)
            Me._FECHA = value
        End Set
    End Property

    Public Property CIVILPENAL() As String
        Get
            Return ajustarAncho(Me._CIVILPENAL, 1)
        End Get

        Set(ByVal value As String)
            Me._CIVILPENAL = value
        End Set
    End Property

    Public Property SITUACION() As String
        Get
            Return ajustarAncho(Me._SITUACION, 5)
        End Get

        Set(ByVal value As String)
            Me._SITUACION = value
        End Set
    End Property

    Public Property REGISTRO() As String
        Get
            Return ajustarAncho(Me._REGISTRO, 11)
        End Get

        Set(ByVal value As String)
            Me._REGISTRO = value
        End Set
    End Property

    Public Property TRIBUNAL() As String
        Get
            ' Width 5 matches @TRIBUNAL. SITUACION, PARTIDO, VIOLENCIA, MATERIA, DEFENDIDOCP and
            ' PAIS use the same width of 5.
            Return ajustarAncho(Me._TRIBUNAL, 5)
        End Get

        Set(ByVal value As String)
            Me._TRIBUNAL = value
        End Set
    End Property

    Public Property NIG() As String
        Get
            ' Read at 25 characters. DEFENDIDOAPE1, DEFENDIDOAPE2, DEFENDIDONOMBRE1 and
            ' NUMEROAUTOS share this width, and each matching parameter size is also 25.
            Return ajustarAncho(Me._NIG, 25)
        End Get

        Set(ByVal value As String)
            Me._NIG = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning DateTime.MinValue is how a caller clears this date, because
    ''' FPETICIONNIESINTERNET2Row turns MinValue into DBNull; any other value is saved as it is.
    ''' </summary>
    Public Property FECHASITUACION() As DateTime
        Get
            Return Me._FECHASITUACION
        End Get

        Set(ByVal value As DateTime)
            Me._FECHASITUACION = value
        End Set
    End Property

    Public Property PARTIDO() As String
        Get
            Return ajustarAncho(Me._PARTIDO, 5)
        End Get

        Set(ByVal value As String)
            Me._PARTIDO = value
        End Set
    End Property

    Public Property VIOLENCIA() As String
        Get
            Return ajustarAncho(Me._VIOLENCIA, 5)
        End Get

        Set(ByVal value As String)
            Me._VIOLENCIA = value
        End Set
    End Property

    Public Property MATERIA() As String
        Get
            Return ajustarAncho(Me._MATERIA, 5)
        End Get

        Set(ByVal value As String)
            Me._MATERIA = value
        End Set
    End Property

    Public Property LETRADO1() As Integer
        Get
            ' Assigning 0 does not clear the column. FPETICIONNIESINTERNET2Row writes integers
            ' unchanged, so 0 is stored as 0.
            Return Me._LETRADO1
        End Get

        Set(ByVal value As Integer)
            Me._LETRADO1 = value
        End Set
    End Property

    Public Property FECHADESIGNA() As DateTime
        Get
            Return Me._FECHADESIGNA
        End Get

        Set(ByVal value As DateTime)
            Me._FECHADESIGNA = value
        End Set
    End Property

    Public Property PROCEDIMIE() As String
        Get
            Return ajustarAncho(Me._PROCEDIMIE, 40)
        End Get

        Set(ByVal value As String)
            Me._PROCEDIMIE = value
        End Set
    End Property

    Public Property SEXO() As String
        Get
            ' Single-character fields (this one, DEMANDANTE, AUTORIZACION, MENOR,
            ' APROBADODENEGADO, LETRA, PUERTA, EnvioComision) count leading blanks before cutting.
            ' For example, " M" pads to " M ", is cut to " " and trims to an empty string.
            Return ajustarAncho(Me._SEXO, 1)
        End Get

        Set(ByVal value As String)
            Me._SEXO = value
        End Set
    End Property

    Public Property DEMANDANTE() As String
        Get
            Return ajustarAncho(Me._DEMANDANTE, 1)
        End Get

        Set(ByVal value As String)
            Me._DEMANDANTE = value
        End Set
    End Property

    Public Property DEFENDIDOAPE1() As String
        Get
            Return ajustarAncho(Me._DEFENDIDOAPE1, 25)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOAPE1 = value
        End Set
    End Property

    Public Property DEFENDIDOAPE2() As String
        Get
            Return ajustarAncho(Me._DEFENDIDOAPE2, 25)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOAPE2 = value
        End Set
    End Property

    Public Property DEFENDIDONOMBRE1() As String
        Get
            Return ajustarAncho(Me._DEFENDIDONOMBRE1, 25)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDONOMBRE1 = value
        End Set
    End Property

    Public Property DEFENDIDOD() As String
        Get
            ' Read at 75 characters, the same size as @DEFENDIDOD; DEFENDIDO uses the same width
            ' of 75.
            Return ajustarAncho(Me._DEFENDIDOD, 75)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOD = value
        End Set
    End Property

    Public Property DEFENDIDOCP() As String
        Get
            Return ajustarAncho(Me._DEFENDIDOCP, 5)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOCP = value
        End Set
    End Property

    Public Property DEFENDIDOP() As String
        Get
            Return ajustarAncho(Me._DEFENDIDOP, 30)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOP = value
        End Set
    End Property

    Public Property DEFENDIDOPROVI() As String
        Get
            ' Read at 40 characters, the same width as PROCEDIMIE; both matching parameter sizes
            ' are also 40.
            Return ajustarAncho(Me._DEFENDIDOPROVI, 40)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOPROVI = value
        End Set
    End Property

    Public Property DEFENDIDOFIJO() As String
        Get
            ' Kept as text cut to 20 characters, so leading zeros and symbols survive, because
            ' Trim removes only white space. DEFENDIDOMOVIL uses the same width.
            Return ajustarAncho(Me._DEFENDIDOFIJO, 20)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOFIJO = value
        End Set
    End Property

    Public Property DEFENDIDOMOVIL() As String
        Get
            Return ajustarAncho(Me._DEFENDIDOMOVIL, 20)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOMOVIL = value
        End Set
    End Property

    Public Property DEFENDIDOTIPODOC() As String
        Get
            ' Two-character field, like ESTADOCIVIL, REGIMENECONOMICO, PROVINCIAINE, MUNICIPIOINE
            ' and PRESTACIONESTIPO, so "ABC" reads as "AB".
            Return ajustarAncho(Me._DEFENDIDOTIPODOC, 2)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDOTIPODOC = value
        End Set
    End Property

    Public Property DEFENDIDONIF() As String
        Get
            ' Read at 15 characters, like NUMEROPROC and TIPOVIA. Trimming also drops blanks
            ' around the value, so " X1 " reads as "X1".
            Return ajustarAncho(Me._DEFENDIDONIF, 15)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDONIF = value
        End Set
    End Property

    Public Property NACIONALIDAD() As String
        Get
            ' The only 3-character width in the class, matching the size of @NACIONALIDAD.
            Return ajustarAncho(Me._NACIONALIDAD, 3)
        End Get

        Set(ByVal value As String)
            Me._NACIONALIDAD = value
        End Set
    End Property

    Public Property AUTORIZACION() As String
        Get
            Return ajustarAncho(Me._AUTORIZACION, 1)
        End Get

        Set(ByVal value As String)
            Me._AUTORIZACION = value
        End Set
    End Property

    Public Property MENOR() As String
        Get
            Return ajustarAncho(Me._MENOR, 1)
        End Get

        Set(ByVal value As String)
            Me._MENOR = value
        End Set
    End Property

    Public Property PDF() As String
        Get
            ' Read at 255 characters. A longer stored value comes back cut to its first 255
            ' characters, with any trailing blanks of that cut also removed.
            Return ajustarAncho(Me._PDF, 255)
        End Get

        Set(ByVal value As String)
            Me._PDF = value
        End Set
    End Property

    Public Property APROBADODENEGADO() As String
        Get
            Return ajustarAncho(Me._APROBADODENEGADO, 1)
        End Get

        Set(ByVal value As String)
            Me._APROBADODENEGADO = value
        End Set
    End Property

    Public Property FECHAAPRUEBADENIEGA() As DateTime
        Get
            Return Me._FECHAAPRUEBADENIEGA
        End Get

        Set(ByVal value As DateTime)
            Me._FECHAAPRUEBADENIEGA = value
        End Set
    End Property

    Public Property FASIGNANUMERO() As Integer
        Get
            Return Me._FASIGNANUMERO
        End Get

        Set(ByVal value As Integer)
            Me._FASIGNANUMERO = value
        End Set
    End Property

    Public Property CAUSADENEGACION() As String
        Get
            ' Shares the 255 width with PDF; these are the longest string widths in the class.
            Return ajustarAncho(Me._CAUSADENEGACION, 255)
        End Get

        Set(ByVal value As String)
            Me._CAUSADENEGACION = value
        End Set
    End Property

    Public Property NUMEROAUTOS() As String
        Get
            Return ajustarAncho(Me._NUMEROAUTOS, 25)
        End Get

        Set(ByVal value As String)
            Me._NUMEROAUTOS = value
        End Set
    End Property

    Public Property FASINTENDEFCLAVEUNICA() As Integer
        Get
            Return Me._FASINTENDEFCLAVEUNICA
        End Get

        Set(ByVal value As Integer)
            Me._FASINTENDEFCLAVEUNICA = value
        End Set
    End Property

    Public Property NUMEROPROC() As String
        Get
            Return ajustarAncho(Me._NUMEROPROC, 15)
        End Get

        Set(ByVal value As String)
            Me._NUMEROPROC = value
        End Set
    End Property

    Public Property DEFENDIDO() As String
        Get
            Return ajustarAncho(Me._DEFENDIDO, 75)
        End Get

        Set(ByVal value As String)
            Me._DEFENDIDO = value
        End Set
    End Property

    Public Property PAIS() As String
        Get
            Return ajustarAncho(Me._PAIS, 5)
        End Get

        Set(ByVal value As String)
            Me._PAIS = value
        End Set
    End Property

    Public Property TIPOPROCEDIMIENTO() As String
        Get
            Return ajustarAncho(Me._TIPOPROCEDIMIENTO, 20)
        End Get

        Set(ByVal value As String)
            Me._TIPOPROCEDIMIENTO = value
        End Set
    End Property

    Public Property ESTADOCIVIL() As String
        Get
            Return ajustarAncho(Me._ESTADOCIVIL, 2)
        End Get

        Set(ByVal value As String)
            Me._ESTADOCIVIL = value
        End Set
    End Property

    Public Property REGIMENECONOMICO() As String
        Get
            Return ajustarAncho(Me._REGIMENECONOMICO, 2)
        End Get

        Set(ByVal value As String)
            Me._REGIMENECONOMICO = value
        End Set
    End Property

    Public Property TIPOVIA() As String
        Get
            Return ajustarAncho(Me._TIPOVIA, 15)
        End Get

        Set(ByVal value As String)
            Me._TIPOVIA = value
        End Set
    End Property

    ''' <summary>
    ''' NUMEROCALLE, ESCALERA and PISO are plain integers. Through the indexers, "" sets 0, and a
    ''' leading minus sign is accepted only by the fallback parse.
    ''' </summary>
    Public Property NUMEROCALLE() As Integer
        Get
            Return Me._NUMEROCALLE
        End Get

        Set(ByVal value As Integer)
            Me._NUMEROCALLE = value
        End Set
    End Property

    Public Property LETRA() As String
        Get
            Return ajustarAncho(Me._LETRA, 1)
        End Get

        Set(ByVal value As String)
            Me._LETRA = value
        End Set
    End Property

    Public Property ESCALERA() As Integer
        Get
            Return Me._ESCALERA
        End Get

        Set(ByVal value As Integer)
            Me._ESCALERA = value
        End Set
    End Property

    Public Property PISO() As Integer
        Get
            Return Me._PISO
        End Get

        Set(ByVal value As Integer)
            Me._PISO = value
        End Set
    End Property

    Public Property PUERTA() As String
        Get
            Return ajustarAncho(Me._PUERTA, 1)
        End Get

        Set(ByVal value As String)
            Me._PUERTA = value
        End Set
    End Property

    Public Property OTROS() As String
        Get
            Return ajustarAncho(Me._OTROS, 30)
        End Get

        Set(ByVal value As String)
            Me._OTROS = value
        End Set
    End Property

    Public Property PROVINCIAINE() As String
        Get
            Return ajustarAncho(Me._PROVINCIAINE, 2)
        End Get

        Set(ByVal value As String)
            Me._PROVINCIAINE = value
        End Set
    End Property

    Public Property MUNICIPIOINE() As String
        Get
            Return ajustarAncho(Me._MUNICIPIOINE, 2)
        End Get

        Set(ByVal value As String)
            Me._MUNICIPIOINE = value
        End Set
    End Property

    Public Property EnvioComision() As String
        Get
            ' The property name is mixed-case, and the string indexer and the row mapping use
            ' exactly this spelling as the column name.
            Return ajustarAncho(Me._EnvioComision, 1)
        End Get

        Set(ByVal value As String)
            Me._EnvioComision = value
        End Set
    End Property

    Public Property NOMBREVIA() As String
        Get
            ' Read at 65 characters, matching @NOMBREVIA; no other field in the class has this
            ' width.
            Return ajustarAncho(Me._NOMBREVIA, 65)
        End Get

        Set(ByVal value As String)
            Me._NOMBREVIA = value
        End Set
    End Property

    Public Property PRESTACIONESTIPO() As String
        Get
            Return ajustarAncho(Me._PRESTACIONESTIPO, 2)
        End Get

        Set(ByVal value As String)
            Me._PRESTACIONESTIPO = value
        End Set
    End Property

    Public Property DEFENEMAIL() As String
        Get
            ' Read at 70 characters, matching @DEFENEMAIL. This is the last of the 56 positions
            ' served by the integer indexer, at index 55.
            Return ajustarAncho(Me._DEFENEMAIL, 70)
        End Get

        Set(ByVal value As String)
            Me._DEFENEMAIL = value
        End Set
    End Property

    ' Constructores de la clase
    ' vacío
    Public Sub New()
    End Sub

    ' con la cadena de conexión como parámetro
    Public Sub New(ByVal conex As String)
        ' Assigns the Shared connection string, not a per-object copy. Every instance and Shared
        ' method, including ones already in use, uses conex from this point on.
        cadenaConexion = conex
    End Sub

    'Definición de cadena de conexión y sentencia de consulta
    Private Shared cadenaConexion As String = Global.System.Configuration.ConfigurationManager.ConnectionStrings("CABOGADOS").ConnectionString
    ''' <summary>
    ''' Public and writable. Tabla() and Crear() both load through it, so changing it changes what
    ''' both of them read.
    ''' </summary>
    Public Shared CadenaSelect As String = "SELECT * FROM FPETICIONNIESINTERNET"

    ' Propiedades por defecto sobrecargadas para la clase
    Default Public Property Campo(ByVal index As Integer) As String
        Get
            ' Every branch reads through the typed property. Strings therefore come back trimmed
            ' to their width, and dates and integers come back through ToString in the current
            ' culture's format.
            If index = 0 Then
                ' Gives plain digits, for example "12", which the setter at index 0 parses back to
                ' 12.
                Return Me.CLAVEUNICA.ToString()
            ElseIf index = 1 Then
                ' Formatted with the current culture. MinValue comes out as that culture's form of
                ' 1 January 0001, which DateTime.Parse turns back into MinValue under the same
                ' culture.
                Return Me.FECHA.ToString()
            ElseIf index = 2 Then
                Return Me.CIVILPENAL.ToString()
            ElseIf index = 3 Then
                Return Me.SITUACION.ToString()
            ElseIf index = 4 Then
                Return Me.REGISTRO.ToString()
            ElseIf index = 5 Then
                Return Me.TRIBUNAL.ToString()
            ElseIf index = 6 Then
                Return Me.NIG.ToString()
            ElseIf index = 7 Then
                Return Me.FECHASITUACION.ToString()
            ElseIf index = 8 Then
                Return Me.PARTIDO.ToString()
            ElseIf index = 9 Then
                Return Me.VIOLENCIA.ToString()
            ElseIf index = 10 Then
                Return Me.MATERIA.ToString()
            ElseIf index = 11 Then
                Return Me.LETRADO1.ToString()
            ElseIf index = 12 Then
                Return Me.FECHADESIGNA.ToString()
            ElseIf index = 13 Then
                Return Me.PROCEDIMIE.ToString()
            ElseIf index = 14 Then
                Return Me.SEXO.ToString()
            ElseIf index = 15 Then
                Return Me.DEMANDANTE.ToString()
            ElseIf index = 16 Then
                Return Me.DEFENDIDOAPE1.ToString()
            ElseIf index = 17 Then
                Return Me.DEFENDIDOAPE2.ToString()
            ElseIf index = 18 Then
                Return Me.DEFENDIDONOMBRE1.ToString()
            ElseIf index = 19 Then
                Return Me.DEFENDIDOD.ToString()
            ElseIf index = 20 Then
                Return Me.DEFENDIDOCP.ToString()
            ElseIf index = 21 Then
                Return Me.DEFENDIDOP.ToString()
            ElseIf index = 22 Then
                Return Me.DEFENDIDOPROVI.ToString()
            ElseIf index = 23 Then
                Return Me.DEFENDIDOFIJO.ToString()
            ElseIf index = 24 Then
                Return Me.DEFENDIDOMOVIL.ToString()
            ElseIf index = 25 Then
                Return Me.DEFENDIDOTIPODOC.ToString()
            ElseIf index = 26 Then
                Return Me.DEFENDIDONIF.ToString()
            ElseIf index = 27 Then
                Return Me.NACIONALIDAD.ToString()
            ElseIf index = 28 Then
                Return Me.AUTORIZACION.ToString()
            ElseIf index = 29 Then
                Return Me.MENOR.ToString()
            ElseIf index = 30 Then
                Return Me.PDF.ToString()
            ElseIf index = 31 Then
                Return Me.APROBADODENEGADO.ToString()
            ElseIf index = 32 Then
                Return Me.FECHAAPRUEBADENIEGA.ToString()
            ElseIf index = 33 Then
                Return Me.FASIGNANUMERO.ToString()
            ElseIf index = 34 Then
                Return Me.CAUSADENEGACION.ToString()
            ElseIf index = 35 Then
                Return Me.NUMEROAUTOS.ToString()
            ElseIf index = 36 Then
                Return Me.FASINTENDEFCLAVEUNICA.ToString()
            ElseIf index = 37 Then
                Return Me.NUMEROPROC.ToString()
            ElseIf index = 38 Then
                Return Me.DEFENDIDO.ToString()
            ElseIf index = 39 Then
                Return Me.PAIS.ToString()
            ElseIf index = 40 Then
                Return Me.TIPOPROCEDIMIENTO.ToString()
            ElseIf index = 41 Then
                Return Me.ESTADOCIVIL.ToString()
            ElseIf index = 42 Then
                Return Me.REGIMENECONOMICO.ToString()
            ElseIf index = 43 Then
                Return Me.TIPOVIA.ToString()
            ElseIf index = 44 Then
                Return Me.NUMEROCALLE.ToString()
            ElseIf index = 45 Then
                Return Me.LETRA.ToString()
            ElseIf index = 46 Then
                Return Me.ESCALERA.ToString()
            ElseIf index = 47 Then
                Return Me.PISO.ToString()
            ElseIf index = 48 Then
                Return Me.PUERTA.ToString()
            ElseIf index = 49 Then
                Return Me.OTROS.ToString()
            ElseIf index = 50 Then
                Return Me.PROVINCIAINE.ToString()
            ElseIf index = 51 Then
                Return Me.MUNICIPIOINE.ToString()
            ElseIf index = 52 Then
                Return Me.EnvioComision.ToString()
            ElseIf index = 53 Then
                Return Me.NOMBREVIA.ToString()
            ElseIf index = 54 Then
                Return Me.PRESTACIONESTIPO.ToString()
            ElseIf index = 55 Then
                Return Me.DEFENEMAIL.ToString()
            Else
                ' Any index above 55 or below 0 ends here, so callers cannot tell a bad index from
                ' an empty field.
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            ' Strings are stored as given, and the width limit still applies later when they are
            ' read. Integers and dates are parsed, with the fallbacks shown in each branch.
            If index = 0 Then
                Try
                    ' Prefixing "0" turns "" and Nothing into "0", so both set 0, and "42" sets 42
                    ' (from "042"). A negative value such as "-5" makes "0-5", which fails, so the
                    ' Catch parses "-5" itself. Text that is not a number fails both times, and
                    ' the second exception reaches the caller.
                    Me.CLAVEUNICA = Integer.Parse("0" + value)
                Catch
                    Me.CLAVEUNICA = Integer.Parse(value)
                End Try
            ElseIf index = 1 Then
                Try
                    ' A value DateTime.Parse rejects under the current culture, including "", sets
                    ' the current time, not MinValue. A blank date written through the indexer is
                    ' therefore later saved as that time, not as NULL.
                    Me.FECHA = DateTime.Parse(value)
                Catch
                    Me.FECHA = DateTime.Now
                End Try
            ElseIf index = 2 Then
                Me.CIVILPENAL = value
            ElseIf index = 3 Then
                Me.SITUACION = value
            ElseIf index = 4 Then
                Me.REGISTRO = value
            ElseIf index = 5 Then
                Me.TRIBUNAL = value
            ElseIf index = 6 Then
                Me.NIG = value
            ElseIf index = 7 Then
                Try
                    Me.FECHASITUACION = DateTime.Parse(value)
                Catch
                    Me.FECHASITUACION = DateTime.Now
                End Try
            ElseIf index = 8 Then
                Me.PARTIDO = value
            ElseIf index = 9 Then
                Me.VIOLENCIA = value
            ElseIf index = 10 Then
                Me.MATERIA = value
            ElseIf index = 11 Then
                Try
                    Me.LETRADO1 = Integer.Parse("0" + value)
                Catch
                    Me.LETRADO1 = Integer.Parse(value)
                End Try
            ElseIf index = 12 Then
                Try
                    Me.FECHADESIGNA = DateTime.Parse(value)
                Catch
                    Me.FECHADESIGNA = DateTime.Now
                End Try
            ElseIf index = 13 Then
                Me.PROCEDIMIE = value
            ElseIf index = 14 Then
                Me.SEXO = value
            ElseIf index = 15 Then
                Me.DEMANDANTE = value
            ElseIf index = 16 Then
                Me.DEFENDIDOAPE1 = value
            ElseIf index = 17 Then
                Me.DEFENDIDOAPE2 = value
            ElseIf index = 18 Then
                Me.DEFENDIDONOMBRE1 = value
            ElseIf index = 19 Then
                Me.DEFENDIDOD = value
            ElseIf index = 20 Then
                Me.DEFENDIDOCP = value
            ElseIf index = 21 Then
                Me.DEFENDIDOP = value
            ElseIf index = 22 Then
                Me.DEFENDIDOPROVI = value
            ElseIf index = 23 Then
                Me.DEFENDIDOFIJO = value
            ElseIf index = 24 Then
                Me.DEFENDIDOMOVIL = value
            ElseIf index = 25 Then
                Me.DEFENDIDOTIPODOC = value
            ElseIf index = 26 Then
                Me.DEFENDIDONIF = value
            ElseIf index = 27 Then
                Me.NACIONALIDAD = value
            ElseIf index = 28 Then
                Me.AUTORIZACION = value
            ElseIf index = 29 Then
                Me.MENOR = value
            ElseIf index = 30 Then
                Me.PDF = value
            ElseIf index = 31 Then
                Me.APROBADODENEGADO = value
            ElseIf index = 32 Then
                Try
                    Me.FECHAAPRUEBADENIEGA = DateTime.Parse(value)
                Catch
                    Me.FECHAAPRUEBADENIEGA = DateTime.Now
                End Try
            ElseIf index = 33 Then
                Try
                    Me.FASIGNANUMERO = Integer.Parse("0" + value)
                Catch
                    Me.FASIGNANUMERO = Integer.Parse(value)
                End Try
            ElseIf index = 34 Then
                Me.CAUSADENEGACION = value
            ElseIf index = 35 Then
                Me.NUMEROAUTOS = value
            ElseIf index = 36 Then
                Try
                    Me.FASINTENDEFCLAVEUNICA = Integer.Parse("0" + value)
                Catch
                    Me.FASINTENDEFCLAVEUNICA = Integer.Parse(value)
                End Try
            ElseIf index = 37 Then
                Me.NUMEROPROC = value
            ElseIf index = 38 Then
                Me.DEFENDIDO = value
            ElseIf index = 39 Then
                Me.PAIS = value
            ElseIf index = 40 Then
                Me.TIPOPROCEDIMIENTO = value
            ElseIf index = 41 Then
                Me.ESTADOCIVIL = value
            ElseIf index = 42 Then
                Me.REGIMENECONOMICO = value
            ElseIf index = 43 Then
                Me.TIPOVIA = value
            ElseIf index = 44 Then
                Try
                    Me.NUMEROCALLE = Integer.Parse("0" + value)
                Catch
                    Me.NUMEROCALLE = Integer.Parse(value)
                End Try
            ElseIf index = 45 Then
                Me.LETRA = value
            ElseIf index = 46 Then
                Try
                    Me.ESCALERA = Integer.Parse("0" + value)
                Catch
                    Me.ESCALERA = Integer.Parse(value)
                End Try
            ElseIf index = 47 Then
                Try
                    Me.PISO = Integer.Parse("0" + value)
                Catch
                    Me.PISO = Integer.Parse(value)
                End Try
            ElseIf index = 48 Then
                Me.PUERTA = value
            ElseIf index = 49 Then
                Me.OTROS = value
            ElseIf index = 50 Then
                Me.PROVINCIAINE = value
            ElseIf index = 51 Then
                Me.MUNICIPIOINE = value
            ElseIf index = 52 Then
                Me.EnvioComision = value
            ElseIf index = 53 Then
                Me.NOMBREVIA = value
            ElseIf index = 54 Then
                Me.PRESTACIONESTIPO = value
            ElseIf index = 55 Then
                Me.DEFENEMAIL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as the integer indexer, keyed by column name. Names are compared with VB's =
    ''' operator under the project's Option Compare setting, so they must match the spellings used
    ''' here, such as "EnvioComision". An unknown name reads as "" and writes nothing.
    ''' </summary>
    Default Public Property Campo(ByVal index As String) As String
        Get
            If index = "CLAVEUNICA" Then
                Return Me.CLAVEUNICA.ToString()
            ElseIf index = "FECHA" Then
                Return Me.FECHA.ToString()
            ElseIf index = "CIVILPENAL" Then
                Return Me.CIVILPENAL.ToString()
            ElseIf index = "SITUACION" Then
                Return Me.SITUACION.ToString()
            ElseIf index = "REGISTRO" Then
                Return Me.REGISTRO.ToString()
            ElseIf index = "TRIBUNAL" Then
                Return Me.TRIBUNAL.ToString()
            ElseIf index = "NIG" Then
                Return Me.NIG.ToString()
            ElseIf index = "FECHASITUACION" Then
                Return Me.FECHASITUACION.ToString()
            ElseIf index = "PARTIDO" Then
                Return Me.PARTIDO.ToString()
            ElseIf index = "VIOLENCIA" Then
                Return Me.VIOLENCIA.ToString()
            ElseIf index = "MATERIA" Then
                Return Me.MATERIA.ToString()
            ElseIf index = "LETRADO1" Then
                Return Me.LETRADO1.ToString()
            ElseIf index = "FECHADESIGNA" Then
                Return Me.FECHADESIGNA.ToString()
            ElseIf index = "PROCEDIMIE" Then
                Return Me.PROCEDIMIE.ToString()
            ElseIf index = "SEXO" Then
                Return Me.SEXO.ToString()
            ElseIf index = "DEMANDANTE" Then
                Return Me.DEMANDANTE.ToString()
            ElseIf index = "DEFENDIDOAPE1" Then
                Return Me.DEFENDIDOAPE1.ToString()
            ElseIf index = "DEFENDIDOAPE2" Then
                Return Me.DEFENDIDOAPE2.ToString()
            ElseIf index = "DEFENDIDONOMBRE1" Then
                Return Me.DEFENDIDONOMBRE1.ToString()
            ElseIf index = "DEFENDIDOD" Then
                Return Me.DEFENDIDOD.ToString()
            ElseIf index = "DEFENDIDOCP" Then
                Return Me.DEFENDIDOCP.ToString()
            ElseIf index = "DEFENDIDOP" Then
                Return Me.DEFENDIDOP.ToString()
            ElseIf index = "DEFENDIDOPROVI" Then
                Return Me.DEFENDIDOPROVI.ToString()
            ElseIf index = "DEFENDIDOFIJO" Then
                Return Me.DEFENDIDOFIJO.ToString()
            ElseIf index = "DEFENDIDOMOVIL" Then
                Return Me.DEFENDIDOMOVIL.ToString()
            ElseIf index = "DEFENDIDOTIPODOC" Then
                Return Me.DEFENDIDOTIPODOC.ToString()
            ElseIf index = "DEFENDIDONIF" Then
                Return Me.DEFENDIDONIF.ToString()
            ElseIf index = "NACIONALIDAD" Then
                Return Me.NACIONALIDAD.ToString()
            ElseIf index = "AUTORIZACION" Then
                Return Me.AUTORIZACION.ToString()
            ElseIf index = "MENOR" Then
                Return Me.MENOR.ToString()
            ElseIf index = "PDF" Then
                Return Me.PDF.ToString()
            ElseIf index = "APROBADODENEGADO" Then
                Return Me.APROBADODENEGADO.ToString()
            ElseIf index = "FECHAAPRUEBADENIEGA" Then
                Return Me.FECHAAPRUEBADENIEGA.ToString()
            ElseIf index = "FASIGNANUMERO" Then
                Return Me.FASIGNANUMERO.ToString()
            ElseIf index = "CAUSADENEGACION" Then
                Return Me.CAUSADENEGACION.ToString()
            ElseIf index = "NUMEROAUTOS" Then
                Return Me.NUMEROAUTOS.ToString()
            ElseIf index = "FASINTENDEFCLAVEUNICA" Then
                Return Me.FASINTENDEFCLAVEUNICA.ToString()
            ElseIf index = "NUMEROPROC" Then
                Return Me.NUMEROPROC.ToString()
            ElseIf index = "DEFENDIDO" Then
                Return Me.DEFENDIDO.ToString()
            ElseIf index = "PAIS" Then
                Return Me.PAIS.ToString()
            ElseIf index = "TIPOPROCEDIMIENTO" Then
                Return Me.TIPOPROCEDIMIENTO.ToString()
            ElseIf index = "ESTADOCIVIL" Then
                Return Me.ESTADOCIVIL.ToString()
            ElseIf index = "REGIMENECONOMICO" Then
                Return Me.REGIMENECONOMICO.ToString()
            ElseIf index = "TIPOVIA" Then
                Return Me.TIPOVIA.ToString()
            ElseIf index = "NUMEROCALLE" Then
                Return Me.NUMEROCALLE.ToString()
            ElseIf index = "LETRA" Then
                Return Me.LETRA.ToString()
            ElseIf index = "ESCALERA" Then
                Return Me.ESCALERA.ToString()
            ElseIf index = "PISO" Then
                Return Me.PISO.ToString()
            ElseIf index = "PUERTA" Then
                Return Me.PUERTA.ToString()
            ElseIf index = "OTROS" Then
                Return Me.OTROS.ToString()
            ElseIf index = "PROVINCIAINE" Then
                Return Me.PROVINCIAINE.ToString()
            ElseIf index = "MUNICIPIOINE" Then
                Return Me.MUNICIPIOINE.ToString()
            ElseIf index = "EnvioComision" Then
                Return Me.EnvioComision.ToString()
            ElseIf index = "NOMBREVIA" Then
                Return Me.NOMBREVIA.ToString()
            ElseIf index = "PRESTACIONESTIPO" Then
                Return Me.PRESTACIONESTIPO.ToString()
            ElseIf index = "DEFENEMAIL" Then
                Return Me.DEFENEMAIL.ToString()
            Else
                ' Unknown names end here, so a misspelt column name looks the same as an empty
                ' value.
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            ' Parsing follows the integer indexer. Integers get the "0" prefix and then a plain
            ' parse, and dates that fail to parse fall back to DateTime.Now.
            If index = "CLAVEUNICA" Then
                Try
                    Me.CLAVEUNICA = Integer.Parse("0" + value)
                Catch
                    Me.CLAVEUNICA = Integer.Parse(value)
                End Try
            ElseIf index = "FECHA" Then
                Try
                    Me.FECHA = DateTime.Parse(value)
                Catch
                    Me.FECHA = DateTime.Now
                End Try
            ElseIf index = "CIVILPENAL" Then
                Me.CIVILPENAL = value
            ElseIf index = "SITUACION" Then
                Me.SITUACION = value
            ElseIf index = "REGISTRO" Then
                Me.REGISTRO = value
            ElseIf index = "TRIBUNAL" Then
                Me.TRIBUNAL = value
            ElseIf index = "NIG" Then
                Me.NIG = value
            ElseIf index = "FECHASITUACION" Then
                Try
                    Me.FECHASITUACION = DateTime.Parse(value)
                Catch
                    Me.FECHASITUACION = DateTime.Now
                End Try
            ElseIf index = "PARTIDO" Then
                Me.PARTIDO = value
            ElseIf index = "VIOLENCIA" Then
                Me.VIOLENCIA = value
            ElseIf index = "MATERIA" Then
                Me.MATERIA = value
            ElseIf index = "LETRADO1" Then
                Try
                    Me.LETRADO1 = Integer.Parse("0" + value)
                Catch
                    Me.LETRADO1 = Integer.Parse(value)
                End Try
            ElseIf index = "FECHADESIGNA" Then
                Try
                    Me.FECHADESIGNA = DateTime.Parse(value)
                Catch
                    Me.FECHADESIGNA = DateTime.Now
                End Try
            ElseIf index = "PROCEDIMIE" Then
                Me.PROCEDIMIE = value
            ElseIf index = "SEXO" Then
                Me.SEXO = value
            ElseIf index = "DEMANDANTE" Then
                Me.DEMANDANTE = value
            ElseIf index = "DEFENDIDOAPE1" Then
                Me.DEFENDIDOAPE1 = value
            ElseIf index = "DEFENDIDOAPE2" Then
                Me.DEFENDIDOAPE2 = value
            ElseIf index = "DEFENDIDONOMBRE1" Then
                Me.DEFENDIDONOMBRE1 = value
            ElseIf index = "DEFENDIDOD" Then
                Me.DEFENDIDOD = value
            ElseIf index = "DEFENDIDOCP" Then
                Me.DEFENDIDOCP = value
            ElseIf index = "DEFENDIDOP" Then
                Me.DEFENDIDOP = value
            ElseIf index = "DEFENDIDOPROVI" Then
                Me.DEFENDIDOPROVI = value
            ElseIf index = "DEFENDIDOFIJO" Then
                Me.DEFENDIDOFIJO = value
            ElseIf index = "DEFENDIDOMOVIL" Then
                Me.DEFENDIDOMOVIL = value
            ElseIf index = "DEFENDIDOTIPODOC" Then
                Me.DEFENDIDOTIPODOC = value
            ElseIf index = "DEFENDIDONIF" Then
                Me.DEFENDIDONIF = value
            ElseIf index = "NACIONALIDAD" Then
                Me.NACIONALIDAD = value
            ElseIf index = "AUTORIZACION" Then
                Me.AUTORIZACION = value
            ElseIf index = "MENOR" Then
                Me.MENOR = value
            ElseIf index = "PDF" Then
                Me.PDF = value
            ElseIf index = "APROBADODENEGADO" Then
                Me.APROBADODENEGADO = value
            ElseIf index = "FECHAAPRUEBADENIEGA" Then
                Try
                    Me.FECHAAPRUEBADENIEGA = DateTime.Parse(value)
                Catch
                    Me.FECHAAPRUEBADENIEGA = DateTime.Now
                End Try
            ElseIf index = "FASIGNANUMERO" Then
                Try
                    Me.FASIGNANUMERO = Integer.Parse("0" + value)
                Catch
                    Me.FASIGNANUMERO = Integer.Parse(value)
                End Try
            ElseIf index = "CAUSADENEGACION" Then
                Me.CAUSADENEGACION = value
            ElseIf index = "NUMEROAUTOS" Then
                Me.NUMEROAUTOS = value
            ElseIf index = "FASINTENDEFCLAVEUNICA" Then
                Try
                    Me.FASINTENDEFCLAVEUNICA = Integer.Parse("0" + value)
                Catch
                    Me.FASINTENDEFCLAVEUNICA = Integer.Parse(value)
                End Try
            ElseIf index = "NUMEROPROC" Then
                Me.NUMEROPROC = value
            ElseIf index = "DEFENDIDO" Then
                Me.DEFENDIDO = value
            ElseIf index = "PAIS" Then
                Me.PAIS = value
            ElseIf index = "TIPOPROCEDIMIENTO" Then
                Me.TIPOPROCEDIMIENTO = value
            ElseIf index = "ESTADOCIVIL" Then
                Me.ESTADOCIVIL = value
            ElseIf index = "REGIMENECONOMICO" Then
                Me.REGIMENECONOMICO = value
            ElseIf index = "TIPOVIA" Then
                Me.TIPOVIA = value
            ElseIf index = "NUMEROCALLE" Then
                Try
                    Me.NUMEROCALLE = Integer.Parse("0" + value)
                Catch
                    Me.NUMEROCALLE = Integer.Parse(value)
                End Try
            ElseIf index = "LETRA" Then
                Me.LETRA = value
            ElseIf index = "ESCALERA" Then
                Try
                    Me.ESCALERA = Integer.Parse("0" + value)
                Catch
                    Me.ESCALERA = Integer.Parse(value)
                End Try
            ElseIf index = "PISO" Then
                Try
                    Me.PISO = Integer.Parse("0" + value)
                Catch
                    Me.PISO = Integer.Parse(value)
                End Try
            ElseIf index = "PUERTA" Then
                Me.PUERTA = value
            ElseIf index = "OTROS" Then
                Me.OTROS = value
            ElseIf index = "PROVINCIAINE" Then
                Me.PROVINCIAINE = value
            ElseIf index = "MUNICIPIOINE" Then
                Me.MUNICIPIOINE = value
            ElseIf index = "EnvioComision" Then
                Me.EnvioComision = value
            ElseIf index = "NOMBREVIA" Then
                Me.NOMBREVIA = value
            ElseIf index = "PRESTACIONESTIPO" Then
                Me.PRESTACIONESTIPO = value
            ElseIf index = "DEFENEMAIL" Then
                Me.DEFENEMAIL = value
            End If
        End Set
    End Property

    ' Funciones estáticas (Shared)
    ' Convertir fila de la tabla en un objeto de esta clase
    Private Shared Function row2FPETICIONNIESINTERNET(ByVal r As DataRow) As FPETICIONNIESINTERNET
        ' Builds an instance from a row of this table; each named column must exist in the row's
        ' table, or the row indexer throws. Dates fall back to MinValue here, whereas the Campo
        ' setters use DateTime.Now.
        Dim c As New FPETICIONNIESINTERNET
        ' NULL reads as "" through DBNull.ToString, so "0" + "" gives 0. There is no fallback
        ' parse here: a stored negative key such as -5 gives "0-5", and Integer.Parse throws out
        ' of this function.
        c.CLAVEUNICA = Integer.Parse("0" + r("CLAVEUNICA").ToString())
        Try
            ' The column is turned into text and parsed back under the current culture. NULL gives
            ' "", which fails, so the Catch stores MinValue as the no-date marker.
            c.FECHA = DateTime.Parse(r("FECHA").ToString())
        Catch
            c.FECHA = DateTime.MinValue
        End Try
        ' String columns go through ToString, so NULL becomes "" and no string field is Nothing
        ' after loading.
        c.CIVILPENAL = r("CIVILPENAL").ToString()
        c.SITUACION = r("SITUACION").ToString()
        c.REGISTRO = r("REGISTRO").ToString()
        c.TRIBUNAL = r("TRIBUNAL").ToString()
        c.NIG = r("NIG").ToString()
        Try
            c.FECHASITUACION = DateTime.Parse(r("FECHASITUACION").ToString())
        Catch
            c.FECHASITUACION = DateTime.MinValue
        End Try
        c.PARTIDO = r("PARTIDO").ToString()
        c.VIOLENCIA = r("VIOLENCIA").ToString()
        c.MATERIA = r("MATERIA").ToString()
        ' Same "0"-prefix rule as the key. All seven integer columns, key included, are read this
        ' way and throw on a negative stored value.
        c.LETRADO1 = Integer.Parse("0" + r("LETRADO1").ToString())
        Try
            c.FECHADESIGNA = DateTime.Parse(r("FECHADESIGNA").ToString())
        Catch
            c.FECHADESIGNA = DateTime.MinValue
        End Try
        c.PROCEDIMIE = r("PROCEDIMIE").ToString()
        c.SEXO = r("SEXO").ToString()
        c.DEMANDANTE = r("DEMANDANTE").ToString()
        c.DEFENDIDOAPE1 = r("DEFENDIDOAPE1").ToString()
        c.DEFENDIDOAPE2 = r("DEFENDIDOAPE2").ToString()
        c.DEFENDIDONOMBRE1 = r("DEFENDIDONOMBRE1").ToString()
        c.DEFENDIDOD = r("DEFENDIDOD").ToString()
        c.DEFENDIDOCP = r("DEFENDIDOCP").ToString()
        c.DEFENDIDOP = r("DEFENDIDOP").ToString()
        c.DEFENDIDOPROVI = r("DEFENDIDOPROVI").ToString()
        c.DEFENDIDOFIJO = r("DEFENDIDOFIJO").ToString()
        c.DEFENDIDOMOVIL = r("DEFENDIDOMOVIL").ToString()
        c.DEFENDIDOTIPODOC = r("DEFENDIDOTIPODOC").ToString()
        c.DEFENDIDONIF = r("DEFENDIDONIF").ToString()
        c.NACIONALIDAD = r("NACIONALIDAD").ToString()
        c.AUTORIZACION = r("AUTORIZACION").ToString()
        c.MENOR = r("MENOR").ToString()
        c.PDF = r("PDF").ToString()
        c.APROBADODENEGADO = r("APROBADODENEGADO").ToString()
        Try
            c.FECHAAPRUEBADENIEGA = DateTime.Parse(r("FECHAAPRUEBADENIEGA").ToString())
        Catch
            c.FECHAAPRUEBADENIEGA = DateTime.MinValue
        End Try
        c.FASIGNANUMERO = Integer.Parse("0" + r("FASIGNANUMERO").ToString())
        c.CAUSADENEGACION = r("CAUSADENEGACION").ToString()
        c.NUMEROAUTOS = r("NUMEROAUTOS").ToString()
        c.FASINTENDEFCLAVEUNICA = Integer.Parse("0" + r("FASINTENDEFCLAVEUNICA").ToString())
        c.NUMEROPROC = r("NUMEROPROC").ToString()
        c.DEFENDIDO = r("DEFENDIDO").ToString()
        c.PAIS = r("PAIS").ToString()
        c.TIPOPROCEDIMIENTO = r("TIPOPROCEDIMIENTO").ToString()
        c.ESTADOCIVIL = r("ESTADOCIVIL").ToString()
        c.REGIMENECONOMICO = r("REGIMENECONOMICO").ToString()
        c.TIPOVIA = r("TIPOVIA").ToString()
        c.NUMEROCALLE = Integer.Parse("0" + r("NUMEROCALLE").ToString())
        c.LETRA = r("LETRA").ToString()
        c.ESCALERA = Integer.Parse("0" + r("ESCALERA").ToString())
        c.PISO = Integer.Parse("0" + r("PISO").ToString())
        c.PUERTA = r("PUERTA").ToString()
        c.OTROS = r("OTROS").ToString()
        c.PROVINCIAINE = r("PROVINCIAINE").ToString()
        c.MUNICIPIOINE = r("MUNICIPIOINE").ToString()
        c.EnvioComision = r("EnvioComision").ToString()
        c.NOMBREVIA = r("NOMBREVIA").ToString()
        c.PRESTACIONESTIPO = r("PRESTACIONESTIPO").ToString()
        c.DEFENEMAIL = r("DEFENEMAIL").ToString()
        ' The returned object keeps the row's untrimmed text in its fields; the width cut happens
        ' only when the properties are read.
        Return c
    End Function

    ' Rellenar fila con los datos de un objeto de esta clase
    Private Shared Sub FPETICIONNIESINTERNET2Row(ByVal oFPETICIONNIESINTERNET As FPETICIONNIESINTERNET, ByVal r As DataRow)
        ' Copies an instance into an existing row, leaving CLAVEUNICA untouched so the row keeps
        ' the key it was loaded or created with. A MinValue date is stored as DBNull, and CObj
        ' gives the If operator a common Object type for DBNull and the DateTime.
        r("FECHA") = If(oFPETICIONNIESINTERNET.FECHA = DateTime.MinValue, CObj(DBNull.Value), oFPETICIONNIESINTERNET.FECHA)
        ' Strings are read through the properties, so every value put in the row is already
        ' trimmed and no longer than its parameter size.
        r("CIVILPENAL") = oFPETICIONNIESINTERNET.CIVILPENAL
        r("SITUACION") = oFPETICIONNIESINTERNET.SITUACION
        r("REGISTRO") = oFPETICIONNIESINTERNET.REGISTRO
        r("TRIBUNAL") = oFPETICIONNIESINTERNET.TRIBUNAL
        r("NIG") = oFPETICIONNIESINTERNET.NIG
        r("FECHASITUACION") = If(oFPETICIONNIESINTERNET.FECHASITUACION = DateTime.MinValue, CObj(DBNull.Value), oFPETICIONNIESINTERNET.FECHASITUACION)
        r("PARTIDO") = oFPETICIONNIESINTERNET.PARTIDO
        r("VIOLENCIA") = oFPETICIONNIESINTERNET.VIOLENCIA
        r("MATERIA") = oFPETICIONNIESINTERNET.MATERIA
        ' Integers are written unchanged, so 0 is stored as 0, not as NULL.
        r("LETRADO1") = oFPETICIONNIESINTERNET.LETRADO1
        r("FECHADESIGNA") = If(oFPETICIONNIESINTERNET.FECHADESIGNA = DateTime.MinValue, CObj(DBNull.Value), oFPETICIONNIESINTERNET.FECHADESIGNA)
        r("PROCEDIMIE") = oFPETICIONNIESINTERNET.PROCEDIMIE
        r("SEXO") = oFPETICIONNIESINTERNET.SEXO
        r("DEMANDANTE") = oFPETICIONNIESINTERNET.DEMANDANTE
        r("DEFENDIDOAPE1") = oFPETICIONNIESINTERNET.DEFENDIDOAPE1
        r("DEFENDIDOAPE2") = oFPETICIONNIESINTERNET.DEFENDIDOAPE2
        r("DEFENDIDONOMBRE1") = oFPETICIONNIESINTERNET.DEFENDIDONOMBRE1
        r("DEFENDIDOD") = oFPETICIONNIESINTERNET.DEFENDIDOD
        r("DEFENDIDOCP") = oFPETICIONNIESINTERNET.DEFENDIDOCP
        r("DEFENDIDOP") = oFPETICIONNIESINTERNET.DEFENDIDOP
        r("DEFENDIDOPROVI") = oFPETICIONNIESINTERNET.DEFENDIDOPROVI
        r("DEFENDIDOFIJO") = oFPETICIONNIESINTERNET.DEFENDIDOFIJO
        r("DEFENDIDOMOVIL") = oFPETICIONNIESINTERNET.DEFENDIDOMOVIL
        r("DEFENDIDOTIPODOC") = oFPETICIONNIESINTERNET.DEFENDIDOTIPODOC
        r("DEFENDIDONIF") = oFPETICIONNIESINTERNET.DEFENDIDONIF
        r("NACIONALIDAD") = oFPETICIONNIESINTERNET.NACIONALIDAD
        r("AUTORIZACION") = oFPETICIONNIESINTERNET.AUTORIZACION
        r("MENOR") = oFPETICIONNIESINTERNET.MENOR
        r("PDF") = oFPETICIONNIESINTERNET.PDF
        r("APROBADODENEGADO") = oFPETICIONNIESINTERNET.APROBADODENEGADO
        r("FECHAAPRUEBADENIEGA") = If(oFPETICIONNIESINTERNET.FECHAAPRUEBADENIEGA = DateTime.MinValue, CObj(DBNull.Value), oFPETICIONNIESINTERNET.FECHAAPRUEBADENIEGA)
        r("FASIGNANUMERO") = oFPETICIONNIESINTERNET.FASIGNANUMERO
        r("CAUSADENEGACION") = oFPETICIONNIESINTERNET.CAUSADENEGACION
        r("NUMEROAUTOS") = oFPETICIONNIESINTERNET.NUMEROAUTOS
        r("FASINTENDEFCLAVEUNICA") = oFPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA
        r("NUMEROPROC") = oFPETICIONNIESINTERNET.NUMEROPROC
        r("DEFENDIDO") = oFPETICIONNIESINTERNET.DEFENDIDO
        r("PAIS") = oFPETICIONNIESINTERNET.PAIS
        r("TIPOPROCEDIMIENTO") = oFPETICIONNIESINTERNET.TIPOPROCEDIMIENTO
        r("ESTADOCIVIL") = oFPETICIONNIESINTERNET.ESTADOCIVIL
        r("REGIMENECONOMICO") = oFPETICIONNIESINTERNET.REGIMENECONOMICO
        r("TIPOVIA") = oFPETICIONNIESINTERNET.TIPOVIA
        r("NUMEROCALLE") = oFPETICIONNIESINTERNET.NUMEROCALLE
        r("LETRA") = oFPETICIONNIESINTERNET.LETRA
        r("ESCALERA") = oFPETICIONNIESINTERNET.ESCALERA
        r("PISO") = oFPETICIONNIESINTERNET.PISO
        r("PUERTA") = oFPETICIONNIESINTERNET.PUERTA
        r("OTROS") = oFPETICIONNIESINTERNET.OTROS
        r("PROVINCIAINE") = oFPETICIONNIESINTERNET.PROVINCIAINE
        r("MUNICIPIOINE") = oFPETICIONNIESINTERNET.MUNICIPIOINE
        r("EnvioComision") = oFPETICIONNIESINTERNET.EnvioComision
        r("NOMBREVIA") = oFPETICIONNIESINTERNET.NOMBREVIA
        r("PRESTACIONESTIPO") = oFPETICIONNIESINTERNET.PRESTACIONESTIPO
        r("DEFENEMAIL") = oFPETICIONNIESINTERNET.DEFENEMAIL
    End Sub

    ' Añadir registro a una tabla
    Private Shared Sub nuevoFPETICIONNIESINTERNET(ByVal dt As DataTable, ByVal oFPETICIONNIESINTERNET As FPETICIONNIESINTERNET)
        ' Adds a row holding the values of oFPETICIONNIESINTERNET to dt. The row reaches the
        ' database only when the caller later runs the adapter's Update, as Crear does.
        Dim nuevaFila As DataRow = dt.NewRow()
        ' Reads the blank row into a fresh object, so empty columns give "" strings, 0 integers
        ' and MinValue dates. Every one of those values is overwritten by the copy that follows,
        ' so c ends up carrying the caller's values.
        Dim c As FPETICIONNIESINTERNET = row2FPETICIONNIESINTERNET(nuevaFila)
        c.CLAVEUNICA = oFPETICIONNIESINTERNET.CLAVEUNICA
        c.FECHA = oFPETICIONNIESINTERNET.FECHA
        c.CIVILPENAL = oFPETICIONNIESINTERNET.CIVILPENAL
        c.SITUACION = oFPETICIONNIESINTERNET.SITUACION
        c.REGISTRO = oFPETICIONNIESINTERNET.REGISTRO
        c.TRIBUNAL = oFPETICIONNIESINTERNET.TRIBUNAL
        c.NIG = oFPETICIONNIESINTERNET.NIG
        c.FECHASITUACION = oFPETICIONNIESINTERNET.FECHASITUACION
        c.PARTIDO = oFPETICIONNIESINTERNET.PARTIDO
        c.VIOLENCIA = oFPETICIONNIESINTERNET.VIOLENCIA
        c.MATERIA = oFPETICIONNIESINTERNET.MATERIA
        c.LETRADO1 = oFPETICIONNIESINTERNET.LETRADO1
        c.FECHADESIGNA = oFPETICIONNIESINTERNET.FECHADESIGNA
        c.PROCEDIMIE = oFPETICIONNIESINTERNET.PROCEDIMIE
        c.SEXO = oFPETICIONNIESINTERNET.SEXO
        c.DEMANDANTE = oFPETICIONNIESINTERNET.DEMANDANTE
        c.DEFENDIDOAPE1 = oFPETICIONNIESINTERNET.DEFENDIDOAPE1
        c.DEFENDIDOAPE2 = oFPETICIONNIESINTERNET.DEFENDIDOAPE2
        c.DEFENDIDONOMBRE1 = oFPETICIONNIESINTERNET.DEFENDIDONOMBRE1
        c.DEFENDIDOD = oFPETICIONNIESINTERNET.DEFENDIDOD
        c.DEFENDIDOCP = oFPETICIONNIESINTERNET.DEFENDIDOCP
        c.DEFENDIDOP = oFPETICIONNIESINTERNET.DEFENDIDOP
        c.DEFENDIDOPROVI = oFPETICIONNIESINTERNET.DEFENDIDOPROVI
        c.DEFENDIDOFIJO = oFPETICIONNIESINTERNET.DEFENDIDOFIJO
        c.DEFENDIDOMOVIL = oFPETICIONNIESINTERNET.DEFENDIDOMOVIL
        c.DEFENDIDOTIPODOC = oFPETICIONNIESINTERNET.DEFENDIDOTIPODOC
        c.DEFENDIDONIF = oFPETICIONNIESINTERNET.DEFENDIDONIF
        c.NACIONALIDAD = oFPETICIONNIESINTERNET.NACIONALIDAD
        c.AUTORIZACION = oFPETICIONNIESINTERNET.AUTORIZACION
        c.MENOR = oFPETICIONNIESINTERNET.MENOR
        c.PDF = oFPETICIONNIESINTERNET.PDF
        c.APROBADODENEGADO = oFPETICIONNIESINTERNET.APROBADODENEGADO
        c.FECHAAPRUEBADENIEGA = oFPETICIONNIESINTERNET.FECHAAPRUEBADENIEGA
        c.FASIGNANUMERO = oFPETICIONNIESINTERNET.FASIGNANUMERO
        c.CAUSADENEGACION = oFPETICIONNIESINTERNET.CAUSADENEGACION
        c.NUMEROAUTOS = oFPETICIONNIESINTERNET.NUMEROAUTOS
        c.FASINTENDEFCLAVEUNICA = oFPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA
        c.NUMEROPROC = oFPETICIONNIESINTERNET.NUMEROPROC
        c.DEFENDIDO = oFPETICIONNIESINTERNET.DEFENDIDO
        c.PAIS = oFPETICIONNIESINTERNET.PAIS
        c.TIPOPROCEDIMIENTO = oFPETICIONNIESINTERNET.TIPOPROCEDIMIENTO
        c.ESTADOCIVIL = oFPETICIONNIESINTERNET.ESTADOCIVIL
        c.REGIMENECONOMICO = oFPETICIONNIESINTERNET.REGIMENECONOMICO
        c.TIPOVIA = oFPETICIONNIESINTERNET.TIPOVIA
        c.NUMEROCALLE = oFPETICIONNIESINTERNET.NUMEROCALLE
        c.LETRA = oFPETICIONNIESINTERNET.LETRA
        c.ESCALERA = oFPETICIONNIESINTERNET.ESCALERA
        c.PISO = oFPETICIONNIESINTERNET.PISO
        c.PUERTA = oFPETICIONNIESINTERNET.PUERTA
        c.OTROS = oFPETICIONNIESINTERNET.OTROS
        c.PROVINCIAINE = oFPETICIONNIESINTERNET.PROVINCIAINE
        c.MUNICIPIOINE = oFPETICIONNIESINTERNET.MUNICIPIOINE
        c.EnvioComision = oFPETICIONNIESINTERNET.EnvioComision
        c.NOMBREVIA = oFPETICIONNIESINTERNET.NOMBREVIA
        c.PRESTACIONESTIPO = oFPETICIONNIESINTERNET.PRESTACIONESTIPO
        c.DEFENEMAIL = oFPETICIONNIESINTERNET.DEFENEMAIL
        ' Writes c into the new row. As in every use of FPETICIONNIESINTERNET2Row, the key column
        ' is not written, so the row's CLAVEUNICA is whatever the new row started with.
        FPETICIONNIESINTERNET2Row(c, nuevaFila)
        ' Adding the row marks it Added, the state that da.Update in Crear turns into the INSERT.
        dt.Rows.Add(nuevaFila)
    End Sub


    ' Devuelve una tabla
    Public Shared Function Tabla() As DataTable
        ' Loads with CadenaSelect, using whatever text it holds at the moment of the call.
        Return Tabla(CadenaSelect)
    End Function

    ' Devuelve una tabla
    Public Shared Function Tabla(ByVal sel As String) As DataTable
        ' Runs whatever query text sel holds against the Shared connection and returns all its
        ' rows. The adapter opens and closes the connection itself.
        Dim dt As New DataTable("FPETICIONNIESINTERNET")
        Dim da As SqlDataAdapter
        Try
            da = New SqlDataAdapter(sel, cadenaConexion)
            da.Fill(dt)
        Catch
            ' Any failure, from the connection to the SQL text, returns Nothing. An empty result
            ' still gives an empty DataTable, so Nothing means the load failed, and callers must
            ' check for it before use.
            Return Nothing
        End Try
        Return dt
    End Function

    ' Devuelve un objeto a partir de una condición
    Public Shared Function Buscar(ByVal sWhere As String) As FPETICIONNIESINTERNET
        ' Returns the first row matching sWhere as an object, or Nothing when no row matches.
        ' sWhere is appended as text after WHERE, so it must be a complete SQL condition such as
        ' "CLAVEUNICA = 12".
        Dim c As FPETICIONNIESINTERNET = Nothing
        Dim dt As New DataTable("FPETICIONNIESINTERNET")
        Dim sel As String = "SELECT * FROM FPETICIONNIESINTERNET WHERE " + sWhere
        Dim da As New SqlDataAdapter(sel, cadenaConexion)
        ' Unlike Tabla, errors here are not caught and reach the caller as exceptions.
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            ' When several rows match, only the first is used. Their order is whatever the server
            ' returns, since the query has no ORDER BY.
            c = row2FPETICIONNIESINTERNET(dt.Rows(0))
        End If
        Return c
    End Function

    ' Actualiza en la BD un registro a partir de su clave
    Public Function Actualizar() As String
        ' Targets this object's own key; for example, CLAVEUNICA 12 gives "... WHERE CLAVEUNICA =
        ' 12".
        Dim sel As String = "SELECT * FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = " + CLAVEUNICA.ToString()
        Return Actualizar(sel)
    End Function

    ' Actualiza en la BD un registro a partir de una consulta
    Public Function Actualizar(ByVal sel As String) As String
        ' Updates the first row returned by sel with this object's values, or inserts this object
        ' through Crear when sel returns nothing. The row is chosen by sel, not by Me.CLAVEUNICA,
        ' because the UPDATE's WHERE takes the loaded row's key. Returns "Actualizado
        ' correctamente", Crear's message, or text starting with "ERROR: ".
        Dim dt As New DataTable("FPETICIONNIESINTERNET")
        Dim conn As New SqlConnection(cadenaConexion)
        Dim da As New SqlDataAdapter(sel, conn)
        ' Makes the fill also bring in the table's primary key and column definitions, so dt has
        ' the key the row mapping and update rely on.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey

        ' Sets every column except CLAVEUNICA, which only locates the row to change.
        Dim upd As String = "UPDATE FPETICIONNIESINTERNET " +
            "SET FECHA = @FECHA, CIVILPENAL = @CIVILPENAL, SITUACION = @SITUACION, " +
            "REGISTRO = @REGISTRO, TRIBUNAL = @TRIBUNAL, NIG = @NIG, " +
            "FECHASITUACION = @FECHASITUACION, PARTIDO = @PARTIDO, VIOLENCIA = @VIOLENCIA, " +
            "MATERIA = @MATERIA, LETRADO1 = @LETRADO1, FECHADESIGNA = @FECHADESIGNA, " +
            "PROCEDIMIE = @PROCEDIMIE, SEXO = @SEXO, DEMANDANTE = @DEMANDANTE, " +
            "DEFENDIDOAPE1 = @DEFENDIDOAPE1, DEFENDIDOAPE2 = @DEFENDIDOAPE2, DEFENDIDONOMBRE1 = @DEFENDIDONOMBRE1, " +
            "DEFENDIDOD = @DEFENDIDOD, DEFENDIDOCP = @DEFENDIDOCP, DEFENDIDOP = @DEFENDIDOP, " +
            "DEFENDIDOPROVI = @DEFENDIDOPROVI, DEFENDIDOFIJO = @DEFENDIDOFIJO, DEFENDIDOMOVIL = @DEFENDIDOMOVIL, " +
            "DEFENDIDOTIPODOC = @DEFENDIDOTIPODOC, DEFENDIDONIF = @DEFENDIDONIF, NACIONALIDAD = @NACIONALIDAD, " +
            "AUTORIZACION = @AUTORIZACION, MENOR = @MENOR, PDF = @PDF, " +
            "APROBADODENEGADO = @APROBADODENEGADO, FECHAAPRUEBADENIEGA = @FECHAAPRUEBADENIEGA, FASIGNANUMERO = @FASIGNANUMERO, " +
            "CAUSADENEGACION = @CAUSADENEGACION, NUMEROAUTOS = @NUMEROAUTOS, FASINTENDEFCLAVEUNICA = @FASINTENDEFCLAVEUNICA, " +
            "NUMEROPROC = @NUMEROPROC, DEFENDIDO = @DEFENDIDO, PAIS = @PAIS, " +
            "TIPOPROCEDIMIENTO = @TIPOPROCEDIMIENTO, ESTADOCIVIL = @ESTADOCIVIL, REGIMENECONOMICO = @REGIMENECONOMICO, " +
            "TIPOVIA = @TIPOVIA, NUMEROCALLE = @NUMEROCALLE, LETRA = @LETRA, " +
            "ESCALERA = @ESCALERA, PISO = @PISO, PUERTA = @PUERTA, " +
            "OTROS = @OTROS, PROVINCIAINE = @PROVINCIAINE, MUNICIPIOINE = @MUNICIPIOINE, " +
            "EnvioComision = @EnvioComision, NOMBREVIA = @NOMBREVIA, PRESTACIONESTIPO = @PRESTACIONESTIPO, " +
            "DEFENEMAIL = @DEFENEMAIL " +
            " WHERE (CLAVEUNICA = @CLAVEUNICA)"
        da.UpdateCommand = New SqlCommand(upd, conn)
        ' Each parameter is bound to the DataRow column of the same name, so da.Update fills it
        ' from the row being sent; @CLAVEUNICA therefore takes the loaded row's key. NVarChar
        ' sizes equal the widths used by the property getters.
        da.UpdateCommand.Parameters.Add("@CLAVEUNICA", SqlDbType.Int, 0, "CLAVEUNICA")
        da.UpdateCommand.Parameters.Add("@FECHA", SqlDbType.DateTime, 0, "FECHA")
        da.UpdateCommand.Parameters.Add("@CIVILPENAL", SqlDbType.NVarChar, 1, "CIVILPENAL")
        da.UpdateCommand.Parameters.Add("@SITUACION", SqlDbType.NVarChar, 5, "SITUACION")
        da.UpdateCommand.Parameters.Add("@REGISTRO", SqlDbType.NVarChar, 11, "REGISTRO")
        da.UpdateCommand.Parameters.Add("@TRIBUNAL", SqlDbType.NVarChar, 5, "TRIBUNAL")
        da.UpdateCommand.Parameters.Add("@NIG", SqlDbType.NVarChar, 25, "NIG")
        da.UpdateCommand.Parameters.Add("@FECHASITUACION", SqlDbType.DateTime, 0, "FECHASITUACION")
        da.UpdateCommand.Parameters.Add("@PARTIDO", SqlDbType.NVarChar, 5, "PARTIDO")
        da.UpdateCommand.Parameters.Add("@VIOLENCIA", SqlDbType.NVarChar, 5, "VIOLENCIA")
        da.UpdateCommand.Parameters.Add("@MATERIA", SqlDbType.NVarChar, 5, "MATERIA")
        da.UpdateCommand.Parameters.Add("@LETRADO1", SqlDbType.Int, 0, "LETRADO1")
        da.UpdateCommand.Parameters.Add("@FECHADESIGNA", SqlDbType.DateTime, 0, "FECHADESIGNA")
        da.UpdateCommand.Parameters.Add("@PROCEDIMIE", SqlDbType.NVarChar, 40, "PROCEDIMIE")
        da.UpdateCommand.Parameters.Add("@SEXO", SqlDbType.NVarChar, 1, "SEXO")
        da.UpdateCommand.Parameters.Add("@DEMANDANTE", SqlDbType.NVarChar, 1, "DEMANDANTE")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOAPE1", SqlDbType.NVarChar, 25, "DEFENDIDOAPE1")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOAPE2", SqlDbType.NVarChar, 25, "DEFENDIDOAPE2")
        da.UpdateCommand.Parameters.Add("@DEFENDIDONOMBRE1", SqlDbType.NVarChar, 25, "DEFENDIDONOMBRE1")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOD", SqlDbType.NVarChar, 75, "DEFENDIDOD")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOCP", SqlDbType.NVarChar, 5, "DEFENDIDOCP")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOP", SqlDbType.NVarChar, 30, "DEFENDIDOP")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOPROVI", SqlDbType.NVarChar, 40, "DEFENDIDOPROVI")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOFIJO", SqlDbType.NVarChar, 20, "DEFENDIDOFIJO")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOMOVIL", SqlDbType.NVarChar, 20, "DEFENDIDOMOVIL")
        da.UpdateCommand.Parameters.Add("@DEFENDIDOTIPODOC", SqlDbType.NVarChar, 2, "DEFENDIDOTIPODOC")
        da.UpdateCommand.Parameters.Add("@DEFENDIDONIF", SqlDbType.NVarChar, 15, "DEFENDIDONIF")
        da.UpdateCommand.Parameters.Add("@NACIONALIDAD", SqlDbType.NVarChar, 3, "NACIONALIDAD")
        da.UpdateCommand.Parameters.Add("@AUTORIZACION", SqlDbType.NVarChar, 1, "AUTORIZACION")
        da.UpdateCommand.Parameters.Add("@MENOR", SqlDbType.NVarChar, 1, "MENOR")
        da.UpdateCommand.Parameters.Add("@PDF", SqlDbType.NVarChar, 255, "PDF")
        da.UpdateCommand.Parameters.Add("@APROBADODENEGADO", SqlDbType.NVarChar, 1, "APROBADODENEGADO")
        da.UpdateCommand.Parameters.Add("@FECHAAPRUEBADENIEGA", SqlDbType.DateTime, 0, "FECHAAPRUEBADENIEGA")
        da.UpdateCommand.Parameters.Add("@FASIGNANUMERO", SqlDbType.Int, 0, "FASIGNANUMERO")
        da.UpdateCommand.Parameters.Add("@CAUSADENEGACION", SqlDbType.NVarChar, 255, "CAUSADENEGACION")
        da.UpdateCommand.Parameters.Add("@NUMEROAUTOS", SqlDbType.NVarChar, 25, "NUMEROAUTOS")
        da.UpdateCommand.Parameters.Add("@FASINTENDEFCLAVEUNICA", SqlDbType.Int, 0, "FASINTENDEFCLAVEUNICA")
        da.UpdateCommand.Parameters.Add("@NUMEROPROC", SqlDbType.NVarChar, 15, "NUMEROPROC")
        da.UpdateCommand.Parameters.Add("@DEFENDIDO", SqlDbType.NVarChar, 75, "DEFENDIDO")
        da.UpdateCommand.Parameters.Add("@PAIS", SqlDbType.NVarChar, 5, "PAIS")
        da.UpdateCommand.Parameters.Add("@TIPOPROCEDIMIENTO", SqlDbType.NVarChar, 20, "TIPOPROCEDIMIENTO")
        da.UpdateCommand.Parameters.Add("@ESTADOCIVIL", SqlDbType.NVarChar, 2, "ESTADOCIVIL")
        da.UpdateCommand.Parameters.Add("@REGIMENECONOMICO", SqlDbType.NVarChar, 2, "REGIMENECONOMICO")
        da.UpdateCommand.Parameters.Add("@TIPOVIA", SqlDbType.NVarChar, 15, "TIPOVIA")
        da.UpdateCommand.Parameters.Add("@NUMEROCALLE", SqlDbType.Int, 0, "NUMEROCALLE")
        da.UpdateCommand.Parameters.Add("@LETRA", SqlDbType.NVarChar, 1, "LETRA")
        da.UpdateCommand.Parameters.Add("@ESCALERA", SqlDbType.Int, 0, "ESCALERA")
        da.UpdateCommand.Parameters.Add("@PISO", SqlDbType.Int, 0, "PISO")
        da.UpdateCommand.Parameters.Add("@PUERTA", SqlDbType.NVarChar, 1, "PUERTA")
        da.UpdateCommand.Parameters.Add("@OTROS", SqlDbType.NVarChar, 30, "OTROS")
        da.UpdateCommand.Parameters.Add("@PROVINCIAINE", SqlDbType.NVarChar, 2, "PROVINCIAINE")
        da.UpdateCommand.Parameters.Add("@MUNICIPIOINE", SqlDbType.NVarChar, 2, "MUNICIPIOINE")
        da.UpdateCommand.Parameters.Add("@EnvioComision", SqlDbType.NVarChar, 1, "EnvioComision")
        da.UpdateCommand.Parameters.Add("@NOMBREVIA", SqlDbType.NVarChar, 65, "NOMBREVIA")
        da.UpdateCommand.Parameters.Add("@PRESTACIONESTIPO", SqlDbType.NVarChar, 2, "PRESTACIONESTIPO")
        da.UpdateCommand.Parameters.Add("@DEFENEMAIL", SqlDbType.NVarChar, 70, "DEFENEMAIL")
        Try
            ' Loads the target row together with its schema. A failure here ends the method with
            ' an ERROR string before anything is written.
            da.Fill(dt)
        Catch ex As Exception
            Return "ERROR: " + ex.Message
        End Try
        If dt.Rows.Count = 0 Then
            ' When no row is found, the record is inserted instead, so Actualizar works as
            ' insert-or-update. The new record does not take Me.CLAVEUNICA, since the INSERT in
            ' Crear does not name that column.
            Return Crear()
        Else
            ' Overwrites the loaded row with this object's values, which marks it Modified so that
            ' da.Update sends it through UpdateCommand.
            FPETICIONNIESINTERNET2Row(Me, dt.Rows(0))
            Try
                ' Runs the UPDATE for the changed row. If the statement affects no row, the
                ' adapter raises a concurrency exception, which the Catch reports like any other
                ' error.
                da.Update(dt)
                dt.AcceptChanges()
                Return ("Actualizado correctamente")
            Catch ex As Exception
                Return "ERROR: " + ex.Message
            End Try
        End If
    End Function

    ' Crea un registro en la BD a partir de un objeto de esta clase
    Public Function Crear() As String
        ' Inserts this object as a new record and returns "Se ha creado un nuevo
        ' FPETICIONNIESINTERNET" or text starting with "ERROR: ". The key the record receives is
        ' not read back, so after Crear, this object's CLAVEUNICA still holds its old value for
        ' later Actualizar() or Borrar() calls.
        Dim dt As New DataTable("FPETICIONNIESINTERNET")
        Dim conn As New SqlConnection(cadenaConexion)
        ' Uses CadenaSelect, so the fill reads every row that query returns. dt needs the columns
        ' and key for nuevoFPETICIONNIESINTERNET, and only the added row is sent by Update.
        Dim da As New SqlDataAdapter(CadenaSelect, conn)
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey

        ' The column list leaves out CLAVEUNICA, so the INSERT never supplies a key value.
        Dim ins As String = "INSERT INTO FPETICIONNIESINTERNET " +
            "(FECHA, CIVILPENAL, SITUACION, REGISTRO, TRIBUNAL, NIG, " +
            "FECHASITUACION, PARTIDO, VIOLENCIA, MATERIA, LETRADO1, " +
            "FECHADESIGNA, PROCEDIMIE, SEXO, DEMANDANTE, DEFENDIDOAPE1, " +
            "DEFENDIDOAPE2, DEFENDIDONOMBRE1, DEFENDIDOD, DEFENDIDOCP, DEFENDIDOP, " +
            "DEFENDIDOPROVI, DEFENDIDOFIJO, DEFENDIDOMOVIL, DEFENDIDOTIPODOC, DEFENDIDONIF, " +
            "NACIONALIDAD, AUTORIZACION, MENOR, PDF, APROBADODENEGADO, " +
            "FECHAAPRUEBADENIEGA, FASIGNANUMERO, CAUSADENEGACION, NUMEROAUTOS, FASINTENDEFCLAVEUNICA, " +
            "NUMEROPROC, DEFENDIDO, PAIS, TIPOPROCEDIMIENTO, ESTADOCIVIL, " +
            "REGIMENECONOMICO, TIPOVIA, NUMEROCALLE, LETRA, ESCALERA, " +
            "PISO, PUERTA, OTROS, PROVINCIAINE, MUNICIPIOINE, " +
            "EnvioComision, NOMBREVIA, PRESTACIONESTIPO, DEFENEMAIL) " +
            " VALUES(@FECHA, @CIVILPENAL, @SITUACION, @REGISTRO, @TRIBUNAL, @NIG, " +
            "@FECHASITUACION, @PARTIDO, @VIOLENCIA, @MATERIA, @LETRADO1, " +
            "@FECHADESIGNA, @PROCEDIMIE, @SEXO, @DEMANDANTE, @DEFENDIDOAPE1, " +
            "@DEFENDIDOAPE2, @DEFENDIDONOMBRE1, @DEFENDIDOD, @DEFENDIDOCP, @DEFENDIDOP, " +
            "@DEFENDIDOPROVI, @DEFENDIDOFIJO, @DEFENDIDOMOVIL, @DEFENDIDOTIPODOC, @DEFENDIDONIF, " +
            "@NACIONALIDAD, @AUTORIZACION, @MENOR, @PDF, @APROBADODENEGADO, " +
            "@FECHAAPRUEBADENIEGA, @FASIGNANUMERO, @CAUSADENEGACION, @NUMEROAUTOS, @FASINTENDEFCLAVEUNICA, " +
            "@NUMEROPROC, @DEFENDIDO, @PAIS, @TIPOPROCEDIMIENTO, @ESTADOCIVIL, " +
            "@REGIMENECONOMICO, @TIPOVIA, @NUMEROCALLE, @LETRA, @ESCALERA, " +
            "@PISO, @PUERTA, @OTROS, @PROVINCIAINE, @MUNICIPIOINE, " +
            "@EnvioComision, @NOMBREVIA, @PRESTACIONESTIPO, @DEFENEMAIL)"
        ' Parameters are bound by column name, as in Actualizar, and the command matches them to
        ' the @names in the text.
        da.InsertCommand = New SqlCommand(ins, conn)
        da.InsertCommand.Parameters.Add("@CLAVEUNICA", SqlDbType.Int, 0, "CLAVEUNICA")
        da.InsertCommand.Parameters.Add("@FECHA", SqlDbType.DateTime, 0, "FECHA")
        da.InsertCommand.Parameters.Add("@CIVILPENAL", SqlDbType.NVarChar, 1, "CIVILPENAL")
        da.InsertCommand.Parameters.Add("@SITUACION", SqlDbType.NVarChar, 5, "SITUACION")
        da.InsertCommand.Parameters.Add("@REGISTRO", SqlDbType.NVarChar, 11, "REGISTRO")
        da.InsertCommand.Parameters.Add("@TRIBUNAL", SqlDbType.NVarChar, 5, "TRIBUNAL")
        da.InsertCommand.Parameters.Add("@NIG", SqlDbType.NVarChar, 25, "NIG")
        da.InsertCommand.Parameters.Add("@FECHASITUACION", SqlDbType.DateTime, 0, "FECHASITUACION")
        da.InsertCommand.Parameters.Add("@PARTIDO", SqlDbType.NVarChar, 5, "PARTIDO")
        da.InsertCommand.Parameters.Add("@VIOLENCIA", SqlDbType.NVarChar, 5, "VIOLENCIA")
        da.InsertCommand.Parameters.Add("@MATERIA", SqlDbType.NVarChar, 5, "MATERIA")
        da.InsertCommand.Parameters.Add("@LETRADO1", SqlDbType.Int, 0, "LETRADO1")
        da.InsertCommand.Parameters.Add("@FECHADESIGNA", SqlDbType.DateTime, 0, "FECHADESIGNA")
        da.InsertCommand.Parameters.Add("@PROCEDIMIE", SqlDbType.NVarChar, 40, "PROCEDIMIE")
        da.InsertCommand.Parameters.Add("@SEXO", SqlDbType.NVarChar, 1, "SEXO")
        da.InsertCommand.Parameters.Add("@DEMANDANTE", SqlDbType.NVarChar, 1, "DEMANDANTE")
        da.InsertCommand.Parameters.Add("@DEFENDIDOAPE1", SqlDbType.NVarChar, 25, "DEFENDIDOAPE1")
        da.InsertCommand.Parameters.Add("@DEFENDIDOAPE2", SqlDbType.NVarChar, 25, "DEFENDIDOAPE2")
        da.InsertCommand.Parameters.Add("@DEFENDIDONOMBRE1", SqlDbType.NVarChar, 25, "DEFENDIDONOMBRE1")
        da.InsertCommand.Parameters.Add("@DEFENDIDOD", SqlDbType.NVarChar, 75, "DEFENDIDOD")
        da.InsertCommand.Parameters.Add("@DEFENDIDOCP", SqlDbType.NVarChar, 5, "DEFENDIDOCP")
        da.InsertCommand.Parameters.Add("@DEFENDIDOP", SqlDbType.NVarChar, 30, "DEFENDIDOP")
        da.InsertCommand.Parameters.Add("@DEFENDIDOPROVI", SqlDbType.NVarChar, 40, "DEFENDIDOPROVI")
        da.InsertCommand.Parameters.Add("@DEFENDIDOFIJO", SqlDbType.NVarChar, 20, "DEFENDIDOFIJO")
        da.InsertCommand.Parameters.Add("@DEFENDIDOMOVIL", SqlDbType.NVarChar, 20, "DEFENDIDOMOVIL")
        da.InsertCommand.Parameters.Add("@DEFENDIDOTIPODOC", SqlDbType.NVarChar, 2, "DEFENDIDOTIPODOC")
        da.InsertCommand.Parameters.Add("@DEFENDIDONIF", SqlDbType.NVarChar, 15, "DEFENDIDONIF")
        da.InsertCommand.Parameters.Add("@NACIONALIDAD", SqlDbType.NVarChar, 3, "NACIONALIDAD")
        da.InsertCommand.Parameters.Add("@AUTORIZACION", SqlDbType.NVarChar, 1, "AUTORIZACION")
        da.InsertCommand.Parameters.Add("@MENOR", SqlDbType.NVarChar, 1, "MENOR")
        da.InsertCommand.Parameters.Add("@PDF", SqlDbType.NVarChar, 255, "PDF")
        da.InsertCommand.Parameters.Add("@APROBADODENEGADO", SqlDbType.NVarChar, 1, "APROBADODENEGADO")
        da.InsertCommand.Parameters.Add("@FECHAAPRUEBADENIEGA", SqlDbType.DateTime, 0, "FECHAAPRUEBADENIEGA")
        da.InsertCommand.Parameters.Add("@FASIGNANUMERO", SqlDbType.Int, 0, "FASIGNANUMERO")
        da.InsertCommand.Parameters.Add("@CAUSADENEGACION", SqlDbType.NVarChar, 255, "CAUSADENEGACION")
        da.InsertCommand.Parameters.Add("@NUMEROAUTOS", SqlDbType.NVarChar, 25, "NUMEROAUTOS")
        da.InsertCommand.Parameters.Add("@FASINTENDEFCLAVEUNICA", SqlDbType.Int, 0, "FASINTENDEFCLAVEUNICA")
        da.InsertCommand.Parameters.Add("@NUMEROPROC", SqlDbType.NVarChar, 15, "NUMEROPROC")
        da.InsertCommand.Parameters.Add("@DEFENDIDO", SqlDbType.NVarChar, 75, "DEFENDIDO")
        da.InsertCommand.Parameters.Add("@PAIS", SqlDbType.NVarChar, 5, "PAIS")
        da.InsertCommand.Parameters.Add("@TIPOPROCEDIMIENTO", SqlDbType.NVarChar, 20, "TIPOPROCEDIMIENTO")
        da.InsertCommand.Parameters.Add("@ESTADOCIVIL", SqlDbType.NVarChar, 2, "ESTADOCIVIL")
        da.InsertCommand.Parameters.Add("@REGIMENECONOMICO", SqlDbType.NVarChar, 2, "REGIMENECONOMICO")
        da.InsertCommand.Parameters.Add("@TIPOVIA", SqlDbType.NVarChar, 15, "TIPOVIA")
        da.InsertCommand.Parameters.Add("@NUMEROCALLE", SqlDbType.Int, 0, "NUMEROCALLE")
        da.InsertCommand.Parameters.Add("@LETRA", SqlDbType.NVarChar, 1, "LETRA")
        da.InsertCommand.Parameters.Add("@ESCALERA", SqlDbType.Int, 0, "ESCALERA")
        da.InsertCommand.Parameters.Add("@PISO", SqlDbType.Int, 0, "PISO")
        da.InsertCommand.Parameters.Add("@PUERTA", SqlDbType.NVarChar, 1, "PUERTA")
        da.InsertCommand.Parameters.Add("@OTROS", SqlDbType.NVarChar, 30, "OTROS")
        da.InsertCommand.Parameters.Add("@PROVINCIAINE", SqlDbType.NVarChar, 2, "PROVINCIAINE")
        da.InsertCommand.Parameters.Add("@MUNICIPIOINE", SqlDbType.NVarChar, 2, "MUNICIPIOINE")
        da.InsertCommand.Parameters.Add("@EnvioComision", SqlDbType.NVarChar, 1, "EnvioComision")
        da.InsertCommand.Parameters.Add("@NOMBREVIA", SqlDbType.NVarChar, 65, "NOMBREVIA")
        da.InsertCommand.Parameters.Add("@PRESTACIONESTIPO", SqlDbType.NVarChar, 2, "PRESTACIONESTIPO")
        da.InsertCommand.Parameters.Add("@DEFENEMAIL", SqlDbType.NVarChar, 70, "DEFENEMAIL")
        Try
            ' Load errors return an ERROR string before any row is added.
            da.Fill(dt)
        Catch ex As Exception
            Return "ERROR: " + ex.Message
        End Try
        ' Adds the new row to dt in the Added state, carrying this object's values.
        nuevoFPETICIONNIESINTERNET(dt, Me)
        Try
            ' Sends only the Added row, through InsertCommand. Rows loaded by the fill are
            ' unchanged and produce no statements.
            da.Update(dt)
            dt.AcceptChanges()
            Return ("Se ha creado un nuevo FPETICIONNIESINTERNET")
        Catch ex As Exception
            Return "ERROR: " + ex.Message
        End Try
    End Function

    ' Borra un regstro de la BD a partir de su clave
    Public Function Borrar() As String
        ' Deletes the record with this object's key; the object itself keeps its values
        ' afterwards.
        Dim sel As String = "SELECT * FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = " + CLAVEUNICA.ToString()
        Return Borrar(sel)
    End Function

    ' Borra un regstro de la BD a partir de una consulta
    Public Function Borrar(ByVal sel As String) As String
        ' Deletes the first row returned by sel, whichever key it has. Returns "Borrado
        ' satisfactoriamente", "ERROR: No hay datos" when sel finds nothing, or "ERROR: " followed
        ' by an exception message.
        Dim dt As New DataTable("FPETICIONNIESINTERNET")
        Dim conn As New SqlConnection(cadenaConexion)
        Dim da As New SqlDataAdapter(sel, conn)
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim del As String = "DELETE FROM FPETICIONNIESINTERNET WHERE (CLAVEUNICA = @p1)"
        da.DeleteCommand = New SqlCommand(del, conn)
        ' @p1 is filled from the CLAVEUNICA column of the row being deleted, so the DELETE removes
        ' exactly the row that was loaded.
        da.DeleteCommand.Parameters.Add("@p1", SqlDbType.Int, 0, "CLAVEUNICA")
        da.DeleteCommand.Parameters.Add("@p2", SqlDbType.Int, 0, "CLAVEUNICA")
        ' Not inside a Try, so a load failure reaches the caller as an exception, not as an ERROR
        ' string as in Actualizar and Crear.
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            Return "ERROR: No hay datos"
        Else
            ' Marks the row Deleted; nothing leaves the database until da.Update runs.
            dt.Rows(0).Delete()
            Try
                ' Sends the DELETE for the marked row only; any other rows sel returned stay in
                ' the database.
                da.Update(dt)
                dt.AcceptChanges()
                Return "Borrado satisfactoriamente"
            Catch ex As Exception
                Return "ERROR: " + ex.Message
            End Try
        End If
    End Function
End Class
End Namespace
