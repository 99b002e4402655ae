/*
 * Takes a date and a lawyer code, checks that the lawyer is on the district's list in
 * tblGuardiasLetrados, and then inserts one tblGuardias row. The public fields must be set before
 * Aceptar is clicked, because both queries bind them. DialogResult becomes OK only after the
 * insert has run.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace MelviNex
{
    // Adds a duty of the district's roster for the month: the day and a lawyer of the district's
    // list, who keeps his place (intSecuencia) of that list.
    public class FormAltaGuardia : XtraForm
    {
        public string idpartidostr;
        /// <summary>
        /// When this or idpartido is empty or null, NULL is inserted for that column.
        /// </summary>
        public string idguadiascabecera;
        public string idpartido;
        public string aniomes;
        public bool paga;
        private DateEdit dateEditFecha = new DateEdit { Name = "dateEditFecha" };
        private TextEdit textLetrado = new TextEdit { Name = "textLetrado" };

        public FormAltaGuardia()
        {
            Text = "Alta de guardia";
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(360, 170);
            Controls.Add(new LabelControl { Text = "Fecha", Location = new Point(20, 24) });
            dateEditFecha.Location = new Point(120, 20);
            dateEditFecha.Size = new Size(200, 24);
            // The date starts on today, without a time part.
            dateEditFecha.EditValue = DateTime.Now.Date;
            Controls.Add(dateEditFecha);
            Controls.Add(new LabelControl { Text = "Letrado", Location = new Point(20, 64) });
            textLetrado.Location = new Point(120, 60);
            textLetrado.Size = new Size(200, 24);
            Controls.Add(textLetrado);
            SimpleButton BtnAceptar = new SimpleButton { Name = "BtnAceptar", Text = "Aceptar", Location = new Point(20, 115), Size = new Size(100, 32) };
            BtnAceptar.Click += BtnAceptar_Click;
            Controls.Add(BtnAceptar);
            // Cancelar closes a modal form with Cancel and writes nothing to the database.
            Controls.Add(new SimpleButton { Text = "Cancelar", DialogResult = DialogResult.Cancel, Location = new Point(220, 115), Size = new Size(100, 32) });
        }

        private void BtnAceptar_Click(object sender, EventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            int idLetrado;
            DataTable lista = new DataTable();
            // A code that is not a number skips the query and leaves lista empty, so it gets the
            // same message as a lawyer who is not on the list.
            if (int.TryParse(textLetrado.Text, out idLetrado))
                lista = DS.CreateDataSet("SELECT intSecuencia FROM PROCAC.dbo.tblGuardiasLetrados WHERE idLetrado = @letrado AND strPartidoCyrobex = @partido",
                    new SqlParameter("@letrado", idLetrado), new SqlParameter("@partido", idpartidostr)).Tables[0];
            if (lista.Rows.Count == 0)
            {
                MessageBox.Show("El Letrado no Pertenece a la Lista", "ERROR", MessageBoxButtons.OK);
                return;
            }
            // The insert copies intSecuencia from the first matching row and starts the substitute
            // and the assistance counter at 0.
            DS.ExecSql("INSERT INTO PROCAC.dbo.tblGuardias (strPartidoCyrobex, strAnoMes, dtmFecha, idLetrado, intSecuencia, intLetradoSustituido, intContadorAsistencias, idGuardiasCabecera, idPartidos) VALUES (@partido, @aniomes, @fecha, @letrado, @secuencia, 0, 0, @cabecera, @idpartido)",
                new SqlParameter("@partido", idpartidostr), new SqlParameter("@aniomes", aniomes), new SqlParameter("@fecha", Convert.ToDateTime(dateEditFecha.EditValue)),
                new SqlParameter("@letrado", idLetrado), new SqlParameter("@secuencia", lista.Rows[0]["intSecuencia"]),
                new SqlParameter("@cabecera", string.IsNullOrEmpty(idguadiascabecera) ? (object)DBNull.Value : idguadiascabecera),
                new SqlParameter("@idpartido", string.IsNullOrEmpty(idpartido) ? (object)DBNull.Value : idpartido));
            // Setting DialogResult closes a modal form. After the error message the form stays
            // open, so the user can try again.
            DialogResult = DialogResult.OK;
        }
    }
}
