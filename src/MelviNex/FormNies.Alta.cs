/*
 * Saves the record entered on the form, either as a new row in Cabogados3.dbo.Fasigna or as an
 * update of an existing one. BtnNienuevo_Click confirms the authorization choice and calls
 * actualizaalta("A"). actualizaalta reads each control in a fixed order and builds two things side
 * by side: an INSERT column list with its matching VALUES list, and a FASIGNAClase object with the
 * same data. Every read sets a shared message string when required data is missing. The INSERT
 * runs only when that string is still empty and the mode is "A"; any other mode saves through the
 * object instead.
 */
using System;
using System.Data;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Text.RegularExpressions;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public partial class FormNies : DevExpress.XtraEditors.XtraForm

    {

        /// <summary>
        /// Doubles every single quote so the text can sit inside a quoted SQL literal; for example
        /// O'Neil becomes O''Neil. A null input returns null, and concatenating null into the SQL
        /// adds nothing between the quotes, so the value becomes ''.
        /// </summary>
        private static string EscaparSql(string texto)
        {
            return texto == null ? null : texto.Replace("'", "''");
        }

        /// <summary>
        /// Returns "OK" or "KO". With modo "A" it runs the SQL text it builds and gets a new number
        /// and NIE. With any other modo it writes the same data through fasig.Actualizar, using the
        /// keys left on the form by an earlier insert.
        /// </summary>
        private string actualizaalta(string modo)
        {
            FASIGNAClase fasig = new FASIGNAClase();
            // Sets a default of today with the time cut off, by round-tripping through the short
            // date string. A valid date in textFEcha replaces it below.
            fasig.FECHA = Convert.ToDateTime(DateTime.Now.ToShortDateString());

            // The form-level check must return exactly "NO" before anything is built. Any other
            // return value is shown as the error text in the final else branch.
            string validacionObligatorios = datosobligatorios();
            if (validacionObligatorios == "NO")
            {
                // The string is reused from here on as the message for this method's own checks.
                // It is cleared so that an empty value means every check passed. Each failing step
                // overwrites it, so only the last message set is shown.
                validacionObligatorios = "";
                string consensql = "Insert into Cabogados3.dbo.Fasigna (";
                string consensqlinsert = "VALUES (";

                // AUTORIZACION is always the first column. That is why every column added after it
                // starts with a comma.
                if (CheckAUto.Checked)
                {
                    consensql = consensql + "AUTORIZACION";
                    consensqlinsert = consensqlinsert + "'S'";
                    fasig.AUTORIZACION = "S";
                }
                else
                {
                    consensql = consensql + "AUTORIZACION";
                    consensqlinsert = consensqlinsert + "'N'";
                    fasig.AUTORIZACION = "N";
                }
                try
                {
                    // The column names and quoted values go in before DateTime.Parse runs. A text
                    // that fails to parse still reaches the SQL as written, while fasig keeps
                    // today's date and no message is set.
                    if (textFEcha.Text.Length > 0)
                    {
                        consensql = consensql + ",FECHA,FECHA_ENT";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(textFEcha.Text) + "'";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(textFEcha.Text) + "'";
                        fasig.FECHA = DateTime.Parse(textFEcha.Text);
                        fasig.FECHA_ENT = DateTime.Parse(textFEcha.Text);
                    }
                }
                catch (Exception)
                {


                }

                try
                {
                    // A null EditValue throws here. The catch then skips PARTIDO, MATERIA and
                    // CIVILPENAL too, because all four reads share this one try block.
                    if (comboJuris1.EditValue.ToString().Length > 0)

                    {
                        consensql = consensql + ",JURISDICCION";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(comboJuris1.EditValue.ToString()) + "'";
                        fasig.JURISDICCION = comboJuris1.EditValue.ToString();
                    }

                    if (texPartido.Text.Length > 0)
                    {
                        consensql = consensql + ",PARTIDO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(texPartido.Text) + "'";
                        fasig.PARTIDO = texPartido.Text;
                    }



                    if (comboMateria.EditValue.ToString().Length > 0)
                    {
                        // Materia "P" or "P-5" forces textTipoCP to "P". This has to run before
                        // CIVILPENAL is read below, or the forced value would not be saved.
                        if (comboMateria.EditValue.ToString() == "P")
                        {
                            textTipoCP.Text = "P";
                        }
                        if (comboMateria.EditValue.ToString() == "P-5")
                        {
                            textTipoCP.Text = "P";
                        }

                        consensql = consensql + ",MATERIA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(comboMateria.EditValue.ToString()) + "'";
                        fasig.MATERIA = comboMateria.EditValue.ToString();

                    }

                    if (textTipoCP.Text.Length > 0)
                    {
                        consensql = consensql + ",CIVILPENAL";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(textTipoCP.Text) + "'";
                        fasig.CIVILPENAL = textTipoCP.Text;
                    }

                }
                catch (Exception)
                {


                }
                try
                {
                    // A null SelectedValue throws, and the catch turns that into a missing-data
                    // message. An empty string is skipped without any message.
                    if (comboPArtePRoc.SelectedValue.ToString().Length > 0)
                    {
                        consensql = consensql + ",DEMANDANTE";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(comboPArtePRoc.SelectedValue.ToString()) + "'";
                        fasig.DEMANDANTE = comboPArtePRoc.SelectedValue.ToString();
                    }

                }
                catch (Exception)
                {
                    validacionObligatorios = "Faltan datos ";

                }


                try
                {
                    if (TextViolencia.Text.Length > 0)
                    {
                        consensql = consensql + ",VIOLENCIA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextViolencia.Text) + "'";
                        fasig.VIOLENCIA = TextViolencia.Text;
                    }

                }
                catch (Exception)
                {


                }

                try
                {

                    // TRIBUNAL is required. Empty text sets the message that blocks the save.
                    if (TextTribunal.Text.Length > 0)
                    {
                        consensql = consensql + ",TRIBUNAL";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextTribunal.Text) + "'";
                        fasig.TRIBUNAL = TextTribunal.Text;
                    }
                    else
                    {
                        validacionObligatorios = "Faltan dato Tribunal ";
                    }
                }
                catch (Exception)
                {
                    validacionObligatorios = "Faltan dato Tribunal ";


                }
                try
                {
                    // PRESTACIONESTIPO is optional, but TIPOVIA and NOMBREVIA in the same block
                    // are required. An exception in any of the three reports the generic "Faltan
                    // datos".
                    if (TextPress.Text.Length > 0)
                    {
                        consensql = consensql + ",PRESTACIONESTIPO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPress.Text) + "'";

                        fasig.PRESTACIONESTIPO = TextPress.Text;


                    }

                    if (TextTipoVia.Text.Length > 0)
                    {
                        consensql = consensql + ",TIPOVIA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextTipoVia.Text) + "'";
                        fasig.TIPOVIA = TextTipoVia.Text;

                    }
                    else
                    {
                        validacionObligatorios = "Faltan dato TIPOVIA ";

                    }

                    if (TextVia.Text.Length > 0)
                    {
                        consensql = consensql + ",NOMBREVIA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextVia.Text) + "'";
                        fasig.NOMBREVIA = TextVia.Text;
                    }
                    else
                    {
                        validacionObligatorios = "Faltan dato Nombre VIa ";
                    }


                }
                catch (Exception)
                {

                    validacionObligatorios = "Faltan datos";
                }

                try
                {
                    // The number is written into the SQL as quoted text, while fasig needs
                    // Int32.Parse. So text such as "12B" appends the column and then throws, and
                    // the message it sets stops the save.
                    if (TextNumvia.Text.Length > 0)
                    {
                        consensql = consensql + ",NUMEROCALLE";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextNumvia.Text) + "'";
                        fasig.NUMEROCALLE = Int32.Parse(TextNumvia.Text);

                    }
                    else
                    {
                        validacionObligatorios = "Faltan dato NUMERO CALLE ";
                    }
                }
                catch (Exception)
                {
                    validacionObligatorios = "Faltan dato NUMERO CALLE ";
                }

                try
                {
                    if (TextPuerta.Text.Length > 0)
                    {
                        consensql = consensql + ",PUERTA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPuerta.Text) + "'";
                        fasig.PUERTA = TextPuerta.Text;
                    }
                }
                catch (Exception)
                {


                }
                try
                {
                    // PISO is optional. When it is filled in, it must parse as an integer, or the
                    // PISO message blocks the save.
                    if (TextPiso.Text.Length > 0)
                    {
                        consensql = consensql + ",PISO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPiso.Text) + "'";
                        fasig.PISO = Int32.Parse(TextPiso.Text);
                    }
                }
                catch (Exception)
                {
                    validacionObligatorios = "Faltan dato PISO ";
                }
                try
                {
                    if (TextLetra.Text.Length > 0)
                    {
                        consensql = consensql + ",LETRA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextLetra.Text) + "'";
                        fasig.LETRA = TextLetra.Text;
                    }
                }
                catch (Exception)
                {


                }
                try
                {
                    if (TextEscalera.Text.Length > 0)
                    {
                        consensql = consensql + ",ESCALERA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextEscalera.Text) + "'";
                        fasig.ESCALERA = TextEscalera.Text;
                    }
                }
                catch (Exception)
                {


                }

                try
                {
                    if (TextBlq.Text.Length > 0)
                    {
                        consensql = consensql + ",BLOQUE";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextBlq.Text) + "'";
                        fasig.BLOQUE = TextBlq.Text;
                    }
                }
                catch (Exception)
                {


                }

                try
                {
                    if (TextPortal.Text.Length > 0)
                    {
                        consensql = consensql + ",PORTAL";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPortal.Text) + "'";
                        fasig.PORTAL = TextPortal.Text;
                    }
                }
                catch (Exception)
                {


                }

                try
                {
                    if (TextOtros.Text.Length > 0)
                    {
                        consensql = consensql + ",OTROS";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextOtros.Text) + "'";
                        fasig.OTROS = TextOtros.Text;
                    }
                }
                catch (Exception)
                {


                }

                // Runs before the address and name fields below are read.
                Rellenapellidos();
                try
                {
                    // DEFENDIDOD is always included. Its value comes from domiciliocompleto(),
                    // which is called once for the SQL and once for fasig.
                    consensql = consensql + ",DEFENDIDOD";
                    consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(domiciliocompleto()) + "'";
                    fasig.DEFENDIDOD = domiciliocompleto();

                    try
                    {
                        // CP is required. The four columns after it are always appended, even when
                        // CP is empty, with whatever text the controls hold.
                        if (TextCP.Text.Length > 0)
                        {
                            consensql = consensql + ",DEFENDIDOCP";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextCP.Text) + "'";
                            fasig.DEFENDIDOCP = TextCP.Text;
                        }
                        else
                        {
                            validacionObligatorios = "Faltan dato CP ";

                        }
                        try
                        {
                            consensql = consensql + ",DEFENDIDOPROVI";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextProvi.Text) + "'";
                            fasig.DEFENDIDOPROVI = TextProvi.Text;

                            consensql = consensql + ",PROVINCIAINE";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextProvinne.Text) + "'";
                            fasig.PROVINCIAINE = TextProvinne.Text;

                            consensql = consensql + ",MUNICIPIOINE";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(Textmuniine.Text) + "'";
                            fasig.MUNICIPIOINE = Textmuniine.Text;

                            consensql = consensql + ",DEFENDIDOP";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(LblCP.Text) + "'";
                            // DEFENDIDOP takes the label text next to the postal code, not a text
                            // box.
                            fasig.DEFENDIDOP = LblCP.Text;
                        }
                        catch (Exception)

                        {
                            validacionObligatorios = "Faltan datos ";

                        }
                    }
                    catch (Exception)
                    {

                        validacionObligatorios = "Faltan datos - CP";
                    }
                    // A null EditValue throws to the outer catch, which sets no message. It also
                    // skips the DNI read that follows.
                    if (Combotipodoc.EditValue.ToString().Length > 0)

                    {
                        consensql = consensql + ",DEFENDIDOTIPODOC";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(Combotipodoc.EditValue.ToString()) + "'";

                        fasig.DEFENDIDOTIPODOC = Combotipodoc.EditValue.ToString();

                    }

                    if (TextDni.Text.Length > 0)
                    {
                        consensql = consensql + ",DEFENDIDONIF";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextDni.Text) + "'";
                        fasig.DEFENDIDONIF = TextDni.Text;
                    }

                }
                catch (Exception)
                {


                }
                // The first surname is always included and goes through the same filter as the
                // second surname and first name. The text is uppercased and split into base
                // letters plus combining marks (FormD). The filter removes marks and other
                // characters outside its class, and drops any combining tilde not preceded by N.
                // FormC then recombines N plus tilde. Example: "José Peña" becomes "JOSÉ PEÑA",
                // then "JOSE PEÑA" after the acute accent is removed. Apostrophes are outside the
                // class, so no quote doubling is applied here.
                consensql = consensql + ",DEFENDIDOAPE1";
                consensqlinsert = consensqlinsert + "," + "'" + Regex.Replace(TextApellido1.Text.ToUpper().Normalize(NormalizationForm.FormD), "[^a-zñÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC).ToUpper() + "'";
                fasig.DEFENDIDOAPE1 = Regex.Replace(TextApellido1.Text.ToUpper().Normalize(NormalizationForm.FormD), "[^a-zñÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC).ToUpper();

                try
                {
                    // The second surname is optional and is added only when typed.
                    if (TextApellido2.Text.Length > 0)
                    {
                        consensql = consensql + ",DEFENDIDOAPE2";
                        consensqlinsert = consensqlinsert + "," + "'" + Regex.Replace(TextApellido2.Text.ToUpper().Normalize(NormalizationForm.FormD), "[^a-zñÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC).ToUpper() + "'";
                        fasig.DEFENDIDOAPE2 = Regex.Replace(TextApellido2.Text.ToUpper().Normalize(NormalizationForm.FormD), "[^a-zñÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC).ToUpper();
                    }
                }
                catch (Exception)
                {


                }
                try
                {
                    // The first name is always appended. DEFENDIDO comes from LblDefendido in
                    // upper case, so whatever fills that label must have run before this point.
                    consensql = consensql + ",DEFENDIDONOMBRE1";
                    consensqlinsert = consensqlinsert + "," + "'" + Regex.Replace(TextNombre.Text.ToUpper().Normalize(NormalizationForm.FormD), "[^a-zñÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC).ToUpper() + "'";
                    fasig.DEFENDIDONOMBRE1 = Regex.Replace(TextNombre.Text.ToUpper().Normalize(NormalizationForm.FormD), "[^a-zñÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC).ToUpper();

                    consensql = consensql + ",DEFENDIDO";
                    consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(LblDefendido.Text.ToUpper()) + "'";
                    fasig.DEFENDIDO = LblDefendido.Text.ToUpper();

                }
                catch (Exception)
                {
                    validacionObligatorios = "Faltan datos - NOMBRE";
                }

                try
                {


                    try
                    {
                        consensql = consensql + ",NINTFAM";
                        // The count is written without quotes because it is numeric. Empty or
                        // non-numeric text makes Convert.ToInt16 throw, so this field is required
                        // in practice. For example, "" gives the "Nº FAMILIARES" message.
                        consensqlinsert = consensqlinsert + "," + Convert.ToInt16(texNunintFam.Text) + "";

                        fasig.NINTFAM = Convert.ToInt16(texNunintFam.Text);

                    }
                    catch (Exception)
                    {
                        validacionObligatorios = "Faltan datos Nº FAMILIARES";

                    }
                    try
                    {
                        // Here the date is parsed before anything is appended. An unparsable birth
                        // date therefore leaves out both the column and the value, and sets no
                        // message.
                        if (textFechaNacim.Text.Length > 0)
                        {
                            fasig.FECHANACIMIENTO = DateTime.Parse(textFechaNacim.Text);
                            consensql = consensql + ",FECHANACIMIENTO";
                            consensqlinsert = consensqlinsert + ",'" + EscaparSql(textFechaNacim.Text) + "'";
                        }
                    }
                    catch (Exception) { }

                    try
                    {
                        // Marital status, sex, economic regime and delivery type are always
                        // appended. A null EditValue on any of them throws and sets that field's
                        // own message.
                        consensql = consensql + ",ESTADOCIVIL";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(combotEstcivil.EditValue.ToString()) + "'";
                        fasig.ESTADOCIVIL = combotEstcivil.EditValue.ToString();
                    }

                    catch (Exception)
                    {
                        validacionObligatorios = "Faltan datos ESTADO CIVIL";


                    }
                    try
                    {

                        consensql = consensql + ",SEXO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(RadioSExo.EditValue.ToString()) + "'";
                        fasig.SEXO = RadioSExo.EditValue.ToString();
                    }
                    catch (Exception)
                    {

                        validacionObligatorios = "Faltan datos SEXO";
                    }

                    try
                    {
                        consensql = consensql + ",REGIMENECONOMICO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(RadioRegeco.EditValue.ToString()) + "'";
                        fasig.REGIMENECONOMICO = RadioRegeco.EditValue.ToString();

                    }

                    catch (Exception)
                    {
                        validacionObligatorios = "Faltan datos REGIMEN ECONOMICO";
                    }

                    try
                    {
                        // The same country text fills both PAIS and NACIONALIDAD.
                        consensql = consensql + ",PAIS";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPais.Text) + "'";
                        fasig.PAIS = TextPais.Text;

                        consensql = consensql + ",NACIONALIDAD";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPais.Text) + "'";
                        fasig.NACIONALIDAD = TextPais.Text;

                    }
                    catch (Exception)
                    {

                        validacionObligatorios = "Faltan datos REGIMEN NACIONALIDAD";

                    }

                    try
                    {

                        consensql = consensql + ",TIPOENVIO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(RadioEnvio.EditValue.ToString()) + "'";
                        fasig.TIPOENVIO = RadioEnvio.EditValue.ToString();

                    }
                    catch (Exception)
                    {

                        validacionObligatorios = "Faltan datos TIPO ENVIO";
                    }


                }



                catch (Exception)
                {


                }
                try
                {
                    if (TextObservaint.Text.Length > 0)
                    {
                        consensql = consensql + ",OBSERVAINT";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextObservaint.Text) + "'";
                        fasig.OBSERVAINT = TextObservaint.Text;
                    }
                }
                catch (Exception)
                {


                }
                try
                {
                    // Needs at least ten characters, which is the length of a full dd/mm/yyyy
                    // date. FECHARESOLUCION is appended before the parse, so a bad date still
                    // reaches the SQL text.
                    if (texFechaSent.Text.Length > 9)
                    {
                        try
                        {
                            consensql = consensql + ",FECHARESOLUCION";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(texFechaSent.Text) + "'";
                            fasig.FECHARESOLUCION = DateTime.Parse(texFechaSent.Text);

                        }
                        catch (Exception)
                        {
                        }
                        try
                        {
                            // When the internal note is under 30 characters, fasig gets the note
                            // plus " Ejecución de Sentencia.: " and the date. If no note was
                            // typed, fasig.OBSERVAINT is null, Trim throws, and the catch stores
                            // only the annotation. This change is made only on fasig, which is
                            // what the update path saves. The INSERT text built above does not
                            // change.
                            if (TextObservaint.Text.Length < 30)
                            {
                                fasig.OBSERVAINT = fasig.OBSERVAINT.Trim() + " Ejecución de Sentencia.: " + texFechaSent.Text;
                            }

                        }
                        catch (Exception)
                        {
                            fasig.OBSERVAINT = " Ejecución de Sentencia.: " + texFechaSent.Text;
                        }
                    }
                }
                catch (Exception)
                {


                }



                // MENOR is always written, as 'S' or 'N'. SOCIEDADMERCANTIL below is written only
                // when checked.
                if (CheckMenor.Checked)
                {
                    consensql = consensql + ",MENOR";
                    consensqlinsert = consensqlinsert + ",'S'";
                    fasig.MENOR = "S";
                }
                else
                {
                    consensql = consensql + ",MENOR";
                    consensqlinsert = consensqlinsert + ",'N'";
                    fasig.MENOR = "N";
                }
                if (CheckSociedad.Checked)
                {
                    consensql = consensql + ",SOCIEDADMERCANTIL";
                    consensqlinsert = consensqlinsert + ",'S'";
                    fasig.SOCIEDADMERCANTIL = "S";
                }
                try
                {
                    if (Textfijo.Text.Length > 0)
                    {
                        consensql = consensql + ",DEFENDIDOFIJO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(Textfijo.Text) + "'";
                        fasig.DEFENDIDOFIJO = Textfijo.Text;
                    }
                }
                catch (Exception)
                {


                }
                try
                {
                    if (TextMovil.Text.Length > 0)
                    {
                        consensql = consensql + ",DEFENDIDOMOVIL";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextMovil.Text) + "'";
                        fasig.DEFENDIDOMOVIL = TextMovil.Text;
                    }
                }
                catch (Exception)
                {


                }

                try
                {
                    if (TextEmail.Text.Length > 0)
                    {
                        consensql = consensql + ",DEFENEMAIL";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextEmail.Text) + "'";
                        fasig.DEFENEMAIL = TextEmail.Text;
                    }
                }
                catch (Exception)
                {


                }

                try
                {


                    if (TextProc.Text.Length > 0)
                    {
                        // Only the SQL value is cut to the first 40 characters. fasig.PROCEDIMIE
                        // keeps the full text in both branches.
                        if (TextProc.Text.Length > 40)
                        {
                            consensql = consensql + ",PROCEDIMIE";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextProc.Text.Substring(0, 40)) + "'";

                            fasig.PROCEDIMIE = TextProc.Text;
                        }
                        else
                        {
                            consensql = consensql + ",PROCEDIMIE";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextProc.Text) + "'";

                            fasig.PROCEDIMIE = TextProc.Text;
                        }
                    }

                }
                catch (Exception)
                {


                }
                try
                {
                    if (TextPretension.Text.Length > 0)
                    {
                        // A claim under 100 characters also fills PROCEDIMIE when TextProc is
                        // empty. For example, a 50-character claim puts its first 39 characters
                        // into PROCEDIMIE, and one of exactly 40 characters goes in whole. A claim
                        // of 100 or more characters is stored only as PRETENSION.
                        if (TextPretension.Text.Length < 100)
                        {
                            consensql = consensql + ",PRETENSION";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPretension.Text) + "'";
                            fasig.PRETENSION = TextPretension.Text;

                            if (TextProc.Text.Length == 0)
                            {
                                consensql = consensql + ",PROCEDIMIE";
                                if (TextPretension.Text.Length > 40)
                                {

                                    string TextoPro;
                                    TextoPro = TextPretension.Text.Substring(0, 39);
                                    consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextoPro) + "'";

                                    fasig.PROCEDIMIE = TextoPro;
                                }
                                else
                                {
                                    consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPretension.Text) + "'";
                                    fasig.PROCEDIMIE = TextPretension.Text;
                                }
                            }


                        }
                        else
                        {
                            consensql = consensql + ",PRETENSION";
                            consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextPretension.Text) + "'";
                            fasig.PRETENSION = TextPretension.Text;
                        }
                    }

                }
                catch (Exception)
                {
                    validacionObligatorios = "Faltan datos - PRETENSION";


                }

                try
                {
                    // CONTRARIO takes the text of the opposing party's DNI box as typed.
                    if (TextDNIContrario.Text.Length > 0)
                    {
                        consensql = consensql + ",CONTRARIO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextDNIContrario.Text) + "'";
                        fasig.CONTRARIO = TextDNIContrario.Text;
                    }
                }
                catch (Exception)
                {


                }

                try
                {

                    if (Texttipoproc.Text.Length > 0)
                    {
                        consensql = consensql + ",TIPOPROCEDIMIENTO";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(Texttipoproc.Text) + "'";
                        fasig.TIPOPROCEDIMIENTO = Texttipoproc.Text;
                    }

                }
                catch (Exception)
                {


                }

                try
                {
                    // The same case number text fills both NUMEROAUTOS and NUMEROPROC.
                    if (TextNautos.Text.Length > 0)
                    {
                        consensql = consensql + ",NUMEROAUTOS";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextNautos.Text) + "'";
                        fasig.NUMEROAUTOS = TextNautos.Text;
                        if (textTipoCP.Text == "C")
                        {
                            try
                            {
                                fasig.NUMEROAUTOS = TextNautos.Text;
                            }
                            catch (Exception)
                            { }
                        }

                        consensql = consensql + ",NUMEROPROC";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextNautos.Text) + "'";
                        fasig.NUMEROPROC = TextNautos.Text;
                        if (textTipoCP.Text == "C")
                        {
                            try
                            {
                                fasig.NUMEROPROC = TextNautos.Text;
                            }
                            catch (Exception)
                            { }
                        }
                    }
                }
                catch (Exception)
                {


                }

                try
                {
                    if (TexNIG.Text.Length > 0)
                    {
                        consensql = consensql + ",NIG";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TexNIG.Text) + "'";
                        fasig.NIG = TexNIG.Text;
                    }
                }
                catch (Exception)
                {


                }
                if (CheckREnuncia.Checked)
                {
                    consensql = consensql + ",RENUNCIAHONORARIOS";
                    consensqlinsert = consensqlinsert + ",'S'";
                    fasig.RENUNCIAHONORARIOS = "S";
                }




                try
                {

                    // Needs at least two characters, so a single digit is ignored. The value is
                    // converted to Int32 and written without quotes.
                    if (TextLetrado.Text.Length > 1)
                    {
                        consensql = consensql + ",LETRADO1";
                        consensqlinsert = consensqlinsert + "," + Convert.ToInt32(TextLetrado.Text) + "";
                        fasig.LETRADO1 = Convert.ToInt32(TextLetrado.Text);
                    }

                }
                catch (Exception)
                {


                }
                try
                {
                    // Surrounding spaces are trimmed in both the SQL value and fasig.
                    if (TextObserva.Text.Length > 0)
                    {
                        consensql = consensql + ",OBSERVA";
                        consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(TextObserva.Text.Trim()) + "'";
                        fasig.OBSERVA = TextObserva.Text.Trim();
                    }
                }
                catch (Exception)
                {


                }

                // An empty string means no step above reported missing data. For example, if both
                // tribunal and CP are missing, only "Faltan dato CP " is shown, because it was set
                // last.
                if (validacionObligatorios.Length == 0)
                {
                    if (modo == "A")
                    {
                        string nie = "";
                        // The form state changes to reading before the insert is tried, and stays
                        // changed even if a later step fails.
                        estado = "Lectura";

                        string conteoNie;
                        ConnAbog ConnA = new ConnAbog();
                        conteoNie = "Select top 1 * from Cabogados3.dbo.FASIGNA order by numero desc";

                        DataSet myDSet = ConnA.CreateDataSetremoto(conteoNie);
                        int Numero = 0;
                        try
                        {
                            // Numero_NIE is expected to return "nie,number". The second part
                            // becomes Numero; if it is missing or not an integer, Numero stays 0.
                            string[] Conteo = ConnA.Numero_NIE(conteoNie).Split(',');
                            nie = Conteo[0];
                            try { Numero = int.Parse(Conteo[1]); } catch (Exception) { }
                            // Only a positive number completes and runs the INSERT. Otherwise no
                            // row is written, and control falls through to the final return.
                            if (Numero > 0)
                            {

                                consensql = consensql + ",NUMERO";
                                consensqlinsert = consensqlinsert + "," + Numero + "";
                                fasig.NUMERO = Numero;

                                consensql = consensql + ",REGISTRO";
                                consensqlinsert = consensqlinsert + "," + "'" + EscaparSql(nie) + "'";
                                fasig.REGISTRO = nie;

                                // Both lists are closed only here, after NUMERO and REGISTRO, so
                                // those two are always the last columns. The full statement is the
                                // column list, a space, then the VALUES list.
                                consensql = consensql + ")";
                                consensqlinsert = consensqlinsert + ")";



                                try

                                {
                                    ConnA.ExecSql(consensql + " " + consensqlinsert);
                                    TextNumero.Text = Convert.ToString(Numero);
                                    TextNumero.Refresh();
                                    TextNIE.Text = nie;
                                    TextNIE.Refresh();

                                    // Reads back the CLAVEUNICA of the new row by its number.
                                    // claveunica and lblclaveu then hold it for the update path
                                    // and the petition row.
                                    string r = "SELECT [CLAVEUNICA]   FROM [CABOGADOS3].[dbo].[FASIGNA] where numero=" + TextNumero.Text;
                                    DataSet dsetclave = ConnA.CreateDataSetremoto(r);
                                    int clave = int.Parse(dsetclave.Tables[0].Rows[0]["CLAVEUNICA"].ToString());
                                    lblclaveu.Text = clave.ToString();
                                    claveunica = clave;

                                    // With authorization checked, a linked FPETICIONES row is
                                    // added. It takes the NIE, the DNI, the surnames and name in
                                    // upper case, nationality 'ESP', code 'PENDIENTE PETICION',
                                    // today's date and the CLAVEUNICA just read. A failure here
                                    // returns "KO", but the FASIGNA row has already been inserted
                                    // by then.
                                    if (CheckAUto.Checked)
                                    {
                                        string peticion = "INSERT INTO cabogados3.[dbo].[FPETICIONES] ([IDEXP],[IDSOLICITUD],[DNITRAM],[DEFENDIDONIF],[DEFENDIDOAP1],[DEFENDIDOAP2],[DEFENDIDONOM], [DEFENDIDONACION],[DELEGACION],[CODEERROR],[FASIGNACLAVEUNICA],FECHAPETICION,csv,registro) VALUES ('"
                                            + EscaparSql(TextNIE.Text) + "','"
                                            + EscaparSql(TextDni.Text) + "','"
                                            + EscaparSql(lbldniper.Text) + "','"
                                            + EscaparSql(TextDni.Text.ToUpper()) + "','"
                                            + EscaparSql(TextApellido1.Text.ToUpper()) + "','"
                                            + EscaparSql(TextApellido2.Text.ToUpper()) + "','"
                                            + EscaparSql(TextNombre.Text.ToUpper()) + "','ESP','"
                                            + EscaparSql(lbldeleg.Text) + "','PENDIENTE PETICION',"
                                            + clave.ToString() + ",'"
                                            + DateTime.Now.Date.ToShortDateString() + "','0','0')";
                                        try
                                        {
                                            ConnA.ExecSql(peticion);
                                        }
                                        catch (Exception exPeticion)
                                        {
                                            DialogResult resultadoPeticion = MessageBox.Show(exPeticion.ToString(), "ERROR", MessageBoxButtons.OK);
                                            return "KO";
                                        }
                                    }

                                    FormMessageBox formMessageBox = new FormMessageBox("NIE Nº " + nie, "NIE", MessageBoxButtons.OK);
                                    // The result of the NIE notice is assigned to the form's own
                                    // DialogResult.
                                    DialogResult = formMessageBox.ShowDialog();
                                    formMessageBox.Close();

                                    BtnAceptar.Visible = true;
                                    BtnCancelar.Visible = true;
                                    BtnModificar.Visible = true;
                                    BtnBorrar.Visible = true;
                                    BtnImpColeg.Visible = true;
                                    BtnImprimir.Visible = true;
                                    BtnImprmirOtra.Visible = true;

                                    BtnImpJuzgado.Visible = true;
                                    // Once the record exists, the print and edit buttons appear
                                    // and creating a new record is disabled on this form.
                                    BtnNienuevo.Enabled = false;
                                    return "OK";
                                }
                                catch (Exception exAlta)

                                {
                                    DialogResult dialogResult = MessageBox.Show(exAlta.ToString(), "ERROR", MessageBoxButtons.OK);

                                    return "KO";
                                }

                            }


                        }
                        catch (Exception exNumero)
                        {
                            DialogResult dialogResult = MessageBox.Show(exNumero.ToString(), "ERROR", MessageBoxButtons.OK);
                            return "KO";
                        }
                    }
                    else
                    {
                        // The update path takes its keys from the label and text boxes filled by
                        // the earlier insert. int.Parse throws if either is empty.
                        fasig.CLAVEUNICA = int.Parse(lblclaveu.Text);
                        fasig.REGISTRO = TextNIE.Text;
                        fasig.NUMERO = int.Parse(TextNumero.Text);
                        fasig.Actualizar();
                        return "OK";
                    }
                }
                else
                {

                    // Shows the last missing-data message from this method's own checks.
                    DialogResult dialogResult = MessageBox.Show(validacionObligatorios, "", MessageBoxButtons.OK);
                    return "KO";
                }
            }
            else
            {

                string Titulo = "Error";
                // Shows the text returned by datosobligatorios when it was not "NO".
                DialogResult dialogResult = MessageBox.Show(validacionObligatorios, Titulo, MessageBoxButtons.OK);
                return "KO";

            }
            // Reached when the mode is "A" but the number from Numero_NIE was not positive, so no
            // row was inserted.
            return "OK";

        }



        private void BtnNienuevo_Click(object sender, EventArgs e)
        {
            // When authorization is not checked, the user must confirm first. Only Yes continues;
            // No and Cancel do nothing.
            if (!CheckAUto.Checked)
            {
                DialogResult dialogResult = MessageBox.Show("Autorizacion NO está marcado, está Seguro?", "AUTORIZACION", MessageBoxButtons.YesNoCancel);
                if (DialogResult.Yes == dialogResult)
                {
                    string ret = actualizaalta("A");
                    // The buttons for the representative, partner and family members are enabled
                    // only after a successful save, because those records hang off the new row.
                    if (ret != "OK") return;
                    BtnRepresentante.Enabled = true;
                    BtnPareja.Enabled = true;
                    BtnFamiliares.Enabled = true;
                }
            }
            else
            {
                string ret = actualizaalta("A");
                if (ret != "OK") return;
                BtnRepresentante.Enabled = true;
                BtnPareja.Enabled = true;
                BtnFamiliares.Enabled = true;
            }
        }
    }
}
