/*
 * Collects a person's names, speciality, sex, place, document type and number and notes, checks
 * the required choices, and inserts one row into tblGuardiasAsistencias for the guard in
 * idguardia. Load fills the document-type table that feeds the lookup. Aceptar validates, builds
 * the INSERT text, runs it through ConnAbog and closes; Cancelar just closes.
 */
using System;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraEditors;



namespace MelviNex
{
    public partial class FormAltaAsist : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Set by the caller before Aceptar is pressed; it is written unquoted as the first VALUES
        /// item, so it must already be valid SQL literal text.
        /// </summary>
        public string idguardia;  //id guardia cod interno
        public FormAltaAsist()
        {
            InitializeComponent();
        }

        private void FormAltaAsist_Load(object sender, EventArgs e)
        {
            // Fills FTIPOIDENTIFICACION, which reaches Combotipodoc through the binding source;
            // the lookup shows descripcion and stores GESCOL as EditValue.
            this.fTIPOIDENTIFICACIONTableAdapter.Fill(this.dataSetTEMISA.FTIPOIDENTIFICACION);
        }

        private void simpleButton2_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void simpleButton1_Click(object sender, EventArgs e)
        {
            
            // Each failing check overwrites this, so only the last failure's text survives; it is
            // used just to test for emptiness.
            string error = "";

            if(this.RadioSExo.SelectedIndex < 0)
            {
                error = "SEXO OBLIGATORIO";
            }

            if (this.Combotipodoc.EditValue == null || this.Combotipodoc.EditValue.ToString().Length == 0)
            {
                error = "TIPO DOC. OBLIGATORIO";
            }

            if (this.TxtApe1.Text.Length == 0)
            {
                error = "APELLIDO 1 OBLIGATORIO";
            }

            if (this.Txtnombre.Text.Length == 0)
            {
                error = "APELLIDO 1 OBLIGATORIO";
            }

            if (this.radioGroupLugar.SelectedIndex < 0)
            {
                error = "LUGAR OBLIGATORIO";
            }

            if (this.comboBoxEditEspec.Text.Length == 0)
            {
                error = "ESPECIALIDAD OBLIGATORIO";
            }


            if (error.Length==0)
            {

                string sape1 = "";
                string sape2 = "";
                string snom = "";

                // PASAMOS A MAYUSCULA TODO QUITAMOS TILDES Y CARACTERES EXTRAÑOS
                sape1 = System.Text.RegularExpressions.Regex.Replace(this.TxtApe1.Text.ToUpper().Normalize(System.Text.NormalizationForm.FormD), "[^a-zÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC);
                sape2 = System.Text.RegularExpressions.Regex.Replace(this.TxtApe2.Text.ToUpper().Normalize(System.Text.NormalizationForm.FormD), "[^a-zÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC);
                snom = System.Text.RegularExpressions.Regex.Replace(this.Txtnombre.Text.ToUpper().Normalize(System.Text.NormalizationForm.FormD), "[^a-zÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC);

        
        

                ///especialidad
                string especialidad = "";

                // Maps the list position to a one-letter code; index -1 or any position above 3
                // leaves the code empty.
                switch (this.comboBoxEditEspec.SelectedIndex)
                {
                    case 0:  // general

                        especialidad = "G";
                        break;

                    case 1:  // menores
                        especialidad = "M";
                        break;

                    case 2:  // violencia
                        especialidad = "V";
                        break;

                    case 3:  // extrnajeria
                        especialidad = "E";
                         break;

                }

                string InsertarEj = "INSERT INTO PROCAC.[dbo].[tblGuardiasAsistencias]([idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI],[strObservaciones],[dtmFechaAlta]) " +
                    "VALUES( ";

                // The cleaned names are quoted as they are, while the document, number and notes
                // have quotes doubled. The date uses the current culture's DateTime format.
                string ValoresA = (this.idguardia) + "," + "'" + sape1 + "'," + "'" + sape2+"'" + "," + "'" + snom+"'" + "," + "'" + especialidad + "'" + "," + "'" +this.RadioSExo.EditValue.ToString()+"'" + "," + "'"+this.radioGroupLugar.EditValue.ToString()+"'" + "," + "'"+this.Combotipodoc.EditValue.ToString().Replace("'", "''")+"'"+"," +
                    "'"+this.TxtDni.Text.Replace("'", "''")+"'"+ "," + "'"+this.TxtObserva.Text.Replace("'", "''")+"'"+"," + "'"+DateTime.Now.ToString()+"'"+")";


               

                ConnAbog Abog = new ConnAbog();
                Abog.ExecSql(InsertarEj + ValoresA);

                this.Close();

            }
            else
            {
                // A fixed message is shown rather than the specific error text.
                this.lblerror.Text = "Todavia Existen Errores";
                this.lblerror.Visible = true;
                this.lblerror.Refresh();
            }

            


        }






    }
}
