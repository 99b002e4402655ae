/*
 * Wraps database access for the forms. Parameterised queries run on the CABOGADOS connection
 * string and return either a DataSet or nothing, while CreateDataSetremoto sends plain SQL text to
 * a web service. Most lookups go through Valor, which binds one value as @valor and returns the
 * first cell. Numero_NIE derives the next request number and its NIE from the last FASIGNA row.
 */
namespace MelviNex
{
    using System;
    using System.Configuration;
    using System.Data;
    using System.Data.SqlClient;

    // temporal2, certificado and ValidateNif come from the VB part's connabog.
    class ConnAbog : Delegacionesv2.connabog
    {
        /// <summary>
        /// This is read once, on the class's first use, so a missing CABOGADOS entry makes that
        /// first use fail.
        /// </summary>
        static string cadenaConexion = ConfigurationManager.ConnectionStrings["CABOGADOS"].ConnectionString;

        public string StrConexion()
        {
            return cadenaConexion;
        }

        public DataSet CreateDataSet(string strSQL, params SqlParameter[] parametros)
        {
            // SqlDataAdapter.Fill opens a closed connection and closes it again, so no Open call
            // is needed here.
            SqlCommand InfoComm = new SqlCommand(strSQL, new SqlConnection(StrConexion()));
            // The timeout is 3600 seconds, which is one hour, the same as in ExecSql.
            InfoComm.CommandTimeout = 3600;
            // Because the parameters are params, callers may pass none, and AddRange then adds
            // nothing.
            InfoComm.Parameters.AddRange(parametros);
            DataSet InfoDS = new DataSet();
            new SqlDataAdapter(InfoComm).Fill(InfoDS);
            return InfoDS;
        }

        public void ExecSql(string strSQL, params SqlParameter[] parametros)
        {
            // The using block closes the connection even when ExecuteNonQuery throws.
            using (SqlConnection InfoConn = new SqlConnection(StrConexion()))
            {
                SqlCommand InfoComm = new SqlCommand(strSQL, InfoConn);
                InfoComm.CommandTimeout = 3600;
                InfoComm.Parameters.AddRange(parametros);
                InfoConn.Open();
                InfoComm.ExecuteNonQuery();
            }
        }

        public DataSet CreateDataSetremoto(string strSQL)
        {
            // The SQL text goes whole to the service's seleccionar, so no parameters can be sent
            // this way.
            return new WsDelegacionesCs.Delegaciones().seleccionar(strSQL);
        }

        // The first value of the first row, "" when there is no row.
        private string Valor(string strSQL, object valor)
        {
            DataTable tabla = CreateDataSet(strSQL, new SqlParameter("@valor", valor)).Tables[0];
            return tabla.Rows.Count > 0 ? tabla.Rows[0][0].ToString() : "";
        }

        // strSQL reads the last FASIGNA row; answers "NIE,NUMERO" of the next one: the number plus
        // one, and the NIE of eleven characters the screens ask for: "03", the year's two digits
        // and that number.
        public string Numero_NIE(string strSQL)
        {
            DataTable tabla = CreateDataSet(strSQL).Tables[0];
            // With a last NUMERO of 41 and year digits 24, the result is "03240000042,42". With no
            // rows the number starts at 1, and a number of eight digits makes the NIE longer than
            // eleven characters.
            int numero = tabla.Rows.Count > 0 ? Convert.ToInt32(tabla.Rows[0]["NUMERO"]) + 1 : 1;
            return "03" + DateTime.Now.ToString("yy") + numero.ToString("D7") + "," + numero;
        }

