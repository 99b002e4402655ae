/*
 * Approves the internet NIE request in the focused grid row. After the user picks a subject in
 * FormCivilPenal and confirms, the request is written into the FASIGNA table (a new row, or an
 * update of the existing one found through tieneNIetmp). The same handler then marks the request
 * approved, adds a pending FPETICIONES row and copies the minor's representative. It also prints
 * the returned PDF, links the NIE to the register entry and guard assistance records, and notifies
 * the lawyer by SMS and email. Every SQL statement is built by concatenation, and Comillas is
 * applied to each text value inserted between quotes.
 */
using MelviNex.WsDelegacionesCs;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPdfViewer;
using System.Data;
using System;
using DevExpress.XtraGrid;
using System.Windows.Forms;
using System.IO;

namespace MelviNex
{
    public partial class FormPeticionesNIEInternet : XtraForm
    {
        /// <summary>
        /// Doubles every single quote so a value can sit inside a quoted SQL literal, e.g. "O'Neil"
        /// becomes "O''Neil"; null is returned as null and then concatenates as an empty string.
        /// </summary>
        private static string Comillas(string valor)
        {
            return valor == null ? null : valor.Replace("'", "''");
        }

        /// <summary>
        /// Runs the whole approval in order. Choose the subject, read the focused row, confirm,
        /// resolve or create the FASIGNA record, then run the dependent inserts and updates, print,
        /// notify, and finally refresh the grid. Nothing is written unless cerrado ends as "S".
        /// </summary>
        private void BtnAprobar_Click(object sender, EventArgs e)
        {
            // Both codes stay empty if the dialog returns OK with a SelectedIndex outside 0 to 3;
            // they are then written to FASIGNA as empty strings.
            string subMateria = "";
            string materia = "";
            using (FormCivilPenal formCivilPenal = new FormCivilPenal())
            {
                if (formCivilPenal.ShowDialog() == DialogResult.OK)
                {
                    // Index 0 gives subMateria "P-5" and materia "P", index 1 gives "P+5" and "P",
                    // index 2 gives "G" and "G", and index 3 gives "E" and "E".
                    if (formCivilPenal.RadioMareria.SelectedIndex == 0)
                    {
                        subMateria = "P-5";
                        materia = "P";
                    }
                    if (formCivilPenal.RadioMareria.SelectedIndex == 1)
                    {
                        subMateria = "P+5";
                        materia = "P";
                    }
                    if (formCivilPenal.RadioMareria.SelectedIndex == 2)
                    {
                        subMateria = "G";
                        materia = "G";
                    }
                    if (formCivilPenal.RadioMareria.SelectedIndex == 3)
                    {
                        subMateria = "E";
                        materia = "E";
                    }
                }
                else
                {
                    // Cancelling the subject dialog aborts before any grid value is read or any
                    // SQL runs.
                    return;
                }
            }
            GridView gridView = (GridView)this.gridControlWeb.MainView;
            int focusedRowHandle = gridView.FocusedRowHandle;
            string clave, claveUnica, cerrado, cerradodefi, letrado, pdf, menor, aprobadoDenegado, autorizacion, defendidoNif;
            // clave is the FASINTENDEFCLAVEUNICA value of the row. It is later used as an
            // idGuardiasAsistencias key, both in tieneNIetmp and in the PROCAC queries.
            clave = gridView.GetFocusedRowCellValue("FASINTENDEFCLAVEUNICA").ToString();
            claveUnica = gridView.GetFocusedRowCellValue("CLAVEUNICA").ToString();
            cerrado = "N";
            // cerradodefi is set here and not reassigned in this method, so every block guarded by
            // cerradodefi == "S" runs whenever the approval goes ahead.
            cerradodefi = "S";
            letrado = "";
            letrado = gridView.GetFocusedRowCellValue("LETRADO1").ToString();
            pdf = gridView.GetFocusedRowCellValue("PDF").ToString();
            // The following four optional columns are each read in their own try block. Any
            // exception while reading one, such as calling ToString on a null cell value, falls
            // back to a default ("N" or empty) instead of aborting the approval.
            try
            {
                menor = gridView.GetFocusedRowCellValue("MENOR").ToString();
            }
            catch (Exception)
            {
                menor = "N";
            }
            try
            {
                autorizacion = gridView.GetFocusedRowCellValue("AUTORIZACION").ToString();
            }
            catch (Exception)
            {
                autorizacion = "N";
            }
            try
            {
                defendidoNif = gridView.GetFocusedRowCellValue("DEFENDIDONIF").ToString();
            }
            catch (Exception)
            {
                defendidoNif = "";
            }
            try
            {
                aprobadoDenegado = gridView.GetFocusedRowCellValue("APROBADODENEGADO").ToString();
            }
            catch (Exception)
            {
                aprobadoDenegado = "";
            }

            // A previously denied request ("D") needs an explicit Yes to be approved. A request
            // already approved ("A") only shows a notice and keeps cerrado at "N", so it is never
            // processed twice. Any other state asks for confirmation.
            if (aprobadoDenegado == "D")
            {
                if (MessageBox.Show("Esta Petición estaba DENEGADA, ¿está seguro de APROBARLA ? ", "APROBAR PETICION", MessageBoxButtons.YesNo) == DialogResult.Yes)
                {
                    cerrado = "S";
                }
                else
                {
                    cerrado = "N";
                }
            }
            else if (aprobadoDenegado == "A")
            {
                if (MessageBox.Show("Esta Petición ya estaba APROBADA", "APROBAR PETICION", MessageBoxButtons.OK) == DialogResult.OK)
                {
                    cerrado = "N";
                }
                else
                {
                    cerrado = "N";
                }
            }
            else if (MessageBox.Show("¿Está seguro de APROBAR Petición?", "APROBAR PETICION", MessageBoxButtons.YesNo) == DialogResult.Yes)
            {
                cerrado = "S";
            }
            else
            {
                cerrado = "N";
            }
            ConnAbog connAbog = new ConnAbog();
            string nie = "";
            string numero = "";
            string delegacion = this.lblDeleg.Text;
            string dniColegiado = this.lblDNIcol.Text;
            string nieTemporal, claveFasigna, colegiado, apellido1, apellido2, nuevoNIE, nacionalidad, consulta;
            // Everything below runs only for a confirmed approval. Until this point nothing has
            // been written to the database.
            if (cerrado == "S")
            {
                nieTemporal = "";
                // tieneNIetmp returns "nie,numero", or "N,N" when no reusable NIE exists. For
                // example, "N,N" splits into nie "N" and numero "N", which sends control to the
                // new-allocation branch.
                nieTemporal = this.tieneNIetmp(clave);
                string[] partes = nieTemporal.Split(Convert.ToChar(","));
                nie = partes[0];
                numero = partes[1];
                // With no existing FASIGNA record, the newest FASIGNA row (highest numero) is
                // passed to Numero_NIE. Its result is split on a comma into the new nie and
                // numero, and the request is copied in with insertafasigna. Otherwise the existing
                // record is refreshed in place.
                if (numero == "N")
                {
                    consulta = "Select top 1 * from Bradetor3.dbo.FASIGNA order by numero desc";
                    string[] partesNumero = connAbog.Numero_NIE(consulta).ToString().Split(Convert.ToChar(","));
                    nie = partesNumero[0];
                    numero = partesNumero[1];
                    // The argument order puts materia into CIVILPENAL and subMateria into MATERIA.
                    // For example, index 1 stores CIVILPENAL 'P' and MATERIA 'P+5'.
                    this.insertafasigna(nie, numero, materia, subMateria, int.Parse(claveUnica));
                }
                else
                {
                    this.ActualizarFasigna(numero, nie, materia, subMateria, int.Parse(claveUnica));
                }
                // Marks the internet request approved with the current timestamp, the assigned NIE
                // as REGISTRO, and the FASIGNA number, and clears any earlier denial cause.
                string sqlActualiza = "UPDATE BRADETOR.dbo.FPETICIONNIESINTERNET set FECHAAPRUEBADENIEGA='" + DateTime.Now.ToString() + "',  APROBADODENEGADO='A', REGISTRO='" + Comillas(nie) + "', FASIGNANUMERO='" + Comillas(numero) + "',CAUSADENEGACION='' where claveunica='" + Comillas(claveUnica) + "'";
                connAbog.ExecSql(sqlActualiza);

                // Reads back the FASIGNA row just inserted or updated. It must exist at this
                // point, because Rows[0] throws when the query returns nothing. Its Claveunica and
                // defendant name fields feed the inserts and messages below.
                consulta = "Select Claveunica , numero,registro, DEFENDIDOAPE1, DEFENDIDOAPE2, DEFENDIDONOMBRE1,DEFENDIDONIF,NACIONALIDAD,LETRADO1 from bradetor3.dbo.fasigna  WHERE numero='" + Comillas(numero) + "'";
                DataSet dsFasigna = connAbog.CreateDataSet(consulta);
                claveFasigna = dsFasigna.Tables[0].Rows[0]["Claveunica"].ToString();
                colegiado = letrado;
                apellido1 = dsFasigna.Tables[0].Rows[0]["DEFENDIDOAPE1"].ToString();
                try
                {
                    apellido2 = dsFasigna.Tables[0].Rows[0]["DEFENDIDOAPE2"].ToString();
                }
                catch (Exception)
                {
                    apellido2 = "";
                }
                nuevoNIE = dsFasigna.Tables[0].Rows[0]["DEFENDIDONOMBRE1"].ToString();
                nacionalidad = dsFasigna.Tables[0].Rows[0]["NACIONALIDAD"].ToString();
                // A pending FPETICIONES row is created only when authorisation is "S" and the
                // defendant's document number has exactly 9 characters. Any failure in this insert
                // is ignored, so the approval continues.
                if (autorizacion == "S" && defendidoNif.Length == 9)
                {
                    try
                    {
                        string sqlPeticion = "INSERT into bradetor3.dbo.FPETICIONES (IDEXP,idsolicitud,dnitram,DEFENDIDONIF, DEFENDIDONOM, DEFENDIDOAP1, DEFENDIDOAP2,defendidonacion,";
                        sqlPeticion += "IDPETICIONINFOAAPP,DELEGACION,FECHAPETICION,CSV,REGISTRO,FASIGNACLAVEUNICA,CODEERROR ) values ('" + Comillas(nie) + "','";
                        sqlPeticion += Comillas(defendidoNif) + "','" + Comillas(dniColegiado) + "','" + Comillas(defendidoNif) + "','" + Comillas(nuevoNIE) + "','" + Comillas(apellido1) + "','" + Comillas(apellido2) + "','" + Comillas(nacionalidad);
                        sqlPeticion = sqlPeticion + "','0','" + Comillas(delegacion) + "','" + DateTime.Now.Date.ToShortDateString() + "','0','0','" + Comillas(claveFasigna) + "','PENDIENTE PETICION')";
                        connAbog.ExecSql(sqlPeticion);
                    }
                    catch (Exception)
                    {
                    }
                }
                // For a minor, the representative rows of the internet request (matched by
                // claveUnica) are selected with the FASIGNA numero as their first column. The same
                // SELECT is then appended to an INSERT so those rows are copied into
                // fasignarepresentantelegal. At least one representative row must exist, because
                // Rows[0] is read first.
                if (menor == "S")
                {
                    string sqlRepresentante = ("SELECT '" + Comillas(numero) + "',TDNI,DNI,APE1,APE2,NOMBRE,PARENTESCO,AUTORIZACION FROM [BRADETOR3].[dbo].[FASIGNAREPRESENTANTELEGALINTERNET] where NUMERO='" + Comillas(claveUnica) + "'");
                    DataSet dsRepresentante = connAbog.CreateDataSet(sqlRepresentante);
                    if (dsRepresentante.Tables[0].Rows[0]["AUTORIZACION"].ToString() == "S")
                    {
                        autorizacion = "S";
                    }
                    // From here apellido1, apellido2 and nuevoNIE hold the representative's name
                    // instead of the defendant's, and the SMS text built later uses them.
                    apellido1 = dsRepresentante.Tables[0].Rows[0]["APE1"].ToString();
                    try
                    {
                        apellido2 = dsRepresentante.Tables[0].Rows[0]["APE2"].ToString();
                    }
                    catch (Exception)
                    {
                        apellido2 = "";
                    }
                    nuevoNIE = dsRepresentante.Tables[0].Rows[0]["NOMBRE"].ToString();
                    nacionalidad = "";
                    string sqlInsertRepresentante = "INSERT INTO BRADETOR3.dbo.fasignarepresentantelegal (numero,tdni,dni,APE1,APE2,NOMBRE,parentesco,Autorizacion)";
                    connAbog.ExecSql(sqlInsertRepresentante + sqlRepresentante);
                }
                string sql = "";
                if (cerradodefi == "S")
                {
                    // The PDF bytes returned for this request and NIE are printed through visor2's
                    // viewer without the print status dialog. An empty array skips printing.
                    byte[] pdfFile = ws.NiePDF(claveUnica, nie);
                    if (pdfFile.Length != 0)
                    {
                        Stream stream = new MemoryStream(pdfFile);
                        visor2.pdfViewer1.LoadDocument(stream);
                        visor2.pdfViewer1.ShowPrintStatusDialog = false;
                        visor2.pdfViewer1.Print();
                    }
                    // Finds the register entry whose fichero equals the request's PDF name and
                    // stores the NIE in its NEXPNIE. Errors in this lookup or update are ignored.
                    string sqlRegistro = "SELECT CLAVEUNICA FROM REGES.dbo.RegistroEntradaFicha where fichero='" + Comillas(pdf) + "'";
                    try
                    {
                        DataSet dsRegistro = connAbog.CreateDataSet(sqlRegistro);
                        if (dsRegistro.Tables[0].Rows.Count > 0)
                        {
                            string claveRegistro = dsRegistro.Tables[0].Rows[0]["CLAVEUNICA"].ToString();
                            sql = "UPDATE REGES.dbo.RegistroEntradaFicha set NEXPNIE='" + Comillas(nie) + "' where claveunica='" + Comillas(claveRegistro) + "'";
                            connAbog.ExecSql(sql);
                        }
                    }
                    catch (Exception)
                    {
                    }
                }
                try
                {
                    // Logs an incoming ('E') file entry for the FASIGNA record, with the
                    // delegation as user name, 'WEB' as computer name and the PDF as file.
                    // Failures are ignored.
                    sql = string.Concat(new string[]
                    {
                        "INSERT INTO bradetor.dbo.FSENDFILEREGISTRO ([TABLENAME],[TABLECLAVEUNICA],[FECHAHORA],[USERNAME],[COMPUTERNAME],[ARCHIVOWORD],[ARCHIVO],[PAGINA],[ENTRADASALIDA]) VALUES('TbAsigna', '",
                        Comillas(claveFasigna),
                        "','",
                        DateTime.Now.ToString(),
                        "','",
                        Comillas(delegacion),
                        "','WEB','Registro','",
                        Comillas(pdf),
                        "',0,'E') "
                    });
                    connAbog.ExecSql(sql);
                }
                catch (Exception)
                {
                }
                if (cerradodefi == "S")
                {
                    // Loads the guard assistance row with id clave, together with its guard date,
                    // to decide which assistance record or records should receive the NIE and PDF.
                    string sqlAsistencia = string.Concat(new string[]
                    {
                        "SELECT tblGuardiasAsistencias.idGuardiasAsistencias, tblGuardiasAsistencias.idGuardias, tblGuardiasAsistencias.strApellido1, tblGuardiasAsistencias.strApellido2, tblGuardiasAsistencias.strNombre, tblGuardiasAsistencias.strEspecialidad, tblGuardiasAsistencias.strSexo, \r\n",
                        "             tblGuardiasAsistencias.strLugar, tblGuardiasAsistencias.strTDNI, tblGuardiasAsistencias.strDNI, tblGuardiasAsistencias.strObservaciones, tblGuardiasAsistencias.strNIE, tblGuardiasAsistencias.strPDFNIE, tblGuardias.dtmFecha\r\n",
                        "FROM   [PROCAC].[dbo].tblGuardiasAsistencias INNER JOIN\r\n",
                        "             [PROCAC].[dbo].tblGuardias ON tblGuardiasAsistencias.idGuardias = [PROCAC].[dbo].tblGuardias.idGuardias\r\n",
                        " where idGuardiasAsistencias='",
                        Comillas(clave),
                        "'"
                    });
                    DataSet dsAsistencia = connAbog.CreateDataSet(sqlAsistencia);
                    if (dsAsistencia.Tables[0].Rows.Count > 0)
                    {
                        // Counts the assistances in the same guard that share this person's DNI. A
                        // count of exactly one leads to a name-based check; any other count goes
                        // straight to the place-based rule below.
                        int idGuardias = int.Parse(dsAsistencia.Tables[0].Rows[0]["idGuardias"].ToString());
                        string sqlMismoDni = "SELECT [idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI] FROM[PROCAC].[dbo].[tblGuardiasAsistencias] where strDNI='" + Comillas(dsAsistencia.Tables[0].Rows[0]["strDNI"].ToString()) + "' AND idGuardias=" + idGuardias;
                        DataSet dsMismoDni = connAbog.CreateDataSet(sqlMismoDni);
                        DateTime fechaAsistencia = Convert.ToDateTime(dsAsistencia.Tables[0].Rows[0]["dtmFecha"]);
                        string strLugar = dsAsistencia.Tables[0].Rows[0]["strLugar"].ToString();
                        string nombreCompleto;
                        DataSet dsMismoNombre;
                        if (dsMismoDni.Tables[0].Rows.Count == 1)
                        {
                            try
                            {
                                // The full name is surname1 + surname2 + name joined with no
                                // separators, matching CONCAT on the SQL side. For example,
                                // "GARCIA", "LOPEZ" and "ANA" become "GARCIALOPEZANA". The catch
                                // path drops the second surname on both sides.
                                nombreCompleto = dsAsistencia.Tables[0].Rows[0]["strApellido1"].ToString() + dsAsistencia.Tables[0].Rows[0]["strApellido2"] + dsAsistencia.Tables[0].Rows[0]["strNombre"];
                                sqlMismoDni = "SELECT [idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI] FROM[PROCAC].[dbo].[tblGuardiasAsistencias] where   CONCAT([strApellido1], [strApellido2], [strNombre])='" + Comillas(nombreCompleto) + "' AND idGuardias='" + idGuardias + "'";
                            }
                            catch (Exception)
                            {
                                nombreCompleto = dsAsistencia.Tables[0].Rows[0]["strApellido1"].ToString() + dsAsistencia.Tables[0].Rows[0]["strNombre"];
                                sqlMismoDni = "SELECT [idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI] FROM[PROCAC].[dbo].[tblGuardiasAsistencias] where   CONCAT([strApellido1], [strNombre])='" + Comillas(nombreCompleto) + "' AND idGuardias='" + idGuardias + "'";
                            }
                            dsMismoNombre = connAbog.CreateDataSet(sqlMismoDni);
                            // A single name match updates only the assistance row clave itself.
                            if (dsMismoNombre.Tables[0].Rows.Count == 1)
                            {
                                sql = "UPDATE [PROCAC].[dbo].[tblGuardiasAsistencias] set strNIE='" + Comillas(nie) + "',strPDFNIE='" + Comillas(pdf) + "' where idGuardiasAsistencias='" + Comillas(clave) + "'";
                            }
                            if (dsMismoNombre.Tables[0].Rows.Count > 1)
                            {
                                // When several rows share the name: if this assistance's place is
                                // "J", the NIE goes to the same-named rows of the guard with place
                                // 'P'. Otherwise it goes to the first row of the guard whose place
                                // is 'J', if one exists.
                                if (strLugar == "J")
                                {
                                    sql = string.Concat(new string[]
                                    {
                                        "UPDATE [PROCAC].[dbo].[tblGuardiasAsistencias] set strNIE='",
                                        Comillas(nie),
                                        "',strPDFNIE='",
                                        Comillas(pdf),
                                        "' where CONCAT([strApellido1], [strApellido2], [strNombre])='",
                                        Comillas(nombreCompleto),
                                        "' and idGuardias='",
                                        idGuardias.ToString(),
                                        "' and strLugar='P'"
                                    });
                                }
                                else
                                {
                                    string sqlJuzgado = "SELECT idGuardiasAsistencias FROM [PROCAC].[dbo].[tblGuardiasAsistencias] where idGuardias='" + idGuardias + "' and strLugar='J'";
                                    DataSet dsJuzgado = connAbog.CreateDataSet(sqlJuzgado);
                                    if (dsJuzgado.Tables[0].Rows.Count > 0)
                                    {
                                        sql = string.Concat(new object[]
                                        {
                                            "UPDATE [PROCAC].[dbo].[tblGuardiasAsistencias] set strNIE='",
                                            Comillas(nie),
                                            "',strPDFNIE='",
                                            Comillas(pdf),
                                            "' where idGuardiasAsistencias=",
                                            dsJuzgado.Tables[0].Rows[0]["idGuardiasAsistencias"]
                                        });
                                    }
                                }
                            }
                        }
                        else
                        {
                            nombreCompleto = dsAsistencia.Tables[0].Rows[0]["strApellido1"].ToString() + dsAsistencia.Tables[0].Rows[0]["strApellido2"] + dsAsistencia.Tables[0].Rows[0]["strNombre"];
                            sqlMismoDni = "SELECT [idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI] FROM[PROCAC].[dbo].[tblGuardiasAsistencias] where   CONCAT([strApellido1], [strApellido2], [strNombre])='" + Comillas(nombreCompleto) + "' AND idGuardias='" + idGuardias + "'";
                            dsMismoNombre = connAbog.CreateDataSet(sqlMismoDni);
                            if (strLugar == "J")
                            {
                                sql = string.Concat(new string[]
                                {
                                    "UPDATE [PROCAC].[dbo].[tblGuardiasAsistencias] set strNIE='",
                                    Comillas(nie),
                                    "',strPDFNIE='",
                                    Comillas(pdf),
                                    "' where CONCAT([strApellido1], [strApellido2], [strNombre])='",
                                    Comillas(nombreCompleto),
                                    "' and idGuardias='",
                                    idGuardias.ToString(),
                                    "' and strLugar='P'"
                                });
                            }
                            else
                            {
                                string sqlJuzgado = "SELECT idGuardiasAsistencias FROM [PROCAC].[dbo].[tblGuardiasAsistencias] where idGuardias=" + idGuardias + " and strLugar='J'";
                                DataSet dsJuzgado = connAbog.CreateDataSet(sqlJuzgado);
                                if (dsJuzgado.Tables[0].Rows.Count > 0)
                                {
                                    sql = string.Concat(new object[]
                                    {
                                        "UPDATE [PROCAC].[dbo].[tblGuardiasAsistencias] set strNIE='",
                                        Comillas(nie),
                                        "',strPDFNIE='",
                                        Comillas(pdf),
                                        "' where idGuardiasAsistencias=",
                                        dsJuzgado.Tables[0].Rows[0]["idGuardiasAsistencias"]
                                    });
                                }
                            }
                        }
                        try
                        {
                            // sql holds whichever update the branches above built. Failures are
                            // ignored so the ASIGNANIE insert still runs.
                            connAbog.ExecSql(sql);
                        }
                        catch (Exception)
                        {
                        }
                        // Records the NIE, the FASIGNA number, today's date, the assistance date
                        // and the PDF against the assistance key, in Vunica's ASIGNANIE.
                        sql = "INSERT INTO Vunica.dbo.ASIGNANIE ([NIE],[NumeroFAsigna],[Fecha_NIE],[Fecha_Asistencia],[Tabla],[CLAVETabla],[PDF])";
                        sql = sql + " VALUES ('" + Comillas(nie) + "','" + Comillas(numero) + "','" + DateTime.Now.Date + "','" + fechaAsistencia + "','idGuardiasAsistencias','" + Comillas(clave) + "','" + Comillas(pdf) + "')";
                        connAbog.ExecSql(sql);
                    }
                }
                string respuestaSms = "";
                if (cerradodefi == "S")
                {
                    // colegiado is the LETRADO1 value, and Convert.ToInt32 throws if it is not
                    // numeric. The lawyer's email and mobile are looked up by that number.
                    string email = connAbog.emailcoleg(Convert.ToInt32(colegiado));
                    string smstexto = "NIE Asignado: " + nie + "Asistido:" + apellido1 + " " + apellido2 + ", " + nuevoNIE + "  " + DateTime.Now.ToString();
                    string movil = connAbog.Buscarmovil(Convert.ToInt32(colegiado));

                    // The SMS and email use the same text. Each response is stored in
                    // FSENDEMAILABOGADOSHISTO as one row per channel, with denial cause 'A': the
                    // first row records MOVIL and the second records EMAIL.
                    respuestaSms = ws.enviarsmsBrevo(movil, Convert.ToInt32(colegiado), nie, smstexto);
                    string respuestaEmail = ws.EnviarEMail(colegiado, smstexto, "PeticionA");

                    string sqlHistorico = string.Format("INSERT INTO BRADETOR.[dbo].[FSENDEMAILABOGADOSHISTO]\r\n        ([COLEGIADO],[MOVIL],[FECHAREGISTRO],[CAUSADENEGACION],[MENSAJESMS],[respuesta])VALUES\r\n           ('{0}','{1}','{2}','A','{3}','{4}')", new object[]
                    {
                        Comillas(colegiado),
                        Comillas(movil),
                        DateTime.Now,
                        Comillas(smstexto),
                        Comillas(respuestaSms)
                    });
                    connAbog.ExecSql(sqlHistorico);
                    sqlHistorico = string.Format("INSERT INTO BRADETOR.[dbo].[FSENDEMAILABOGADOSHISTO]\r\n        ([COLEGIADO],[EMAIL],[FECHAREGISTRO],[CAUSADENEGACION],[MENSAJEMAIL],[respuesta])VALUES\r\n           ({0},'{1}','{2}','A','{3}','{4}')", new object[]
                    {
                        Convert.ToInt32(colegiado),
                        Comillas(email),
                        DateTime.Now,
                        Comillas(smstexto),
                        Comillas(respuestaEmail)
                    });
                    connAbog.ExecSql(sqlHistorico);
                }
                // respuestaSms stays empty unless the notification block ran, so in that case the
                // box is shown empty.
                MessageBox.Show(respuestaSms, "ENVIO SMS", MessageBoxButtons.OK);
                // The processed request is removed from the grid. Loading the next PDF is
                // attempted, and any failure there is ignored so that cargagrid still reloads the
                // list for the delegation.
                this.gridViewWeb.DeleteRow(this.gridViewWeb.FocusedRowHandle);
                try
                {
                    string pdfSiguiente = (sender as GridView).GetFocusedRowCellValue("PDF").ToString();
                    this.cargaPDF(pdfSiguiente);
                }
                catch (Exception)
                {
                }
                this.cargagrid(this.lblDeleg.Text);
            }

        }

