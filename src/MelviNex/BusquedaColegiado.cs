/*
 * Shows the FABOGADO table in a filterable DevExpress grid and lets the user pick one row with a
 * click. On load, the table adapter fills the dataset, and the grid reads it through the binding
 * source. A click on a data row copies that row's first value into the owner form's clave field
 * and closes the form.
 */
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraEditors;
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace MelviNex
{
    public class BusquedaColegiado : XtraForm
    {
        private PanelControl panelControl1;

        private GridControl gridControl1;

        private GridView gridView1;

        private DataSetBradetor dataSetBradetor;

        private BindingSource fABOGADOBindingSource;

        private DataSetBradetorTableAdapters.FABOGADOTableAdapter fABOGADOTableAdapter;

        private GridColumn colCLAVEUNICA;

        private GridColumn colCODIGO;

        private GridColumn colNOMBRE;

        private GridColumn colMOTIVOBAJA;

        private IContainer components = null;

        public BusquedaColegiado()
        {
            InitializeComponent();
        }

        private void BusquedaColegiado_Load(object sender, EventArgs e)
        {
            // ClearBeforeFill is set to true, so each load replaces the table's rows instead of
            // appending to them.
            fABOGADOTableAdapter.Fill(dataSetBradetor.FABOGADO);
        }

        private void gridControl1_Click(object sender, EventArgs e)
        {
            // A click on a column header or on empty space picks no member.
            if (!gridView1.CalcHitInfo(((MouseEventArgs)e).Location).InRow)
                return;
            var selectedRows = gridView1.GetSelectedRows();
            if (selectedRows == null || selectedRows.Length == 0)
                return;
            // When several rows are selected, only the first one is used.
            var myRow = gridView1.GetDataRow(selectedRows[0]);
            if (myRow == null)
                return;
            var owner = Owner as FormColegiadosBusca;
            // ItemArray[0] is the first column of the table's row schema, not the first column
            // shown in the grid, and the cast fails unless that value is an int.
            owner.clave = (int)myRow.ItemArray[0];
            Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            components = new Container();
            panelControl1 = new PanelControl();
            gridControl1 = new GridControl();
            gridView1 = new GridView();
            dataSetBradetor = new DataSetBradetor();
            fABOGADOBindingSource = new BindingSource(components);
            fABOGADOTableAdapter = new DataSetBradetorTableAdapters.FABOGADOTableAdapter();
            colCLAVEUNICA = new GridColumn();
            colCODIGO = new GridColumn();
            colNOMBRE = new GridColumn();
            colMOTIVOBAJA = new GridColumn();
            ((ISupportInitialize)panelControl1).BeginInit();
            ((Control)panelControl1).SuspendLayout();
            ((ISupportInitialize)gridControl1).BeginInit();
            ((ISupportInitialize)gridView1).BeginInit();
            ((ISupportInitialize)dataSetBradetor).BeginInit();
            ((ISupportInitialize)fABOGADOBindingSource).BeginInit();
            SuspendLayout();

            ((Control)panelControl1).Controls.Add(gridControl1);
            ((Control)panelControl1).Dock = DockStyle.Fill;
            ((Control)panelControl1).Location = new System.Drawing.Point(0, 0);
            ((Control)panelControl1).Name = "panelControl1";
            ((Control)panelControl1).Size = new System.Drawing.Size(1690, 641);
            ((Control)panelControl1).TabIndex = 0;

            gridControl1.DataSource = fABOGADOBindingSource;
            ((Control)gridControl1).Dock = DockStyle.Fill;
            ((Control)gridControl1).Location = new System.Drawing.Point(2, 2);
            gridControl1.MainView = gridView1;
            ((Control)gridControl1).Name = "gridControl1";
            ((Control)gridControl1).Size = new System.Drawing.Size(1686, 637);
            ((Control)gridControl1).TabIndex = 0;
            gridControl1.ViewCollection.AddRange(new BaseView[] { gridView1 });
            ((Control)gridControl1).Click += new EventHandler(gridControl1_Click);

            gridView1.Columns.AddRange(new GridColumn[] { colCLAVEUNICA, colCODIGO, colNOMBRE, colMOTIVOBAJA });
            ((BaseView)gridView1).GridControl = gridControl1;
            ((BaseView)gridView1).Name = "gridView1";
            gridView1.OptionsView.ShowAutoFilterRow = true;
            gridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways;

            dataSetBradetor.DataSetName = "DataSetBradetor";
            dataSetBradetor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;

            fABOGADOBindingSource.DataMember = "FABOGADO";
            fABOGADOBindingSource.DataSource = dataSetBradetor;

            fABOGADOTableAdapter.ClearBeforeFill = true;

            colCLAVEUNICA.FieldName = "CLAVEUNICA";
            colCLAVEUNICA.MinWidth = 30;
            colCLAVEUNICA.Name = "colCLAVEUNICA";
            colCLAVEUNICA.Visible = true;
            colCLAVEUNICA.VisibleIndex = 0;
            colCLAVEUNICA.Width = 112;

            colCODIGO.FieldName = "CODIGO";
            colCODIGO.MinWidth = 30;
            colCODIGO.Name = "colCODIGO";
            colCODIGO.Visible = true;
            colCODIGO.VisibleIndex = 1;
            colCODIGO.Width = 112;

            colNOMBRE.FieldName = "NOMBRE";
            colNOMBRE.MinWidth = 30;
            colNOMBRE.Name = "colNOMBRE";
            colNOMBRE.Visible = true;
            colNOMBRE.VisibleIndex = 2;
            colNOMBRE.Width = 112;

            colMOTIVOBAJA.FieldName = "MOTIVOBAJA";
            colMOTIVOBAJA.MinWidth = 30;
            colMOTIVOBAJA.Name = "colMOTIVOBAJA";
            colMOTIVOBAJA.Visible = true;
            colMOTIVOBAJA.VisibleIndex = 3;
            colMOTIVOBAJA.Width = 112;

            AutoScaleDimensions = new System.Drawing.SizeF(9f, 19f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(1690, 641);
            Controls.Add(panelControl1);
            Name = "BusquedaColegiado";
            Text = "BusquedaColegiado";
            Load += new EventHandler(BusquedaColegiado_Load);

            ((ISupportInitialize)panelControl1).EndInit();
            ((Control)panelControl1).ResumeLayout(false);
            ((ISupportInitialize)gridControl1).EndInit();
            ((ISupportInitialize)gridView1).EndInit();
            ((ISupportInitialize)dataSetBradetor).EndInit();
            ((ISupportInitialize)fABOGADOBindingSource).EndInit();
            ResumeLayout(false);
        }
    }
}