        // The La Linea roster (14PG) of a month, one row per duty and place (Lugar) of its assistances.
        public DataSet listaLaLinea(string año, string mes)
        {
            string sql = "SELECT DISTINCT tblGuardias.idGuardias, tblGuardias.strPartidoCyrobex, tblGuardias.strAnoMes, CONVERT(varchar, tblGuardias.dtmFecha, 103) AS fecha, tblGuardias.idLetrado, tblGuardias.intSecuencia, tblGuardias.intLetradoSustituido, tblGuardias.intContadorAsistencias, tblGuardias.idGuardiasCabecera, tblGuardias.idPartidos, BradeTor.dbo.FABOGADO.NOMBRE, FAbogado1.NOMBRE AS NOMBRESUSTITUTO, dtmFechaLiquidacion as Fecha_Presentado, tblGuardiasLetrados.strMovil, tblGuardiasLetrados.strTelefono, tblGuardiasAsistencias.strLugar AS Lugar"
                + " FROM PROCAC.dbo.tblGuardias INNER JOIN BradeTor.dbo.FABOGADO ON tblGuardias.idLetrado = BradeTor.dbo.FABOGADO.CODIGO LEFT JOIN PROCAC.dbo.tblGuardiasLetrados ON tblGuardias.idLetrado = tblGuardiasLetrados.idLetrado AND tblGuardias.strPartidoCyrobex = tblGuardiasLetrados.strPartidoCyrobex LEFT OUTER JOIN BradeTor.dbo.FABOGADO AS FAbogado1 ON tblGuardias.intLetradoSustituido = FAbogado1.CODIGO"
                + " LEFT JOIN PROCAC.dbo.tblGuardiasAsistencias ON tblGuardiasAsistencias.idGuardias = tblGuardias.idGuardias"
                + " WHERE tblGuardias.strPartidoCyrobex = '14PG' AND tblGuardias.strAnoMes = @valor Order by fecha, tblGuardias.idGuardias";
            // The month is padded to two digits, so mes "3" binds @valor as the year followed by
            // "03".
            return CreateDataSet(sql, new SqlParameter("@valor", año + mes.PadLeft(2, '0')));
        }

        public string nombrecolegiado(int codigo)
        {
            return Valor("SELECT NOMBRE FROM FABOGADO WHERE CODIGO = @valor", codigo);
        }

        public string buscarncoleg(int codigo)
        {
            // Gives the same result as nombrecolegiado.
            return nombrecolegiado(codigo);
        }

        public string emailcoleg(int codigo)
        {
            return Valor("SELECT EMAIL FROM FABOGADO WHERE CODIGO = @valor", codigo);
        }

        public string Buscarmovil(int codigo)
        {
            return Valor("SELECT TELEFONOMOVIL FROM FABOGADO WHERE CODIGO = @valor", codigo);
        }

        // Provinces are the FMPPOB rows keyed by the first two digits of the postal code.
        public string PROVI(string cp)
        {
            // For example, "11201" looks up POB_COD "11". A cp shorter than two characters makes
            // Substring throw.
            return Valor("SELECT POB_DES FROM FMPPOB WHERE POB_COD = @valor", cp.Substring(0, 2));
        }

        public string pobla(string cp)
        {
            // Reads the same table, with the whole postal code as the key.
            return Valor("SELECT POB_DES FROM FMPPOB WHERE POB_COD = @valor", cp);
        }

        public int clavefasigna(int numero)
        {
            int clave;
            // When there is no row, or the value is not a number, TryParse leaves clave at 0.
            int.TryParse(Valor("SELECT CLAVEUNICA FROM CABOGADOS3.dbo.FASIGNA WHERE NUMERO = @valor", numero), out clave);
            return clave;
        }

        public string buscarnie(int clavefasigna)
        {
            return Valor("SELECT REGISTRO FROM CABOGADOS3.dbo.FASIGNA WHERE CLAVEUNICA = @valor", clavefasigna);
        }

        public bool valida_NIFCIFNIE(string documento)
        {
            // An empty document is rejected before either check runs, and the CIF check runs only
            // when ValidateNif returns false.
            return documento.Length > 0 && (ValidateNif(documento) || new CalculosDNICIF().ValidarCIF(documento));
        }
    }
}
