/*
 * Approves internet NIE petitions listed in the web grid and keeps the form's detail editors in
 * step with the selected row. Approval asks for a matter in FormCivilPenal and confirms with the
 * user. It then takes an NIE and fasigna number either from ObtenerNIEyNumero or from Numero_NIE,
 * and inserts or overwrites the fasigna record from the petition. After that it marks the petition
 * approved, copies a minor's legal representative, queues a pending request, links the PDF, prints
 * the NIE document, records the assignment and sends an SMS, then drops the grid row. Row clicks
 * clear and refill the editors, and pressing Enter in the first-surname box writes the cleaned
 * name back.
 */
using DevExpress.Drawing.Printing;
using DevExpress.XtraGrid.Views.Grid;
using MelviNex.WsDelegacionesCs;
using System;
using System.Data;
using System.Drawing.Printing;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace MelviNex
{
    public partial class PeticionesNIEInternet : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Doubles every single quote so a value can sit inside a '...' SQL literal, and turns null
        /// into an empty string; for example x'y becomes x''y. Numbers spliced into the statements
        /// below are not passed through it.
        /// </summary>
        private static string TextoSql(string valor)
        {
            return valor == null ? "" : valor.Replace("'", "''");
        }

        /// <summary>
        /// Runs the whole approval for the focused petition. Each step needs the NIE and numero
        /// resolved earlier, so the order of the statements matters. Cancelling the matter dialog
        /// or answering No to the confirmation leaves every table untouched.
        /// </summary>
        private void BtnAprobar_Click(object sender, EventArgs e)
        {
            string tmateria="";
            string civilp = "";
            // The using block disposes the dialog once the matter codes have been read from it;
            // any result other than OK ends the handler before anything is read from the grid.
            using (FormCivilPenal fr = new FormCivilPenal())
            {
                DialogResult result = fr.ShowDialog();
                if (result == DialogResult.OK)
                {
                    //Verifica si radiomateria esta en penal y en que delito es
                    if (fr.RadioMareria.SelectedIndex == 0)
                    {
                        // Index 0 gives P-5 and index 1 gives P+5, both with civilp P; index 2
                        // gives G and index 3 gives E for both codes. Any other index leaves both
                        // codes empty.
                        tmateria = "P-5";
                        civilp = "P";

                    }
                    if (fr.RadioMareria.SelectedIndex == 1)
                    {
                        tmateria = "P+5";
                        civilp = "P";
                    }
                    if (fr.RadioMareria.SelectedIndex == 2)
                    {
                        tmateria = "G";
                        civilp = "G";
                    }
                    if (fr.RadioMareria.SelectedIndex == 3)
                    {

                        tmateria = "E";
                                    
                        civilp = "E";

                    }

                }
                else return;
            }


            // Every petition value comes from the focused row of the grid's main view at this
            // moment, so it is the row the user selected before pressing the button.
            GridView view = gridControlWeb.MainView as GridView;
            int row = view.FocusedRowHandle;

            // Obtener el valor de una celda específica
            string aprobadoDenegado;
            // nuevo is the assistance key and strClave the petition's own key; both are later
            // parsed with int.Parse and must be numeric. These three reads have no fallback, so a
            // null cell throws out of the handler.
            string nuevo = view.GetFocusedRowCellValue("FASINTENDEFCLAVEUNICA").ToString();
            string strClave = view.GetFocusedRowCellValue("CLAVEUNICA").ToString();
            string crearnie = "N";
            string pdfname = view.GetFocusedRowCellValue("PDF").ToString();
            string Menor;

            // Each optional column falls back when reading it throws, for example on a null cell:
            // MENOR and AUTORIZACION fall back to N, DEFENDIDONIF and APROBADODENEGADO to empty.
            try
            {
                Menor = view.GetFocusedRowCellValue("MENOR").ToString();
            }
            catch (Exception)
            {
                Menor = "N";
            }
            string tautorizacion;
            try
            {
                tautorizacion = view.GetFocusedRowCellValue("AUTORIZACION").ToString();
            }
            catch (Exception)
            {

                tautorizacion = "N";
            }
            string apodera;
            try
            {
                apodera = view.GetFocusedRowCellValue("DEFENDIDONIF").ToString();
            }
            catch (Exception)
            {

                apodera = "";
            }
           

            try
            {
                aprobadoDenegado = view.GetFocusedRowCellValue("APROBADODENEGADO").ToString();
            }
            catch (Exception)
            {

                aprobadoDenegado = "";
            }
            // D (denied) and A (already approved) only change the wording of the question. In all
            // three branches Yes sets crearnie to S and No sets it to N.
            if (aprobadoDenegado == "D")
            {
                if (MessageBox.Show("Esta Petición estaba DENEGADA, ¿está seguro de APROBARLA ? ", "APROBAR PETICION",
                    MessageBoxButtons.YesNo) == DialogResult.Yes)
                {
                    crearnie = "S";
                }
                else
                {
                    crearnie = "N";
                }
            }
            else if (aprobadoDenegado == "A")
            {
                if (MessageBox.Show("Esta Petición ya estaba APROBADA, ¿está seguro de APROBAR de nuevo?", "APROBAR PETICION",
                    MessageBoxButtons.YesNo) == DialogResult.Yes)
                {
                    crearnie = "S";
                }
                else
                {
                    crearnie = "N";
                }
            }
            else
            {
                if (MessageBox.Show("¿Está seguro de APROBAR Petición?", "APROBAR PETICION",
                    MessageBoxButtons.YesNo) == DialogResult.Yes)

                {
                    crearnie = "S";
                }
                else
                {
                    crearnie = "N";
                }

            }

            // nief records whether the service returned an existing NIE for this assistance; niefa
            // and numero hold the NIE and fasigna number that every later statement uses.
            Delegaciones ws = new Delegaciones();
            string nief = "N";
            ConnAbog Ca = new ConnAbog();
            string niefa ="";
            string numero = "";
            if (crearnie == "S")
            {
                GuardiasAsistenciaInfo ga = new GuardiasAsistenciaInfo();

                 // A non-null result supplies both the NIE and its fasigna number. Null means a
                 // new fasigna row must be inserted below.
                 ga = ws.ObtenerNIEyNumero(int.Parse(nuevo));
                if (ga != null)
                {
                    niefa = ga.strNIE;
                    numero = ga.numero.ToString();
                    nief = "S";

                }
                else
                {
                    nief = "N";
                }

            }

                // This query goes to Numero_NIE, whose result must split on a comma into NIE then
                // number; for example X,123 gives niefa X and numero 123. The variable is reused
                // later for the read-back query.
                string qrynie = "Select top 1 * from Bradetor3.dbo.FASIGNA order by numero desc";
                if (crearnie == "S")
            {

                // With an NIE already known, the fasigna row matched through FASINTENDEFCLAVEUNICA
                // is overwritten from the petition instead of inserting a new one.
                if (nief == "S")
                {

                    ActualizarFasigna("", numero, niefa, civilp, tmateria, int.Parse(strClave));
                }
                else
                {
                    // A failure to obtain the pair or to insert aborts the approval before the
                    // petition is marked, and the exception message is shown.
                    try
                    {
                        string[] numNie = Ca.Numero_NIE(qrynie).ToString().Split(Convert.ToChar(","));
                        niefa = numNie[0];
                        numero = numNie[1];
                        insertarFA(numero, niefa, civilp, tmateria, strClave);

                    }
                    catch (Exception ex)
                    {
                        crearnie = "N";
                        MessageBox.Show(ex.Message, "APROBAR PETICION", MessageBoxButtons.OK);
                        return;
                    }

                }


                // Marks the petition approved with the current date, its NIE and its fasigna
                // number. numero and strClave go in unquoted, so they must be numeric.
                string update = "UPDATE BRADETOR.dbo.FPETICIONNIESINTERNET set FECHAAPRUEBADENIEGA='"+DateTime.Now.ToString()+"',  APROBADODENEGADO='A', REGISTRO='" + TextoSql(niefa) + "', FASIGNANUMERO=" + numero + " where claveunica=" + strClave;

                Ca.ExecSql(update);

                //INSERTAR FASIGNAREPRESENTANTELEGAL Y MODIFICAR PETICION.
                string tribunal = "";
                // For matter E the fasigna row also gets fixed JURISDICCION, TRIBUNAL and
                // SITUACION values and today's date.
                if (tmateria == "E")
                {
                   tribunal = "UPDATE bradetor3.dbo.fasigna set JURISDICCION='E', TRIBUNAL='915',SITUACION='12', FECHASITUACION='"+DateTime.Now.ToShortDateString()+"' Where NUMERO=" + numero;
                   Ca.ExecSql(tribunal);
                }
                // Reads back the fasigna row just created or updated; Rows[0] throws if no row has
                // this numero. Its key, lawyer and defendant fields feed the pending request and
                // the SMS.
                qrynie = "Select Claveunica , numero,registro, DEFENDIDOAPE1, DEFENDIDOAPE2, DEFENDIDONOMBRE1,DEFENDIDONIF,NACIONALIDAD,LETRADO1 from bradetor3.dbo.fasigna  WHERE numero=" + numero;

                DataSet dsF = Ca.CreateDataSet(qrynie);
                string claveu = dsF.Tables[0].Rows[0]["Claveunica"].ToString();
                string letrado = dsF.Tables[0].Rows[0]["LETRADO1"].ToString();
                string apellido1 = dsF.Tables[0].Rows[0]["DEFENDIDOAPE1"].ToString();
                string apellido2;
                try
                {
                     apellido2 = dsF.Tables[0].Rows[0]["DEFENDIDOAPE2"].ToString();

                }
                catch (Exception)
                {
                     apellido2 = "";

                   
                }
                string nombre = dsF.Tables[0].Rows[0]["DEFENDIDONOMBRE1"].ToString();
                string nacion = dsF.Tables[0].Rows[0]["NACIONALIDAD"].ToString();
                string delegacion = lblDeleg.Text;
                string dnicol = lblDNIcol.Text;
                // For a minor, the represented person's data replace the defendant's. The names
                // come from the legal representative and nationality is blanked. A representative
                // with AUTORIZACION S turns authorisation on even when the petition had N.
                if (Menor == "S")
                {
                    // Representative rows are keyed by the petition's CLAVEUNICA. The first
                    // selected column is the fasigna numero as a literal, so the same SELECT,
                    // appended to the INSERT below, copies every representative row under that
                    // number. Rows[0] throws when there is none.
                    string qrynreplegal = "SELECT " + numero + ",TDNI,DNI,APE1,APE2,NOMBRE,PARENTESCO,AUTORIZACION FROM [BRADETOR3].[dbo].[FASIGNAREPRESENTANTELEGALINTERNET] where NUMERO=" + strClave;

                    DataSet dspr = Ca.CreateDataSet(qrynreplegal);
                    if (dspr.Tables[0].Rows[0]["AUTORIZACION"].ToString()=="S")
                    {
                        tautorizacion = "S";
                    }
                    apellido1 = dspr.Tables[0].Rows[0]["APE1"].ToString();
                    try
                    {
                        apellido2 = dspr.Tables[0].Rows[0]["APE2"].ToString();

                    }
                    catch (Exception)
                    {
                        apellido2 = "";


                    }
                    nombre = dspr.Tables[0].Rows[0]["NOMBRE"].ToString();
                    nacion = "";

                    string qry = "INSERT INTO BRADETOR3.dbo.fasignarepresentantelegal (numero,tdni,dni,APE1,APE2,NOMBRE,parentesco,Autorizacion)";

                    Ca.ExecSql(qry + qrynreplegal);

                }
                // A pending FPETICIONES row is queued only with authorisation and a nine-character
                // DEFENDIDONIF. The NIE fills IDEXP, the NIF fills both idsolicitud and
                // DEFENDIDONIF, and the status text is PENDIENTE PETICION. Insert errors are
                // swallowed, so approval continues without the row.
                if (tautorizacion == "S")
                {
                   

                    if (apodera.Length==9)
                    {
                        try
                        {
                            string qryInF = "INSERT into bradetor3.dbo.FPETICIONES (IDEXP,idsolicitud,dnitram,DEFENDIDONIF, DEFENDIDONOM, DEFENDIDOAP1, DEFENDIDOAP2,defendidonacion,";
                            qryInF = qryInF + "IDPETICIONINFOAAPP,DELEGACION,FECHAPETICION,CSV,REGISTRO,FASIGNACLAVEUNICA,CODEERROR ) values ('" + TextoSql(niefa) + "','";
                            qryInF = qryInF + TextoSql(apodera) + "','" + TextoSql(dnicol) + "','" + TextoSql(apodera) + "','" + TextoSql(nombre) + "','" + TextoSql(apellido1) + "','" + TextoSql(apellido2) + "','" + TextoSql(nacion);
                            qryInF = qryInF + "','0','" + TextoSql(delegacion) + "','" + DateTime.Now.Date.ToShortDateString() + "','0','0'," + claveu + ",'PENDIENTE PETICION')";
                            Ca.ExecSql(qryInF);

                        }
                        catch (Exception)
                        {

                            
                        }

                       
                    }
                    
                }

                // Stamps the PDF name and the current date onto the assistance rows tied to this
                // NIE; the bool result is not checked.
                ActualizarGuardiasAsistencias(niefa, pdfname);

                //imprime pdf

                byte[] pdf = ws.NiePDF(strClave, niefa);
                // The document returned by NiePDF is loaded into the visor's PDF viewer and
                // printed without a status dialog; an empty array skips printing.
                if (pdf.Length != 0)
                {

                    Stream mStream = new MemoryStream(pdf);

                    this.visor1.pdfViewer1.LoadDocument(mStream);
                    this.visor1.pdfViewer1.ShowPrintStatusDialog = false;
                    this.visor1.pdfViewer1.Print();




                }
                //subir pdf a registro de entrada
                string qrynregentrada = "SELECT CLAVEUNICA,Fichero FROM REGES.dbo.RegistroEntradaFicha where fichero='" + TextoSql(pdfname) + "'";
                // Writes the NIE onto the first entry-register record whose Fichero equals the PDF
                // name. No match, or any error, leaves the register untouched and the approval
                // continues.
                string strsqlmodreges = "";
                DataSet dsfich;
                try
                {
                    dsfich = Ca.CreateDataSet(qrynregentrada);
                    if (dsfich.Tables[0].Rows.Count > 0)
                    {
                        string strclavefich = dsfich.Tables[0].Rows[0]["CLAVEUNICA"].ToString();
                        strsqlmodreges = "UPDATE REGES.dbo.RegistroEntradaFicha set NEXPNIE='" + TextoSql(niefa) + "' where claveunica=" + strclavefich;
                        Ca.ExecSql(strsqlmodreges);

                    }
                }
                catch (Exception)
                {

                    
                }

                // nuevo, the assistance id, leads to its guard, and the guard's date becomes
                // Fecha_Asistencia below. Rows[0] throws if either lookup finds nothing.
                string idGuardias = Ca.CreateDataSet("SELECT idGuardias FROM PROCAC.dbo.tblGuardiasAsistencias WHERE idGuardiasAsistencias = @valor", new System.Data.SqlClient.SqlParameter("@valor", int.Parse(nuevo))).Tables[0].Rows[0][0].ToString();
                string qrynuevas = "SELECT  [idGuardias],[strPartidoCyrobex],dtmFecha FROM [PROCAC].[dbo].[tblGuardias] where [idGuardias] =" + idGuardias;
                DataSet dsnuevasasistencias = Ca.CreateDataSet(qrynuevas);
                string partidoicac = dsnuevasasistencias.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();
                string gfecha = "";
                gfecha = dsnuevasasistencias.Tables[0].Rows[0]["dtmFecha"].ToString();


                // Records the assignment in ASIGNANIE: the NIE, the fasigna number, today as the
                // NIE date, the guard date, nuevo as the key into the idGuardiasAsistencias table,
                // and the PDF name.
                strsqlmodreges = "INSERT INTO Vunica.dbo.ASIGNANIE ([NIE],[NumeroFAsigna],[Fecha_NIE],[Fecha_Asistencia],[Tabla],[CLAVETabla],[PDF])";
                strsqlmodreges = strsqlmodreges + " VALUES ('" + TextoSql(niefa) + "'," + numero + ",'" + DateTime.Now.Date + "','" + TextoSql(gfecha) + "','idGuardiasAsistencias'," + nuevo + ",'" + TextoSql(pdfname) + "')";
                Ca.ExecSql(strsqlmodreges);
                // enviar sms

                string movil = Ca.Buscarmovil(int.Parse(letrado));
                // LETRADO1 from the fasigna row must parse as an int. It selects the lawyer's
                // mobile, and the message carries the NIE and the assisted person's name; the
                // reply from enviarsmsBrevo is shown as it comes back.
                string mensaseg = ws.enviarsmsBrevo(movil, int.Parse(letrado), niefa, "NIE Asignado: " + niefa + "Asistido:" + apellido1 + " " + apellido2 + ", " + nombre + "  " + DateTime.Now.ToString());
                MessageBox.Show(mensaseg, "ENVIO SMS", MessageBoxButtons.OK);






                // This is the last step, so any exception earlier in the handler leaves the
                // petition listed in the grid view.
                gridViewWeb.DeleteRow(gridViewWeb.FocusedRowHandle);
            }

        }

        /// <summary>
        /// Copies strNIE from tblGuardiasAsistenciasNIE into every assistance row joined to it
        /// whose NIE equals strNIE, and sets the PDF name and fechadealta to the server's
        /// GETDATE(). Returns false and writes the message to the console if ExecSqlWs throws.
        /// </summary>
        public bool ActualizarGuardiasAsistencias( string strNIE, string strPDFNIE)
        {

            string updateQuery = @"
            UPDATE A SET A.strNIE = N.strNIE,
                A.strPDFNIE = '" + TextoSql(strPDFNIE) +
                                @"', A.fechadealta = GETDATE() FROM tblGuardiasAsistencias A  JOIN tblGuardiasAsistenciasNIE N ON A.idGuardiasAsistencias = N.idGuardiasAsistencias  WHERE  N.strNIE = '" + TextoSql(strNIE) + "'";

            try
            {
               ws.ExecSqlWs(updateQuery);
                return true;
            }
            catch (Exception ex)
            {
                Console.WriteLine("Error al actualizar: " + ex.Message);
                return false;
            }
        }

        /// <summary>
        /// Builds an INSERT ... SELECT that copies the petition with claveunica idguard from
        /// FPETICIONNIESINTERNET into fasigna, replacing NUMERO, REGISTRO, CIVILPENAL and MATERIA
        /// with the arguments. NUMERO and idguard are spliced raw and must be numeric. The method
        /// always returns OK, so a failure only surfaces as an exception from ExecSql.
        /// </summary>
        private string insertarFA(string NUMERO, string NIE, string civilpenal, string materian, string idguard)
        {
            ConnAbog Ca = new ConnAbog();
            NIE = TextoSql(NIE);
            civilpenal = TextoSql(civilpenal);
            materian = TextoSql(materian);

            string insert;
            insert = "insert into bradetor3.dbo.fasigna ( NUMERO,REGISTRO,FECHA, CIVILPENAL,  TRIBUNAL, NIG, PARTIDO, VIOLENCIA, MATERIA, LETRADO1, PROCEDIMIE,  SEXO, DEFENDIDOAPE1, DEFENDIDOAPE2, DEFENDIDONOMBRE1, DEFENDIDOD, DEFENDIDOCP, DEFENDIDOP, DEFENDIDOPROVI, DEFENDIDOFIJO, DEFENDIDOMOVIL,  DEFENDIDOTIPODOC, DEFENDIDONIF, NACIONALIDAD, AUTORIZACION,  MENOR, NUMEROAUTOS, FASINTENDEFCLAVEUNICA, NUMEROPROC, DEFENDIDO, PAIS, TIPOPROCEDIMIENTO, ESTADOCIVIL, REGIMENECONOMICO, TIPOVIA, NUMEROCALLE, LETRA, ESCALERA, PISO, PUERTA,  OTROS, PROVINCIAINE, MUNICIPIOINE, EnvioComision, NOMBREVIA, PRESTACIONESTIPO, DEFENEMAIL) ";
            string qry;
            qry = "SELECT  " + NUMERO + ",'" + NIE + "' , FPETICIONNIESINTERNET.FECHA, '" + civilpenal + "', FPETICIONNIESINTERNET.TRIBUNAL,  FPETICIONNIESINTERNET.NIG, FPETICIONNIESINTERNET.PARTIDO, FPETICIONNIESINTERNET.VIOLENCIA, '" + materian + "', FPETICIONNIESINTERNET.LETRADO1,  FPETICIONNIESINTERNET.PROCEDIMIE, FPETICIONNIESINTERNET.SEXO, FPETICIONNIESINTERNET.DEFENDIDOAPE1, FPETICIONNIESINTERNET.DEFENDIDOAPE2, FPETICIONNIESINTERNET.DEFENDIDONOMBRE1, FPETICIONNIESINTERNET.DEFENDIDOD, FPETICIONNIESINTERNET.DEFENDIDOCP, FPETICIONNIESINTERNET.DEFENDIDOP, FPETICIONNIESINTERNET.DEFENDIDOPROVI, FPETICIONNIESINTERNET.DEFENDIDOFIJO, FPETICIONNIESINTERNET.DEFENDIDOMOVIL, FPETICIONNIESINTERNET.DEFENDIDOTIPODOC, FPETICIONNIESINTERNET.DEFENDIDONIF, FPETICIONNIESINTERNET.NACIONALIDAD,  FPETICIONNIESINTERNET.AUTORIZACION, FPETICIONNIESINTERNET.MENOR, FPETICIONNIESINTERNET.NUMEROAUTOS, FPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA,  FPETICIONNIESINTERNET.NUMEROPROC, FPETICIONNIESINTERNET.DEFENDIDO, FPETICIONNIESINTERNET.PAIS, FPETICIONNIESINTERNET.TIPOPROCEDIMIENTO, FPETICIONNIESINTERNET.ESTADOCIVIL,  FPETICIONNIESINTERNET.REGIMENECONOMICO, FPETICIONNIESINTERNET.TIPOVIA, FPETICIONNIESINTERNET.NUMEROCALLE, FPETICIONNIESINTERNET.LETRA, FPETICIONNIESINTERNET.ESCALERA, FPETICIONNIESINTERNET.PISO, FPETICIONNIESINTERNET.PUERTA, FPETICIONNIESINTERNET.OTROS, FPETICIONNIESINTERNET.PROVINCIAINE, FPETICIONNIESINTERNET.MUNICIPIOINE, FPETICIONNIESINTERNET.EnvioComision, FPETICIONNIESINTERNET.NOMBREVIA, FPETICIONNIESINTERNET.PRESTACIONESTIPO, FPETICIONNIESINTERNET.DEFENEMAIL FROM BradeTor.dbo.FPETICIONNIESINTERNET where claveunica = " + idguard;
                Ca.ExecSql(insert + qry);



            return "OK";
        }

        /// <summary>
        /// Overwrites every fasigna row whose FASINTENDEFCLAVEUNICA equals that of the petition
        /// with claveunica idguard, using the petition's columns. NUMERO, REGISTRO, CIVILPENAL and
        /// MATERIA come from the arguments. With no match, no row changes. The statement runs
        /// through ExecSqlWs, and exceptions are not caught here.
        /// </summary>
        public void ActualizarFasigna(string connectionString, string numero, string nie, string civilpenal,string materian, int idguard)
        {
            

            // string.Format fills {0} to {3} with quote-doubled text and {4} with the integer key,
            // so only the four text arguments need escaping.
            string updateQuery = string.Format(@"
UPDATE fas
SET 
    fas.NUMERO = src.NUMERO,
    fas.REGISTRO = src.REGISTRO,
    fas.FECHA = src.FECHA,
    fas.CIVILPENAL = src.CIVILPENAL,
    fas.TRIBUNAL = src.TRIBUNAL,
    fas.NIG = src.NIG,
    fas.PARTIDO = src.PARTIDO,
    fas.VIOLENCIA = src.VIOLENCIA,
    fas.MATERIA = src.MATERIA,
    fas.LETRADO1 = src.LETRADO1,
    fas.PROCEDIMIE = src.PROCEDIMIE,
    fas.SEXO = src.SEXO,
    fas.DEFENDIDOAPE1 = src.DEFENDIDOAPE1,
    fas.DEFENDIDOAPE2 = src.DEFENDIDOAPE2,
    fas.DEFENDIDONOMBRE1 = src.DEFENDIDONOMBRE1,
    fas.DEFENDIDOD = src.DEFENDIDOD,
    fas.DEFENDIDOCP = src.DEFENDIDOCP,
    fas.DEFENDIDOP = src.DEFENDIDOP,
    fas.DEFENDIDOPROVI = src.DEFENDIDOPROVI,
    fas.DEFENDIDOFIJO = src.DEFENDIDOFIJO,
    fas.DEFENDIDOMOVIL = src.DEFENDIDOMOVIL,
    fas.DEFENDIDOTIPODOC = src.DEFENDIDOTIPODOC,
    fas.DEFENDIDONIF = src.DEFENDIDONIF,
    fas.NACIONALIDAD = src.NACIONALIDAD,
    fas.AUTORIZACION = src.AUTORIZACION,
    fas.MENOR = src.MENOR,
    fas.NUMEROAUTOS = src.NUMEROAUTOS,
    fas.NUMEROPROC = src.NUMEROPROC,
    fas.DEFENDIDO = src.DEFENDIDO,
    fas.PAIS = src.PAIS,
    fas.TIPOPROCEDIMIENTO = src.TIPOPROCEDIMIENTO,
    fas.ESTADOCIVIL = src.ESTADOCIVIL,
    fas.REGIMENECONOMICO = src.REGIMENECONOMICO,
    fas.TIPOVIA = src.TIPOVIA,
    fas.NUMEROCALLE = src.NUMEROCALLE,
    fas.LETRA = src.LETRA,
    fas.ESCALERA = src.ESCALERA,
    fas.PISO = src.PISO,
    fas.PUERTA = src.PUERTA,
    fas.OTROS = src.OTROS,
    fas.PROVINCIAINE = src.PROVINCIAINE,
    fas.MUNICIPIOINE = src.MUNICIPIOINE,
    fas.EnvioComision = src.EnvioComision,
    fas.NOMBREVIA = src.NOMBREVIA,
    fas.PRESTACIONESTIPO = src.PRESTACIONESTIPO,
    fas.DEFENEMAIL = src.DEFENEMAIL
FROM bradetor3.dbo.fasigna fas
INNER JOIN (
    SELECT 
        '{0}' AS NUMERO,
        '{1}' AS REGISTRO,
        FECHA,
        '{2}' AS CIVILPENAL,
        TRIBUNAL,
        NIG,
        PARTIDO,
        VIOLENCIA,
        '{3}' AS MATERIA,
        LETRADO1,
        PROCEDIMIE,
        SEXO,
        DEFENDIDOAPE1,
        DEFENDIDOAPE2,
        DEFENDIDONOMBRE1,
        DEFENDIDOD,
        DEFENDIDOCP,
        DEFENDIDOP,
        DEFENDIDOPROVI,
        DEFENDIDOFIJO,
        DEFENDIDOMOVIL,
        DEFENDIDOTIPODOC,
        DEFENDIDONIF,
        NACIONALIDAD,
        AUTORIZACION,
        MENOR,
        NUMEROAUTOS,
        FASINTENDEFCLAVEUNICA,
        NUMEROPROC,
        DEFENDIDO,
        PAIS,
        TIPOPROCEDIMIENTO,
        ESTADOCIVIL,
        REGIMENECONOMICO,
        TIPOVIA,
        NUMEROCALLE,
        LETRA,
        ESCALERA,
        PISO,
        PUERTA,
        OTROS,
        PROVINCIAINE,
        MUNICIPIOINE,
        EnvioComision,
        NOMBREVIA,
        PRESTACIONESTIPO,
        DEFENEMAIL
    FROM BradeTor.dbo.FPETICIONNIESINTERNET
    WHERE claveunica = {4}
) src ON fas.FASINTENDEFCLAVEUNICA = src.FASINTENDEFCLAVEUNICA;", TextoSql(numero), TextoSql(nie), TextoSql(civilpenal), TextoSql(materian), idguard);

           ws.ExecSqlWs(updateQuery);


        }





        /// <summary>
        /// Selecting a row clears the editors, fills them from the row's DataRow, and loads the
        /// petition PDF by its file name.
        /// </summary>
        private void gridViewWeb_RowClick(object sender, DevExpress.XtraGrid.Views.Grid.RowClickEventArgs e)
        {
            DataRow row = (sender as GridView).GetDataRow(e.RowHandle);
            limipiar();
            cargatxt(row);
            string pdfname = (sender as GridView).GetFocusedRowCellValue("PDF").ToString();
            cargaPDF(pdfname);
        }
        /// <summary>
        /// Only the form's direct children are visited, so TextEdits inside containers are not
        /// cleared here. The two check boxes are reset for each control visited.
        /// </summary>
        void limipiar()
        {

            foreach (Control c in Controls)
            {

                if (c is DevExpress.XtraEditors.TextEdit)
                {
                    c.Text = "";
                }
                checkEditAuto.Checked = false;
                checkEditMenor.Checked = false;



            }
        }

        /// <summary>
        /// Copies the petition row into the editors. Lookup editors get the raw code as EditValue,
        /// and TRIBUNAL fills both its lookup and Ntribuna.
        /// </summary>
        void cargatxt(DataRow id)
        {

            lblclave.Text = id["CLAVEUNICA"].ToString();
            lblidguardias.Text = id["FASINTENDEFCLAVEUNICA"].ToString();
            txtApe1.Text = id["DEFENDIDOAPE1"].ToString();
            TxtApe2.Text = id["DEFENDIDOAPE2"].ToString();
            TxtNom.Text = id["DEFENDIDONOMBRE1"].ToString();
            TxtDni.Text = id["DEFENDIDONIF"].ToString();
            gridLookUpEditTdoc.EditValue = id["DEFENDIDOTIPODOC"].ToString();
            gridLookUpEditNacio.EditValue = id["NACIONALIDAD"].ToString();
            // Only H selects index 1; any other value, including empty, selects index 0.
            if (id["SEXO"].ToString() == "H")
            {
                radioGroupSexo.SelectedIndex = 1;
            }
            else
            {
                radioGroupSexo.SelectedIndex = 0;
            }
            gridLookUpEditEstCivil.EditValue = id["ESTADOCIVIL"].ToString();
            gridLookUpEditRegEco.EditValue = id["REGIMENECONOMICO"].ToString();
            txtFijo.Text = id["DEFENDIDOFIJO"].ToString();
            TxtMovil.Text = id["DEFENDIDOMOVIL"].ToString();
            gridLookUpEditTvia.EditValue = id["TIPOVIA"].ToString();
            TxtNombreVia.Text = id["NOMBREVIA"].ToString();
            TxtNcalle.Text = id["NUMEROCALLE"].ToString();
            TxtLetra.Text = id["LETRA"].ToString();
            TxtEscalera.Text = id["ESCALERA"].ToString();
            TxtPiso.Text = id["PISO"].ToString();
            TxtPta.Text = id["PUERTA"].ToString();
            TxtOtros.Text = id["OTROS"].ToString();
            TxtCP.Text = id["DEFENDIDOCP"].ToString();
            if (id["AUTORIZACION"].ToString() == "S")
            {
                checkEditAuto.Checked = true;
            }
            else
            {
                checkEditAuto.Checked = false;
            }
            gridLookUpEditMateria.EditValue = id["MATERIA"].ToString();
            gridLookUpEditPartido.EditValue = id["PARTIDO"].ToString();
            gridLookUpEditTribu.EditValue = id["TRIBUNAL"].ToString();
            Ntribuna.Text = id["TRIBUNAL"].ToString();
            txtNautos.Text = id["NUMEROAUTOS"].ToString();
            TxtNig.Text = id["NIG"].ToString();
            gridLookUpEditTipoProc.EditValue = id["TIPOPROCEDIMIENTO"].ToString();
          
            ConnAbog Ca = new ConnAbog();
            // The representative fields are cleared first so a previous minor's data does not stay
            // on screen for an adult's petition.
            TextAperep.Text = TextApe2rep.Text = TextNOMRep.Text = TextDNIRep.Text = "";
            checkMenoresaut.Checked = false;
            if (id["MENOR"].ToString() == "S")
            {
                checkEditMenor.Checked = true;
                // Representatives are keyed by the petition's CLAVEUNICA, as in the approval. Only
                // the first row is shown, and an empty result leaves the fields blank.
                string qry = "SELECT [TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO] FROM [BRADETOR3].[dbo].[FASIGNAREPRESENTANTELEGALINTERNET] where numero=" + lblclave.Text;
                DataSet dspr = Ca.CreateDataSet(qry);
                if (dspr.Tables[0].Rows.Count > 0)
                {
                   
                    TextAperep.Text = dspr.Tables[0].Rows[0]["APE1"].ToString();
                    TextNOMRep.Text = dspr.Tables[0].Rows[0]["NOMBRE"].ToString();
                    TextDNIRep.Text = dspr.Tables[0].Rows[0]["DNI"].ToString();
                    checkMenoresaut.Checked = dspr.Tables[0].Rows[0]["Autorizacion"].ToString() == "S";
                    try
                    {
                        TextApe2rep.Text = dspr.Tables[0].Rows[0]["APE2"].ToString();
                    }
                    catch (Exception)
                    {

                    }
                }
            }
            else
            {
                checkEditMenor.Checked = false;
            }
        }

        /// <summary>
        /// Enter saves the first surname and the rebuilt DEFENDIDO full name through ActualizaBBDD,
        /// then mirrors both in the focused grid row.
        /// </summary>
        private void txtApe1_KeyDown(object sender, KeyEventArgs e)
        {
            //EDITAR BBDD
            if (e.KeyCode == Keys.Return)
            {

           
            // The text is decomposed with FormD. Everything except ASCII letters, digits, spaces
            // and a tilde after N or n is dropped, then the result is recomposed with FormC. For
            // example, Núñez becomes Nuñez and O'Neil becomes ONeil, so no quote reaches the
            // statement.
            string strsql = "DEFENDIDOAPE1='" + Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + "'";

            string nuevonombre;
            // The full name reads Ape1 Ape2, Nom, or Ape1, Nom when the second surname box is
            // empty. For example, García, Núñez and José give Garcia Nuñez, Jose.
            if (TxtApe2.Text.Length > 0)
            {
                 nuevonombre = Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + " " + Regex.Replace(TxtApe2.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + ", " + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
            }
            else
            {
                 nuevonombre = Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + ", " + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
            }
          
            strsql = strsql + ", DEFENDIDO='" + nuevonombre + "' ";



            ActualizaBBDD(strsql);

            //EDITAR LABELS
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOAPE1", txtApe1.Text);
                
                // The grid's DEFENDIDOAPE1 cell gets the text as typed, while DEFENDIDO gets the
                // cleaned name.
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDO", nuevonombre);

            }
        }
    }
}
