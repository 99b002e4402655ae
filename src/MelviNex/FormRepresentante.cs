/*
 * Records the people linked to one case number (legal representative, partner and other
 * relatives), each in its own table keyed by NUMERO, and shows them in three grids. Everything
 * runs through the hidden public labels, which start as "0" in the designer. lblnumero is the
 * case, Numeroold is an earlier case to copy from, LblTitulo picks the target table, and lbldeleg
 * and lbldnipersonal are used only for the data request. Load may copy rows and then loads the
 * grids. BtnAñadir writes one row, reloads the grids through cargadatos and can add a request to
 * FPETICIONES.
 */
using System;
using System.Data;
using System.Windows.Forms;
using MsgBox;

namespace MelviNex
{
    public partial class FormRepresentante : System.Windows.Forms.Form
    {
        public DataTable dt;
        public string tipo;
        public FormRepresentante()
        {
            InitializeComponent();
        }

        /// <summary>
        /// The two lookup tables are filled first so the document-type and relationship pickers
        /// have items before any data is shown.
        /// </summary>
        private void FormRepresentante_Load(object sender, EventArgs e)
        {
            fPARENTESCOTableAdapter.Fill(eXPJGDELEGDataSet.FPARENTESCO);
            fTIPOIDENTIFICACIONTableAdapter.Fill(dataSetTEMISA.FTIPOIDENTIFICACION);
            // When Numeroold holds a case number, every row of the three tables under that number
            // is inserted again under lblnumero with all other columns unchanged. For example,
            // with Numeroold "15" and lblnumero "42", each row with NUMERO 15 gains a twin with
            // NUMERO 42.
            if (Numeroold.Text != "0")
            {
                ConnAbog cnn = new ConnAbog();
                string comando;
                // Each table is copied in its own try with an empty catch, so an error in one
                // copy, including non-numeric label text, goes unreported and the remaining copies
                // are still attempted.
                try
                { comando = " INSERT INTO BRADETOR3.[dbo].[FASIGNAFAMILIARES] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO]) " +
                    " SELECT " + Convert.ToInt32(lblnumero.Text) + " ,[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO] " +
                    " FROM [BRADETOR3].[dbo].[FASIGNAFAMILIARES] where numero=" + Convert.ToInt32(Numeroold.Text);
                    cnn.ExecSql(comando);
                }
                catch (Exception ex)
                {

                }
                try
                {
                    comando = " INSERT INTO BRADETOR3.[dbo].[FASIGNAPAREJA] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO])" +
                        " SELECT " + Convert.ToInt32(lblnumero.Text) + " ,[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO]" +
                        " FROM [BRADETOR3].[dbo].[FASIGNAPAREJA] where NUMERO=" + Convert.ToInt32(Numeroold.Text);
                    cnn.ExecSql(comando);
                }
                catch (Exception ex)
                {

                }
                try
                {
                    comando = " INSERT INTO BRADETOR3.[dbo].[FASIGNAREPRESENTANTELEGAL] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO])" +
                        " SELECT " + Convert.ToInt32(lblnumero.Text) + " ,[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO] " +
                        " FROM [BRADETOR3].[dbo].[FASIGNAREPRESENTANTELEGAL] where numero=" + Convert.ToInt32(Numeroold.Text);
                    cnn.ExecSql(comando);
                }
                catch (Exception ex)
                { }
                // Resetting to "0" means a later Load on this form does not copy the rows a second
                // time.
                Numeroold.Text = "0";
            }
            if (lblnumero.Text != "0")
            {
                cargadatos();
            }
        }

        /// <summary>
        /// Doubles each single quote so the text can sit inside a quoted SQL literal, and turns
        /// null into an empty string. For example, O'NEIL becomes O''NEIL.
        /// </summary>
        private static string comillas(string texto)
        {
            return texto == null ? "" : texto.Replace("'", "''");
        }

