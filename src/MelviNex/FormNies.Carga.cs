/*
 * Loads one case from the FASIGNA table into the form's editors, and turns stored codes into names
 * with further lookup queries. It then fills three grids with that case's incoming register
 * entries, outgoing register entries and requests. Three search buttons each open the
 * BusquedaAsigna dialog, read the record whose CLAVEUNICA equals the clave field, reset the form
 * with poneracero and call carga. They then set the form read-only and show the record's action
 * buttons. Clicking a row in either register grid fetches a PDF from a web service and shows it in
 * the viewer. The claveunica field is shared state: carga's last query reads it, so the search
 * handlers assign it before calling carga.
 */
using DevExpress.XtraEditors;
using System;
using System.Data;
using System.IO;
using System.Windows.Forms;
using MelviNex.Datos_Locales;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace MelviNex
{
    public partial class FormNies : XtraForm
    {

		/// <summary>
		/// Fills the form from the FASIGNA row whose NUMERO equals numero, or equals the text of
		/// TextNumero when called with the default "0". Most fields are copied inside their own try
		/// block, so a missing or unreadable column leaves that editor as it was, or blank, and
		/// loading goes on. Only steps outside a try, and the two catches that rethrow, can stop it
		/// partway.
		/// </summary>
		private void carga(String numero = "0")
        {
            
                if (numero == "0") { numero = TextNumero.Text; }
                texFechaSent.Text = "";
                // This one connection object serves the case query and every lookup in carga; the
                // REGES register queries further down use a separate ConnReeges.
                ConnAbog c = new ConnAbog();

                // The guard checks the text box, not numero, so a caller that passes a number
                // still gets nothing loaded while TextNumero is empty.
                if (TextNumero.Text.Length > 0)
                {
                    long numeroValido;
                    // A value that is not a whole number, such as "12a", makes carga return before
                    // any query runs. Parsing to long also means only digits reach this SQL text.
                    if (!long.TryParse(numero, out numeroValido)) { return; }
                    String r = "SELECT  CLAVEUNICA, NUMERO, REGISTRO, FECHA, CIVILPENAL, JURISDICCION, PARTIDO, MATERIA, DEMANDANTE, DEFENDIDOTIPODOC, DEFENDIDONIF, DEFENDIDOAPE1, DEFENDIDOAPE2, DEFENDIDONOMBRE1,  FECHANACIMIENTO, NINTFAM, DEFENDIDO, MENOR, SOCIEDADMERCANTIL, TIPOVIA, NUMEROCALLE, LETRA, ESCALERA, PISO, PUERTA, OTROS, DEFENDIDOCP, PROVINCIAINE, MUNICIPIOINE, TIPOENVIO,  REGIMENECONOMICO, NACIONALIDAD, DEFENDIDOFIJO, DEFENDIDOMOVIL, PRETENSION, TRIBUNAL, NUMEROPROC, PROCEDIMIE,TIPOPROCEDIMIENTO, VIOLENCIA, LIBREELECCION, RENUNCIAHONORARIOS, AUTORIZACION,  LETRADO1, FECHADESIGNA, FECHAEXPORTAJUNTA, FECHASITUACION, FECHARESOLUCION, SITUACION, PRESTACIONESTIPO, RESOLUCION, APROBADO, ARCHIVADO, CODIGOPROC, CONTRARIO, DEFENDIDOD,  DEFENDIDOP, OBSERVA, NUMEROAUTOS, SITUACIONESPECIAL, SEXO, ESTADOCIVIL, DEFENDIDOAUTORIZACION, DEFENDIDOPROVI, NIG, OBSERVAINT, DEFENEMAIL, TIPOPROPUESTA, NOMBREVIA, PROPUESTAAJG,  INGRESOS, OBSERVAINGRESOS, ESTADOEXPTE, TURNOESPECIAL, TIPOPROCADRIANO, ORGANOJUDICIAL,PORTAL,BLOQUE FROM  CAbogados3.dbo.FASIGNA where numero=" + numeroValido;
                    // Every later read uses the first row of the first table. This access is not
                    // inside a try, so a number with no matching row raises out of carga before
                    // any field is set.
                    DataSet s = c.CreateDataSetremoto(r);
                    TextNIE.Text = s.Tables[0].Rows[0]["REGISTRO"].ToString();
                    TextNIE.Refresh();
                            
                    try
                    {
                        string datestring = s.Tables[0].Rows[0]["FECHA"].ToString();
                        // Removes a midnight time part from the date's text, so a value ending in
                        // " 0:00:00" shows only its date part; any other time of day is left in
                        // place.
                        datestring = datestring.Replace("0:00:00","").Trim();
                        textFEcha.Text = datestring;
                       
                    }
                    catch (Exception ) { }



                  
                    lblclaveu.Text = s.Tables[0].Rows[0]["CLAVEUNICA"].ToString();
					textTipoCP.Text = s.Tables[0].Rows[0]["CIVILPENAL"].ToString();
					try
					{
						comboJuris1.EditValue = s.Tables[0].Rows[0]["JURISDICCION"].ToString();
					}
					catch (Exception) { comboJuris1.Text = ""; }
					
					comboJuris1.Refresh();
					try
					{
						texPartido.Text = s.Tables[0].Rows[0]["PARTIDO"].ToString();
					}
					catch (Exception) { texPartido.Text = ""; }

					texPartido.Refresh();

                    comboMateria.EditValue = s.Tables[0].Rows[0]["Materia"].ToString();

					comboMateria.Refresh();

                    try
                    {
                        // DEMANDANTE may hold a number or a letter. A numeric value is used
                        // directly as the selected value. A letter makes int.Parse fail silently
                        // and is then mapped below, "E" to 2 and "D" to 1.
                        try 	                    { comboPArtePRoc.SelectedValue = int.Parse(s.Tables[0].Rows[0]["DEMANDANTE"].ToString()); }
                        catch (Exception )                    { }
                       

                            if ( s.Tables[0].Rows[0]["DEMANDANTE"].ToString()=="E" ) { comboPArtePRoc.SelectedValue = 2; }
                        if (s.Tables[0].Rows[0]["DEMANDANTE"].ToString() == "D") { comboPArtePRoc.SelectedValue = 1; }
                        comboPArtePRoc.Refresh();

                    }
                    catch (Exception) { }
					
					
				  

                    try
                    {
                        combotEstcivil.EditValue = s.Tables[0].Rows[0]["ESTADOCIVIL"].ToString();
                    }
                    catch (Exception ) { }
                    
                   

                    try
                    {
                        comboMateria.EditValue = s.Tables[0].Rows[0]["MATERIA"].ToString();
                    }
                    catch (Exception) { }

                    try
                    {
						string v = "SELECT [codigo],[descripcion],[GESCOL] FROM [TEMISA].[dbo].[FTIPOIDENTIFICACION] where gescol=" + Literal(s.Tables[0].Rows[0]["DEFENDIDOTIPODOC"].ToString()) + " ";
						DataSet df = c.CreateDataSetremoto(v);
						Combotipodoc.EditValue = s.Tables[0].Rows[0]["DEFENDIDOTIPODOC"].ToString();
					}
                    catch (Exception){ }
					try
					{
						TextDni.Text = s.Tables[0].Rows[0]["DEFENDIDONIF"].ToString();
					}
					catch (Exception) { TextDni.Text = ""; }

					TextDni.Refresh();

                    TextApellido1.Text = s.Tables[0].Rows[0]["DEFENDIDOAPE1"].ToString();
                    TextApellido1.Refresh();

                    try
                    {
                        TextApellido2.Text = s.Tables[0].Rows[0]["DEFENDIDOAPE2"].ToString();
                    }
                    catch (Exception ) { TextApellido2.Text = ""; }

                    TextApellido2.Refresh();

                    TextNombre.Text = s.Tables[0].Rows[0]["DEFENDIDONOMBRE1"].ToString();
                    TextNombre.Refresh();


                    try
                    {
                        textFechaNacim.Text = s.Tables[0].Rows[0]["FECHANACIMIENTO"].ToString();
                    }
                    catch (Exception ) { textFechaNacim.Text = ""; }
                    try
                    {
                        texNunintFam.Text = s.Tables[0].Rows[0]["NINTFAM"].ToString();
                        texNunintFam.Refresh();
                    }
                    catch (Exception ) { }

                  


                    LblDefendido.Text = s.Tables[0].Rows[0]["DEFENDIDO"].ToString();
					// MENOR and SOCIEDADMERCANTIL are flags stored as "S"; any other value,
					// including empty or null, leaves the box unchecked.
					if (s.Tables[0].Rows[0]["MENOR"].ToString() == "S")
					{ CheckMenor.Checked = true; }else
					{ CheckMenor.Checked = false; }

					if (s.Tables[0].Rows[0]["SOCIEDADMERCANTIL"].ToString() == "S")
					{ CheckSociedad.Checked =true; }
					else { CheckSociedad.Checked = false; }

					try
					{
						TextTipoVia.EditValue = s.Tables[0].Rows[0]["TIPOVIA"].ToString();
					}
					catch (Exception) { }

					try
					{
						TextVia.Text = s.Tables[0].Rows[0]["NOMBREVIA"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextNumvia.Text = s.Tables[0].Rows[0]["NUMEROCALLE"].ToString();
					}
					catch (Exception) { }
					LblDomicilio.Text = s.Tables[0].Rows[0]["DEFENDIDOD"].ToString();

					try
					{
						TextPuerta.Text = s.Tables[0].Rows[0]["PUERTA"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextPiso.Text = s.Tables[0].Rows[0]["PISO"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextLetra.Text = s.Tables[0].Rows[0]["LETRA"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextEscalera.Text = s.Tables[0].Rows[0]["ESCALERA"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextBlq.Text = s.Tables[0].Rows[0]["BLOQUE"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextPortal.Text = s.Tables[0].Rows[0]["PORTAL"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextOtros.Text = s.Tables[0].Rows[0]["OTROS"].ToString();
					}
					catch (Exception) { }

					try
					{
						// The stored code "99" is shown as "N" on the radio group; any other code
						// is passed through unchanged.
						if (s.Tables[0].Rows[0]["SEXO"].ToString() == "99")
						{ RadioSExo.EditValue = "N"; } else
						{ RadioSExo.EditValue = s.Tables[0].Rows[0]["SEXO"].ToString(); }
						
					}
					catch (Exception) { }

					try
					{
						TextCP.Text = s.Tables[0].Rows[0]["DEFENDIDOCP"].ToString();
						// The postal code lookups run only for codes of two or more characters,
						// which also keeps the Substring(0, 2) below from throwing on a
						// one-character code.
						if (TextCP.Text.Length>1)
                        {
							String k = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD=" + Literal(TextCP.Text);
							DataSet rx = new DataSet();
							rx = c.CreateDataSetremoto(k);
						try
                        {
							// When no FMPPOB row matches the full code, the town label, INE codes
							// and province name all keep their previous text.
							if (rx.Tables[0].Rows.Count > 0)
							{
								LblCP.Text = rx.Tables[0].Rows[0]["POB_DES"].ToString();
								Textmuniine.Text = rx.Tables[0].Rows[0]["CODIGOINE"].ToString();
								TextProvinne.Text = rx.Tables[0].Rows[0]["CODPROV"].ToString();
								// The province name comes from the FMPPOB row whose code is just
								// the first two characters of the postal code. For example, a
								// five-character code is looked up here by its first two
								// characters alone.
								String t = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod=" + Literal(TextCP.Text.Substring(0, 2));
								DataSet r1 = c.CreateDataSetremoto(t);
								if (r1.Tables[0].Rows.Count > 0)
								{
									TextProvi.Text = r1.Tables[0].Rows[0]["POB_DES"].ToString(); ;

								}
							}
						}
						catch (Exception ) { }
					}
                    }
					catch (Exception) { }

					try
					{
						RadioEnvio.EditValue = s.Tables[0].Rows[0]["TIPOENVIO"].ToString();
					}
					catch (Exception) { }
					try
					{
						RadioRegeco.EditValue = s.Tables[0].Rows[0]["REGIMENECONOMICO"].ToString();
					}
					catch (Exception) { throw; }
					try
					{
						TextPais.EditValue = s.Tables[0].Rows[0]["NACIONALIDAD"].ToString();
						TextPais.Refresh();
						// The country name is looked up with the editor's displayed Text after
						// EditValue is set. If no FPAIS_ISO row matches, Rows[0] throws and the
						// catch absorbs it, leaving LblNacionalidad unchanged.
						String f = "SELECT [CLAVEUNICA],[Codigo],[NombrePais],[CodigoNumerico] FROM [CABOGADOS3].[dbo].[FPAIS_ISO] Where Codigo=" + Literal(TextPais.Text);
						DataSet rx = c.CreateDataSetremoto(f);
						LblNacionalidad.Text = rx.Tables[0].Rows[0]["NombrePais"].ToString();
						LblNacionalidad.Refresh();
					}
					catch (Exception) { }

					try
					{
						Textfijo.Text = s.Tables[0].Rows[0]["DEFENDIDOFIJO"].ToString();
					}
					catch (Exception ) { }
					try
					{
						TextMovil.Text = s.Tables[0].Rows[0]["DEFENDIDOMOVIL"].ToString();
					}
					catch (Exception) {  }
					try
					{
						TextEmail.Text = s.Tables[0].Rows[0]["DEFENEMAIL"].ToString();
					}
					catch (Exception ) {  }

					try
					{
						TextPretension.Text = s.Tables[0].Rows[0]["PRETENSION"].ToString();
					}
					catch (Exception ) {  }
					try
					{
						Texttipoproc.Text = s.Tables[0].Rows[0]["TIPOPROCEDIMIENTO"].ToString();
					}
					catch (Exception ) { }

					try
					{
						TextProc.Text = s.Tables[0].Rows[0]["NUMEROPROC"].ToString();
					}
					catch (Exception) { }
					try
					{
						TexNIG.Text = s.Tables[0].Rows[0]["NIG"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextDNIContrario.Text = s.Tables[0].Rows[0]["CONTRARIO"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextNautos.Text = s.Tables[0].Rows[0]["NUMEROAUTOS"].ToString();
					}
					catch (Exception) { throw; }
					try
					{
						TextTribunal.EditValue = s.Tables[0].Rows[0]["TRIBUNAL"].ToString();
						// The court name is fetched only for a non-empty TRIBUNAL code, and
						// LblTribunal keeps its old text when no FTRIBUNA row matches.
						if (s.Tables[0].Rows[0]["TRIBUNAL"].ToString().Length > 0)
						{
							String tt = "Select codigo,nombre FROM FTRIBUNA where codigo ="+Literal(s.Tables[0].Rows[0]["TRIBUNAL"].ToString());
							DataSet yy = c.CreateDataSetremoto(tt);
							if (yy.Tables[0].Rows.Count>0)
                            {
								LblTribunal.Text = yy.Tables[0].Rows[0]["nombre"].ToString();

							}
						}
					}
					catch (Exception ) { }
					try
					{
						TextProc.Text = s.Tables[0].Rows[0]["PROCEDIMIE"].ToString();
					}
					catch (Exception) { }
					try
					{
						TextViolencia.Text = s.Tables[0].Rows[0]["VIOLENCIA"].ToString();
						// This lookup and the lawyer and situation lookups below read the
						// CAbogados database, while the case, country and services queries read
						// CABOGADOS3.
						String r2 = "SELECT[CLAVEUNICA],[CODIGO],[NOMBRE] FROM [CAbogados].[dbo].[FVIOLENCIA] Where CODIGO=" + Literal(TextViolencia.Text);
						DataSet rx = c.CreateDataSetremoto(r2);
						LblViolencia.Text = rx.Tables[0].Rows[0]["NOMBRE"].ToString();
						LblViolencia.Refresh();
					}
					catch (Exception) { }
					// The box is cleared first, so a tick from a previously loaded case does not
					// survive when the column is not "S" or cannot be read.
					CheckREnuncia.Checked = false;
					try
					{
						if (s.Tables[0].Rows[0]["RENUNCIAHONORARIOS"].ToString() == "S") { CheckREnuncia.Checked = true; }
					}
					catch (Exception) { CheckREnuncia.Checked = false; }
					try
					{
						if (s.Tables[0].Rows[0]["AUTORIZACION"].ToString() == "S") {
							CheckAUto.Checked = true;
						}
						else
						{
							CheckAUto.Checked = false;
						}
					}
					catch (Exception) { }
					try
					{
						// The lawyer name is fetched only when LETRADO1 has more than one
						// character and parses as a whole number. That parsed number goes into the
						// query unquoted, while text codes elsewhere go through Literal.
						if (s.Tables[0].Rows[0]["LETRADO1"].ToString().Length > 1)
						{
							TextLetrado.Text = s.Tables[0].Rows[0]["LETRADO1"].ToString();
							long codigoLetrado;
							if (long.TryParse(TextLetrado.Text, out codigoLetrado))
							{
								string r1 = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE] FROM  [CAbogados].[dbo].[FABOGADO] Where CODIGO=" + codigoLetrado;
								DataSet rx = c.CreateDataSetremoto(r1);
								LblLetrado.Text = rx.Tables[0].Rows[0]["NOMBRE"].ToString();
							}
						}
					}
					catch (Exception) { }
					try
					{
						TextSituacion.Text = s.Tables[0].Rows[0]["SITUACION"].ToString();
						// If the situation code has no match in FTURNOSITUACION, the failing
						// Rows[0] access is caught and LblSituacion keeps its old text; the
						// services label below behaves the same way.
						if (s.Tables[0].Rows[0]["SITUACION"].ToString().Length > 0)
						{
							string r1 = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[ARCHIVADO],[NOMBREREGISTROSALIDA],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] Where CODIGO=" + Literal(TextSituacion.Text);
							DataSet rx = c.CreateDataSetremoto(r1);
							LblSituacion.Text = rx.Tables[0].Rows[0]["NOMBRE"].ToString();
						}
					}
					catch (Exception) { }
					try
					{
						TextPress.Text = s.Tables[0].Rows[0]["PRESTACIONESTIPO"].ToString();
						string re = "SELECT  [CLAVEUNICA],[CODIGO],[NOMBRE] FROM [CABOGADOS3].[dbo].[Fprestaciones] Where CODIGO=" + Literal(TextPress.Text);
						DataSet rx = c.CreateDataSetremoto(re);
						lblpress.Text = rx.Tables[0].Rows[0]["NOMBRE"].ToString();
					}
					catch (Exception) { }

                    try
                    { TextObservaint.Text = s.Tables[0].Rows[0]["OBSERVAINT"].ToString(); }
                    catch (Exception)
                    {
                        TextObservaint.Text = "";
                    }
                    try
                    { TextObserva.Text = s.Tables[0].Rows[0]["OBSERVA"].ToString(); }
                    catch (Exception)
                    {
                        TextObserva.Text = "";
                    }
                    // Only the form's direct child controls are walked, so editors nested inside
                    // panels or group controls are not refreshed by this loop.
                    foreach (Control t in this.Controls)
                    {
                        if (t is TextEdit)
                        {
                            t.Refresh();

                        }
                        if (t is LabelControl)
                        {
                            t.Refresh();

                        }

                    }
                    //entradas y salidas de reges
                    Datos_Locales.ConnReeges c1 = new ConnReeges();
                    // Incoming register entries are matched on the REGISTRO value just shown in
                    // TextNIE, newest date first. The outgoing entries below use the same value
                    // but are ordered by CLAVEUNICA, highest first.
                    String cadenasql = "SELECT [CLAVEUNICA],[NumeroRegistro],[Fecha],[Ncoleg],[DNI],[NEXPNIE],[ApeNom],[Fichero],[Resumen] FROM [REGES].[dbo].[RegistroEntradaFicha] where NEXPNIE=" + Literal(TextNIE.Text) + " order by fecha desc";
                    DataSet tablaent = c1.CreateDataSetremoto(cadenasql);
                    int g = tablaent.Tables[0].Rows.Count;
                    gridControlEnt.DataSource = tablaent.Tables[0];

                    String cadenasql2 = "SELECT  [CLAVEUNICA],[NumeroRegistro],[FechaCaptura],[DNI],[ApeNom],[EXPNIE],[FICHERO],[RESUMEN],[ANIO] FROM [REGES].[dbo].[RegistroSalidaFicha] where expnie=" + Literal(TextNIE.Text) + " order by CLAVEUNICA desc";
                    DataSet tablasal = c1.CreateDataSetremoto(cadenasql2);
                    gridControlSal.DataSource = tablasal.Tables[0];

                    // The requests grid is keyed on the claveunica field, not on numero. Callers
                    // must assign claveunica before calling carga, or this grid shows rows for
                    // whatever case that field last held.
                    string sqlpeticiones = "SELECT  [CLAVEUNICA],[IDEXP],[IDSOLICITUD],[DNITRAM],[DEFENDIDONIF],[DEFENDIDOAP1],[DEFENDIDOAP2],[DEFENDIDONOM],[CODEERROR] ,[IDPETICIONINFOAAPP],convert(varchar, [FECHAPETICION],103) as FECHA_PETICION,convert(varchar, [FECHARECEP],103) as FECHA_RECEPCION FROM[CABOGADOS3].[dbo].[FPETICIONES] where[FASIGNACLAVEUNICA]=" + claveunica + "";
                    DataSet peticiones = c.CreateDataSetremoto(sqlpeticiones);
                    gridControl1.DataSource = peticiones.Tables[0];

                }
       
        }

		/// <summary>
		/// Builds a quoted SQL string literal by doubling each single quote, so a'b becomes 'a''b'.
		/// Null is treated as empty and yields ''. Every text code that carga's queries take from
		/// the record or the editors passes through it.
		/// </summary>
		private static string Literal(string value)
		{
			return "'" + (value ?? "").Replace("'", "''") + "'";
		}

		/// <summary>
		/// Fills the lookup tables behind the combos and editors before any record is loaded. It
		/// then starts texPartido with the text of lbldeleg, which carga later replaces with the
		/// record's PARTIDO.
		/// </summary>
		private void FormNies_Load(object sender, EventArgs e)
		{
			fJURISDICCIONTableAdapter.Fill(eXPJGDELEGDataSet.FJURISDICCION);
			fPARTEPROCESALTableAdapter.Fill(dataSetTEMISA.FPARTEPROCESAL);
			fTIPOIDENTIFICACIONTableAdapter.Fill(dataSetTEMISA.FTIPOIDENTIFICACION);
			fTIPOIDENTIFICACIONTableAdapter.Fill(dataSetTEMISA.FTIPOIDENTIFICACION);
			fECIVILTableAdapter1.Fill(eXPJGDELEGDataSet.FECIVIL);
			fPARTEPROCESALTableAdapter.Fill(dataSetTEMISA.FPARTEPROCESAL);
			fTIPOVIATableAdapter.Fill(dataSetTEMISA.FTIPOVIA);
			fPARTEPROCESALTableAdapter.Fill(dataSetTEMISA.FPARTEPROCESAL);
			fMATERIATableAdapter.Fill(dataSetBradetor.FMATERIA);
			texPartido.Text = lbldeleg.Text;
		}

        /// <summary>
        /// Shows the PDF stored for the clicked incoming register entry. The row's CLAVEUNICA and
        /// "E" go to the web service, which returns the file as Base64 text. An empty reply loads
        /// nothing, and any failure, such as no focused row or text that is not valid Base64, is
        /// swallowed.
        /// </summary>
        private void gridViewEnt_RowClick(object sender, RowClickEventArgs e)
        {
            try
            {
                string SelectedRow = (sender as GridView).GetFocusedRowCellValue("CLAVEUNICA").ToString();
               
                WsDelegacionesCs.Delegaciones s = new WsDelegacionesCs.Delegaciones();
                String fichero = s.EnviarArichivoPdf(SelectedRow, "E");
                if (fichero.Length > 0)
                {
                    // The decoded bytes are wrapped in a MemoryStream because the viewer loads a
                    // document from a stream rather than from a byte array.
                    byte[] byteArray = Convert.FromBase64String(fichero);
                    System.IO.Stream stream = new MemoryStream(byteArray);
                    visor1.pdfViewer1.LoadDocument(stream);

                }
            }
            catch(Exception g) 
            { }

          
         }

        /// <summary>
        /// Works like the incoming grid's handler but passes "S", so the service returns the file
        /// for an outgoing register entry.
        /// </summary>
        private void gridViewsal_RowClick(object sender, RowClickEventArgs e)
        {
            try
            {
                string SelectedRow = (sender as GridView).GetFocusedRowCellValue("CLAVEUNICA").ToString();

                WsDelegacionesCs.Delegaciones s = new WsDelegacionesCs.Delegaciones();
                String fichero = s.EnviarArichivoPdf(SelectedRow, "S");
                if (fichero.Length > 0)
                {
                    byte[] byteArray = Convert.FromBase64String(fichero);
                    System.IO.Stream stream = new MemoryStream(byteArray);
                    visor1.pdfViewer1.LoadDocument(stream);

                }
            }
            catch (Exception g)
            { }
        }

        /// <summary>
        /// Opens the search dialog in NIE mode and, once it closes, reads the FASIGNA record whose
        /// CLAVEUNICA equals the clave field. When a row matches, the case is loaded through carga,
        /// the form becomes read-only, the record's action buttons appear and new-record creation
        /// is disabled. No match shows an error box and clears the form.
        /// </summary>
        private void BtnNIE_Click(object sender, EventArgs e)
        {
            String v = "NIE";
            BusquedaAsigna BA = new BusquedaAsigna();
            AddOwnedForm(BA);
            BA.idbusqueda = "NIE";
            BA.ShowDialog();
            ConnAbog c = new ConnAbog();
            String sql = "Select NUMERO,CLAVEUNICA,REGISTRO from Cabogados3.dbo.FASIGNA where CLAVEUNICA="+clave+"" ?? "";
            DataSet j = c.CreateDataSetremoto(sql);
            if (j.Tables[0].Rows.Count > 0)
            {
				String nta = TextNumero.Text;
				TextNumero.Refresh();
				// claveunica is assigned before carga because carga's requests query reads it.
				claveunica = int.Parse(j.Tables[0].Rows[0]["CLAVEUNICA"].ToString());
				poneracero();
				// TextNumero gets NUMERO before carga, which does nothing while it is empty.
				TextNumero.Text = j.Tables[0].Rows[0]["NUMERO"].ToString();
				TextNumero.Refresh();
				carga(j.Tables[0].Rows[0]["NUMERO"].ToString());
				BtnAceptar.Visible = true;
				BtnCancelar.Visible = true;
				BtnModificar.Visible = true;
				BtnBorrar.Visible = true;
				BtnImpColeg.Visible = true;
				BtnImprimir.Visible = true;
				BtnImprmirOtra.Visible = true;
				BtnImpJuzgado.Visible = true;
				BtnNienuevo.Enabled = false;
				Sololectura(true);
            }
            else
            {
               
                String tt = "Error" ;
                DialogResult dialogResult = System.Windows.Forms.MessageBox.Show(" No EXiste NIE", tt, MessageBoxButtons.OK);
                poneracero();
				
			}
        }

        /// <summary>
        /// Follows the same steps as the NIE search, but with the dialog in FECHA mode; here
        /// Sololectura runs before the buttons are made visible.
        /// </summary>
        private void BtnFecha_Click(object sender, EventArgs e)
        {
			String v = "FECHA";
			BusquedaAsigna BA = new BusquedaAsigna();
			AddOwnedForm(BA);
			BA.idbusqueda = "FECHA";
			BA.ShowDialog();
			ConnAbog c = new ConnAbog();
			String sql = "Select NUMERO,CLAVEUNICA from Cabogados3.dbo.FASIGNA where CLAVEUNICA=" + clave + "" ?? "";
			DataSet j = c.CreateDataSetremoto(sql);
			if (j.Tables[0].Rows.Count > 0)
			{
				// The case's number is put back after poneracero clears the form.
				String nta = j.Tables[0].Rows[0]["NUMERO"].ToString();
				TextNumero.Refresh();
				// As in the NIE search, claveunica comes from the returned row and must be in
				// place before carga runs.
				claveunica = int.Parse(j.Tables[0].Rows[0]["CLAVEUNICA"].ToString());
				poneracero();

				TextNumero.Text = nta;
				TextNumero.Refresh();
				carga(j.Tables[0].Rows[0]["NUMERO"].ToString());
				Sololectura(true);
				BtnAceptar.Visible = true;
				BtnCancelar.Visible = true;
				BtnModificar.Visible = true;
				BtnBorrar.Visible = true;
				BtnImpColeg.Visible = true;
				BtnImprimir.Visible = true;
				BtnImprmirOtra.Visible = true;
				BtnImpJuzgado.Visible = true;
				BtnNienuevo.Enabled = false;
			}
			else
			{

				String tt = "Error";
				DialogResult dialogResult = System.Windows.Forms.MessageBox.Show(" No EXiste NIE", tt, MessageBoxButtons.OK);
				poneracero();

			}

		}

        /// <summary>
        /// Defendant search. Unlike the other two searches, nothing happens after the dialog unless
        /// clave is greater than 10, and claveunica is copied straight from clave rather than read
        /// from the returned row.
        /// </summary>
        private void Btndefen_Click(object sender, EventArgs e)
        {
			String v = "DEFENDIDO";
			BusquedaAsigna BA = new BusquedaAsigna();
			AddOwnedForm(BA);
			BA.idbusqueda = "DEFENDIDO";
			BA.ShowDialog();
			ConnAbog c = new ConnAbog();
            if (clave>10)
            {
				String sql = "Select NUMERO from Cabogados3.dbo.FASIGNA where CLAVEUNICA=" + clave + "" ?? "";
				DataSet j = c.CreateDataSetremoto(sql);
				if (j.Tables[0].Rows.Count > 0)
				{
					// This search shows NUMERO in TextNumero, not REGISTRO.
					claveunica = clave;
					poneracero();
					TextNumero.Text = j.Tables[0].Rows[0]["NUMERO"].ToString();
					TextNumero.Refresh();
					carga(j.Tables[0].Rows[0]["NUMERO"].ToString());
					BtnAceptar.Visible = true;
					BtnCancelar.Visible = true;
					BtnModificar.Visible = true;
					BtnBorrar.Visible = true;
					BtnImpColeg.Visible = true;
					BtnImprimir.Visible = true;
					BtnImprmirOtra.Visible = true;
					BtnImpJuzgado.Visible = true;
					BtnNienuevo.Enabled = false;
					Sololectura(true);
				}
				else
				{
					// A clave above 10 with no matching FASIGNA row gets the same error box and
					// form reset as the other searches.
					String tt = "Error";
					DialogResult dialogResult = System.Windows.Forms.MessageBox.Show(" No EXiste NIE", tt, MessageBoxButtons.OK);
					poneracero();
				}
			}
			
		}

       

    }
}