        /// <summary>
        /// Looks for an NIE already recorded for a guard assistance. It returns "strNIE,Numero"
        /// only when a tblGuardiasAsistenciasNIE row exists for the id and its strNIE is also
        /// present as a REGISTRO in FASIGNA. Otherwise, including when the query itself fails, it
        /// returns "N,N", which BtnAprobar_Click treats as "allocate a new NIE".
        /// </summary>
        public string tieneNIetmp(string idGuardiasAsistencias)
        {
            string result = "N,N";
            string cmdText = "";
            cmdText = "SELECT [idGuardiasAsistenciasNIE],[idGuardias],[idGuardiasAsistencias],[strNIE],[dtmFecha],[Numero]\r\n  FROM [PROCAC].[dbo].[tblGuardiasAsistenciasNIE] where idGuardiasAsistencias='" + Comillas(idGuardiasAsistencias) + "'";
            ConnAbog connAbog = new ConnAbog();
            DataSet dataSet = connAbog.CreateDataSet(cmdText);
            if (dataSet.Tables[0].Rows.Count > 0)
            {
                try
                {
                    result = string.Format("{0},{1}", dataSet.Tables[0].Rows[0]["strNIE"].ToString(), dataSet.Tables[0].Rows[0]["Numero"].ToString());
                    string consultaRegistro = "Select REGISTRO FROM [BRADETOR3].[dbo].[FASIGNA] where REGISTRO='" + Comillas(dataSet.Tables[0].Rows[0]["strNIE"].ToString()) + "'";
                    DataSet dataSetRegistro = connAbog.CreateDataSet(consultaRegistro);
                    try
                    {
                        // An NIE that has no matching FASIGNA record is discarded, so the caller
                        // creates a new record instead of updating nothing.
                        if (dataSetRegistro.Tables[0].Rows.Count == 0)
                        {
                            result = "N,N";
                        }
                    }
                    catch (Exception)
                    {
                    }
                }
                catch (Exception)
                {
                    result = "N,N";
                }
            }
            else
            {
                result = "N,N";
            }
            return result;
        }

