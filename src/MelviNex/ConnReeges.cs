/*
 * Runs raw SQL text against the database named by the "REGES" connection-string entry in the
 * application configuration and returns the rows as a DataSet. ConsultaBDReges only delegates to
 * CreateDataSetReges, which rereads the connection string on every call. CreateDataSetremoto
 * instead hands the SQL to a web-service client and returns whatever its seleccionar call gives
 * back.
 */
namespace MelviNex.Datos_Locales
{
    using System;
    using System.Data;
    using System.Data.SqlClient;

    class ConnReeges
    {
        public string StrConexionReges()
        {
            try
                {
                    // If no "REGES" entry exists, the indexer yields null and reading
                    // ConnectionString throws, which propagates to the caller.
                    string strConexion = System.Configuration.ConfigurationManager.ConnectionStrings["REGES"].ConnectionString;
                    return strConexion;
                }
            catch (Exception e)
                {
                    throw e;
                }
        }

        public DataSet ConsultaBDReges(string pQuery) // consulta la base de datos
        {
            string StrConexionReges1 = StrConexionReges();

            try
                {
                    return CreateDataSetReges(pQuery);
                }
            catch (System.Exception e)
                {
                    throw e;
                }
        }

        public DataSet CreateDataSetremoto(string strSQL)
        {
            MelviNex.WsDelegacionesCs.Delegaciones objWS = new WsDelegacionesCs.Delegaciones();
            DataSet Ds = new DataSet();

            Ds = objWS.seleccionar(strSQL);
            return Ds;
        }

        public DataSet CreateDataSetReges(string strSQL)
        {
            try
                {
                    SqlConnection InfoConn = new SqlConnection(StrConexionReges());
                    SqlCommand InfoComm = new SqlCommand(strSQL, InfoConn);
                    // Timeout is in seconds, so 3600 allows a query up to one hour.
                    InfoComm.CommandTimeout = 3600;
                    SqlDataAdapter InfoAdap = new SqlDataAdapter(InfoComm);
                    DataSet InfoDS = new DataSet();
                    // Fill opens the closed connection itself and closes it afterwards, so no
                    // explicit Open is needed.
                    InfoAdap.Fill(InfoDS);
                    return InfoDS;
                }
            catch (System.Exception e)
                {
                    throw e;
                }
        }
    }
}