        /// <summary>
        /// Saves the entered person under the current case, reloads the three grids and, if
        /// Autorización is ticked, queues a data request. It does nothing while lblnumero is "0" or a
        /// lookup is empty.
        /// </summary>
        private void BtnAñadir_Click(object sender, EventArgs e)
        {
            // Stored in the Autorizacion column as "S" when the checkbox is ticked and "N"
            // otherwise.
            string auto = "N";
            ConnAbog cnn = new ConnAbog();
            if (lblnumero.Text != "0" && gridLookUpEdittupodoc.EditValue != null && gridLookUpEditparent.EditValue != null)
            {
                string command = "";
                if (checkAuto.Checked == true)
                {
                    auto = "S";
                }
                // The checks run in order and each match replaces command. With title "Familiares"
                // and relationship "C", the familiares insert is built and then replaced, so the
                // row goes to FASIGNAPAREJA. Titles are compared exactly, including case and
                // accent.
                if (LblTitulo.Text == "Familiares")
                {
                    // Names are stored in upper case.
                    command = " INSERT INTO BRADETOR3.[dbo].[FASIGNAFAMILIARES] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO])" +
                        " VALUES(" + Convert.ToInt32(lblnumero.Text) + ",'" + comillas(gridLookUpEdittupodoc.EditValue.ToString()) + "','" + comillas(texDNI.Text) + "','" + comillas(texApe1.Text.ToUpper()) + "','" + comillas(textApe2.Text.ToUpper()) + "','" + comillas(textNom.Text.ToUpper()) + "','" + comillas(gridLookUpEditparent.EditValue.ToString()) + "','" + auto + "','" + comillas(Convert.ToString(RadioSExo.EditValue)) + "')";
                }
                if (gridLookUpEditparent.EditValue.ToString() == "C")
                {
                    command = " INSERT INTO BRADETOR3.[dbo].[FASIGNAPAREJA] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO])" +
                        " VALUES(" + Convert.ToInt32(lblnumero.Text) + ",'" + comillas(gridLookUpEdittupodoc.EditValue.ToString()) + "','" + comillas(texDNI.Text) + "','" + comillas(texApe1.Text.ToUpper()) + "','" + comillas(textApe2.Text.ToUpper()) + "','" + comillas(textNom.Text.ToUpper()) + "','" + comillas(gridLookUpEditparent.EditValue.ToString()) + "','" + auto + "','" + comillas(Convert.ToString(RadioSExo.EditValue)) + "')";
                }
                if (LblTitulo.Text == "Pareja/cónyuge")
                {
                    command = " INSERT INTO BRADETOR3.[dbo].[FASIGNAPAREJA] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO])" +
                        " VALUES(" + Convert.ToInt32(lblnumero.Text) + ",'" + comillas(gridLookUpEdittupodoc.EditValue.ToString()) + "','" + comillas(texDNI.Text) + "','" + comillas(texApe1.Text.ToUpper()) + "','" + comillas(textApe2.Text.ToUpper()) + "','" + comillas(textNom.Text.ToUpper()) + "','" + comillas(gridLookUpEditparent.EditValue.ToString()) + "','" + auto + "','" + comillas(Convert.ToString(RadioSExo.EditValue)) + "')";
                }
                if (LblTitulo.Text == "Representante")
                {
                    command = " INSERT INTO BRADETOR3.[dbo].[FASIGNAREPRESENTANTELEGAL] ([NUMERO],[TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion],[SEXO])" +
                        " VALUES(" + Convert.ToInt32(lblnumero.Text) + ",'" + comillas(gridLookUpEdittupodoc.EditValue.ToString()) + "','" + comillas(texDNI.Text) + "','" + comillas(texApe1.Text.ToUpper()) + "','" + comillas(textApe2.Text.ToUpper()) + "','" + comillas(textNom.Text.ToUpper()) + "','" + comillas(gridLookUpEditparent.EditValue.ToString()) + "','" + auto + "','" + comillas(Convert.ToString(RadioSExo.EditValue)) + "')";
                }
                // The grids are reloaded right after the insert, before any request is added.
                cnn.ExecSql(command);
                cargadatos();
                if (checkAuto.Checked == true)
                {
                    string comando;
                    // The request's expedient id is found in two steps: a key from the case
                    // number, then buscarnie on that key. The request row is written only if the
                    // document passes valida_NIFCIFNIE.
                    int clavefas = cnn.clavefasigna(Convert.ToInt32(lblnumero.Text));
                    string idexp = cnn.buscarnie(clavefas);
                    string dnipersonal = lbldnipersonal.Text;
                    if (cnn.valida_NIFCIFNIE(texDNI.Text.ToUpper()))
                    {
                        // A new request gets nationality 'ESP', CODEERROR 'PENDIENTE PETICION',
                        // today's date as a short date string, and csv and registro set to '0'.
                        comando = "INSERT INTO bradetor3.[dbo].[FPETICIONES] ([IDEXP],[IDSOLICITUD],[DNITRAM],[DEFENDIDONIF],[DEFENDIDOAP1],[DEFENDIDOAP2],[DEFENDIDONOM], " +
                        "[DEFENDIDONACION],[DELEGACION],[CODEERROR],[FASIGNACLAVEUNICA],FECHAPETICION,csv,registro) VALUES ('" + comillas(idexp) + "','" + comillas(texDNI.Text) + "','" + comillas(dnipersonal) + "','" + comillas(texDNI.Text.ToUpper()) +
                        "','" + comillas(texApe1.Text.ToUpper()) + "','" + comillas(textApe2.Text.ToUpper()) + "','" + comillas(textNom.Text.ToUpper()) + "','ESP','" + comillas(lbldeleg.Text) + "','PENDIENTE PETICION'," + clavefas + ",'" + DateTime.Now.Date.ToShortDateString() + "','0','0')";
                        // A failed request insert is discarded without a message, and the person
                        // row saved above stays.
                        try
                        { cnn.ExecSql(comando); }
                        catch (Exception ex)
                        {
                        }
                    }
                }
                // Only the name and document fields are cleared. The document type, relationship,
                // sex and checkbox keep their values for the next entry.
                texApe1.Text = "";
                texApe1.Refresh();
                textApe2.Text = "";
                textApe2.Refresh();
                textNom.Text = "";
                textNom.Refresh();
                texDNI.Text = "";
                texDNI.Refresh();
            }

        }
        /// <summary>
        /// Rebinds all three grids from the database for the case in lblnumero. Nothing is loaded
        /// while it is "0".
        /// </summary>
        void cargadatos()
        {
            ConnAbog gestorBBDD = new ConnAbog();
            string claveexp = lblnumero.Text;
            if (lblnumero.Text != "0")
            {
                // Parsing to int and back normalises the key, so "0042" becomes "42". Text that is
                // not a number throws here before any query runs.
                claveexp = Convert.ToInt32(lblnumero.Text).ToString();
                string Cadena = "SELECT [TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion]  " +
                      "FROM [BRADETOR3].[dbo].[FASIGNAREPRESENTANTELEGAL] where numero=" + claveexp;
                DataSet rs = gestorBBDD.CreateDataSet(Cadena);
                gridControlrepres.DataSource = null;
                gridControlrepres.DataSource = rs.Tables[0];

                // Rows with relationship 'C' are left out of the relatives grid, matching
                // BtnAñadir, which sends 'C' entries to the partner table.
                Cadena = "SELECT [TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion] " +
                    "FROM [BRADETOR3].[dbo].[FASIGNAFAMILIARES] where NUMERO=" + claveexp + " and parentesco !='C'";
                DataSet rs1 = gestorBBDD.CreateDataSet(Cadena);
                gridControlfamilia.DataSource = null;
                gridControlfamilia.DataSource = rs1.Tables[0];

                Cadena = "SELECT [TDNI],[DNI],[APE1],[APE2],[NOMBRE],[PARENTESCO],[Autorizacion]  " +
                    "FROM [BRADETOR3].[dbo].[FASIGNAPAREJA] where numero=" + claveexp;
                DataSet rs2 = gestorBBDD.CreateDataSet(Cadena);
                gridControlpareja.DataSource = null;
                gridControlpareja.DataSource = rs2.Tables[0];
            }
        }
        /// <summary>
        /// Rows are already written by BtnAñadir, so Aceptar and Cancelar both only close the form
        /// and neither saves nor undoes anything.
        /// </summary>
        private void BtnAceptar_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void BtnCAncelar_Click(object sender, EventArgs e)
        {
            this.Close();
        }
    }
}