        /// <summary>
        /// Creates the FASIGNA record with an INSERT ... SELECT that copies every defendant and
        /// procedure column from the internet request whose claveunica is idguard. NUMERO,
        /// REGISTRO, CIVILPENAL and MATERIA are replaced by the given literals. If no request
        /// matches, no row is inserted.
        /// </summary>
        public void insertafasigna(string NIE, string numero, string civilpenal, string materian, int idguard)
        {
            string insertar = "";

            ConnAbog connAbog = new ConnAbog();
            insertar = "insert into bradetor3.dbo.fasigna ( NUMERO,REGISTRO,FECHA, CIVILPENAL,  TRIBUNAL, NIG, PARTIDO, VIOLENCIA, MATERIA, LETRADO1, PROCEDIMIE,  SEXO, DEFENDIDOAPE1, DEFENDIDOAPE2, DEFENDIDONOMBRE1, DEFENDIDOD, DEFENDIDOCP, DEFENDIDOP, DEFENDIDOPROVI, DEFENDIDOFIJO, DEFENDIDOMOVIL,  DEFENDIDOTIPODOC, DEFENDIDONIF, NACIONALIDAD, AUTORIZACION,  MENOR, NUMEROAUTOS, FASINTENDEFCLAVEUNICA, NUMEROPROC, DEFENDIDO, PAIS, TIPOPROCEDIMIENTO, ESTADOCIVIL, REGIMENECONOMICO, TIPOVIA, NUMEROCALLE, LETRA, ESCALERA, PISO, PUERTA,  OTROS, PROVINCIAINE, MUNICIPIOINE, EnvioComision, NOMBREVIA, PRESTACIONESTIPO, DEFENEMAIL) ";
            string seleccion = string.Concat(new object[]
            {
                "SELECT  '",
                Comillas(numero),
                "','",
                Comillas(NIE),
                "' , FPETICIONNIESINTERNET.FECHA, '",
                Comillas(civilpenal),
                "', FPETICIONNIESINTERNET.TRIBUNAL,  FPETICIONNIESINTERNET.NIG, FPETICIONNIESINTERNET.PARTIDO, FPETICIONNIESINTERNET.VIOLENCIA, '",
                Comillas(materian),
                "', FPETICIONNIESINTERNET.LETRADO1,  FPETICIONNIESINTERNET.PROCEDIMIE, FPETICIONNIESINTERNET.SEXO, FPETICIONNIESINTERNET.DEFENDIDOAPE1, FPETICIONNIESINTERNET.DEFENDIDOAPE2, FPETICIONNIESINTERNET.DEFENDIDONOMBRE1, FPETICIONNIESINTERNET.DEFENDIDOD, FPETICIONNIESINTERNET.DEFENDIDOCP, FPETICIONNIESINTERNET.DEFENDIDOP, FPETICIONNIESINTERNET.DEFENDIDOPROVI, FPETICIONNIESINTERNET.DEFENDIDOFIJO, FPETICIONNIESINTERNET.DEFENDIDOMOVIL, FPETICIONNIESINTERNET.DEFENDIDOTIPODOC, FPETICIONNIESINTERNET.DEFENDIDONIF, FPETICIONNIESINTERNET.NACIONALIDAD,  FPETICIONNIESINTERNET.AUTORIZACION, FPETICIONNIESINTERNET.MENOR, FPETICIONNIESINTERNET.NUMEROAUTOS, FPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA,  FPETICIONNIESINTERNET.NUMEROPROC, FPETICIONNIESINTERNET.DEFENDIDO, FPETICIONNIESINTERNET.PAIS, FPETICIONNIESINTERNET.TIPOPROCEDIMIENTO, FPETICIONNIESINTERNET.ESTADOCIVIL,  FPETICIONNIESINTERNET.REGIMENECONOMICO, FPETICIONNIESINTERNET.TIPOVIA, FPETICIONNIESINTERNET.NUMEROCALLE, FPETICIONNIESINTERNET.LETRA, FPETICIONNIESINTERNET.ESCALERA, FPETICIONNIESINTERNET.PISO, FPETICIONNIESINTERNET.PUERTA, FPETICIONNIESINTERNET.OTROS, FPETICIONNIESINTERNET.PROVINCIAINE, FPETICIONNIESINTERNET.MUNICIPIOINE, FPETICIONNIESINTERNET.EnvioComision, FPETICIONNIESINTERNET.NOMBREVIA, FPETICIONNIESINTERNET.PRESTACIONESTIPO, FPETICIONNIESINTERNET.DEFENEMAIL FROM BradeTor.dbo.FPETICIONNIESINTERNET where claveunica = ",
                idguard
            });
            connAbog.ExecSql(insertar + seleccion);
        }

        /// <summary>
        /// Overwrites the FASIGNA record whose REGISTRO equals nie with the current data of the
        /// internet request idguard, replacing CIVILPENAL and MATERIA with the given codes. The
        /// CROSS JOIN pairs that record with the single request row; if the request is not found,
        /// the join is empty and nothing is updated. NUMERO and REGISTRO are left unchanged.
        /// </summary>
        public void ActualizarFasigna(string numero, string nie, string civilpenal, string materian, int idguard)
        {
            string cmdText = $@"
UPDATE fas
SET 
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
cross JOIN (
    SELECT 
       FECHA,
        '{Comillas(civilpenal)}' AS CIVILPENAL,
        TRIBUNAL,
        NIG,
        PARTIDO,
        VIOLENCIA,
        '{Comillas(materian)}'AS MATERIA,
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
    WHERE claveunica = '{idguard}'
) src where REGISTRO='{Comillas(nie)}';
";

            ConnAbog connAbog = new ConnAbog();
            connAbog.ExecSql(cmdText);
            string consultaSituacion = "UPDATE bradetor3.dbo.fasigna set situacion='P' where REGISTRO='" + Comillas(nie) + "';";
        }
    }
}
