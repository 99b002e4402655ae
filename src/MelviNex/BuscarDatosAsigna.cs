/*
 * Shows the courts in a read-only grid, loaded when the form opens, and hands the chosen court
 * back to its owner.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace MelviNex
{
    // The court lookup of FormNies (the VB part's buscaJuzgado7 has this role there): a
    // double-click writes the court's code to the owning FormNies' tribunalfnm and closes.
    public class BuscarDatosAsigna : XtraForm
    {
        private DataGridView DataGridView1 = new DataGridView();

        public BuscarDatosAsigna()
        {
            Text = "Tribunales";
            ClientSize = new Size(420, 420);
            DataGridView1.Dock = DockStyle.Fill;
            DataGridView1.ReadOnly = true;
            DataGridView1.AllowUserToAddRows = false;
            DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            DataGridView1.DoubleClick += DataGridView1_DoubleClick;
            Controls.Add(DataGridView1);
            Load += BuscarDatosAsigna_Load;
        }

        private void BuscarDatosAsigna_Load(object sender, EventArgs e)
        {
            // Only courts whose CIVILPENAL is P, G, E or C are listed, sorted by name, and codigo
            // comes first so the double-click can read it as Cells[0].
            string sqlt = "Select codigo,nombre FROM FTRIBUNA where (CIVILPENAL='P' or CIVILPENAL='G' or CIVILPENAL='E' or CIVILPENAL='C') order by nombre";
            // The query goes through CreateDataSetremoto, so the web service runs it rather than
            // the local connection string.
            DataGridView1.DataSource = new ConnAbog().CreateDataSetremoto(sqlt).Tables[0];
        }

        private void DataGridView1_DoubleClick(object sender, EventArgs e)
        {
            // With no current row, as in an empty list, the click does nothing and the form stays
            // open.
            if (DataGridView1.CurrentRow == null)
                return;
            ((FormNies)Owner).tribunalfnm = DataGridView1.CurrentRow.Cells[0].Value.ToString();
            Close();
        }
    }
}
