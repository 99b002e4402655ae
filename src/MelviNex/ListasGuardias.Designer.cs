namespace MelviNex
{
    public class ListasGuardias : DevExpress.XtraReports.UI.XtraReport
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ListasGuardias));
            this.TopMargin = new DevExpress.XtraReports.UI.TopMarginBand();
            this.LblLinea2 = new DevExpress.XtraReports.UI.XRLabel();
            this.xrPictureBox1 = new DevExpress.XtraReports.UI.XRPictureBox();
            this.xrRichText1 = new DevExpress.XtraReports.UI.XRRichText();
            this.xrLine1 = new DevExpress.XtraReports.UI.XRLine();
            this.xrRichText2 = new DevExpress.XtraReports.UI.XRRichText();
            this.LblDeleg = new DevExpress.XtraReports.UI.XRLabel();
            this.lblLinea1 = new DevExpress.XtraReports.UI.XRLabel();
            this.BottomMargin = new DevExpress.XtraReports.UI.BottomMarginBand();
            this.Detail = new DevExpress.XtraReports.UI.DetailBand();
            this.lblTelefono = new DevExpress.XtraReports.UI.XRLabel();
            this.lblObs = new DevExpress.XtraReports.UI.XRLabel();
            this.lblNomColeg = new DevExpress.XtraReports.UI.XRLabel();
            this.lblNcoleg = new DevExpress.XtraReports.UI.XRLabel();
            this.lblSecuencia = new DevExpress.XtraReports.UI.XRLabel();
            this.lblFecha = new DevExpress.XtraReports.UI.XRLabel();
            this.PageHeader = new DevExpress.XtraReports.UI.PageHeaderBand();
            this.NOMBRE_Etiqueta = new DevExpress.XtraReports.UI.XRLabel();
            this.SECUENCIA_Etiqueta = new DevExpress.XtraReports.UI.XRLabel();
            this.LETRADO_Etiqueta = new DevExpress.XtraReports.UI.XRLabel();
            this.FECHA_Etiqueta = new DevExpress.XtraReports.UI.XRLabel();
            this.TELEFONO_Etiqueta = new DevExpress.XtraReports.UI.XRLabel();
            this.dataSetTmp1 = new MelviNex.DataSetTmp();
            this.tblDpdoTableAdapter = new MelviNex.DataSetTmpTableAdapters.TblDpdoTableAdapter();
            ((System.ComponentModel.ISupportInitialize)(this.xrRichText1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.xrRichText2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTmp1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            // 
            // TopMargin
            // 
            this.TopMargin.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
            this.LblLinea2,
            this.xrPictureBox1,
            this.xrRichText1,
            this.xrLine1,
            this.xrRichText2,
            this.LblDeleg,
            this.lblLinea1});
            this.TopMargin.Dpi = 254F;
            this.TopMargin.HeightF = 554F;
            this.TopMargin.Name = "TopMargin";
            // 
            // LblLinea2
            // 
            this.LblLinea2.Dpi = 254F;
            this.LblLinea2.Font = new DevExpress.Drawing.DXFont("Times New Roman", 12F, DevExpress.Drawing.DXFontStyle.Bold);
            this.LblLinea2.LocationFloat = new DevExpress.Utils.PointFloat(203.7293F, 442.3834F);
            this.LblLinea2.Multiline = true;
            this.LblLinea2.Name = "LblLinea2";
            this.LblLinea2.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.LblLinea2.SizeF = new System.Drawing.SizeF(1497.542F, 63.5F);
            this.LblLinea2.Text = "GUARDIAS";
            this.LblLinea2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
            // 
            // xrPictureBox1
            // 
            this.xrPictureBox1.Dpi = 254F;
            this.xrPictureBox1.ImageSource = new DevExpress.XtraPrinting.Drawing.ImageSource("img", resources.GetString("xrPictureBox1.ImageSource"));
            this.xrPictureBox1.LocationFloat = new DevExpress.Utils.PointFloat(21.16667F, 45.71999F);
            this.xrPictureBox1.Name = "xrPictureBox1";
            this.xrPictureBox1.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.xrPictureBox1.SizeF = new System.Drawing.SizeF(170.18F, 190.5F);
            this.xrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage;
            // 
            // xrRichText1
            // 
            this.xrRichText1.Dpi = 254F;
            this.xrRichText1.Font = new DevExpress.Drawing.DXFont("Brush Script MT", 24F, DevExpress.Drawing.DXFontStyle.Bold | DevExpress.Drawing.DXFontStyle.Italic);
            this.xrRichText1.LocationFloat = new DevExpress.Utils.PointFloat(275.1667F, 25.40002F);
            this.xrRichText1.Name = "xrRichText1";
            this.xrRichText1.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.xrRichText1.SerializableRtfString = resources.GetString("xrRichText1.SerializableRtfString");
            this.xrRichText1.SizeF = new System.Drawing.SizeF(1503.68F, 104.14F);
            this.xrRichText1.StylePriority.UseFont = false;
            // 
            // xrLine1
            // 
            this.xrLine1.Dpi = 254F;
            this.xrLine1.LocationFloat = new DevExpress.Utils.PointFloat(275.1667F, 132.08F);
            this.xrLine1.Name = "xrLine1";
            this.xrLine1.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.xrLine1.SizeF = new System.Drawing.SizeF(1503.68F, 22.86F);
            // 
            // xrRichText2
            // 
            this.xrRichText2.Dpi = 254F;
            this.xrRichText2.LocationFloat = new DevExpress.Utils.PointFloat(387.1383F, 154.9401F);
            this.xrRichText2.Name = "xrRichText2";
            this.xrRichText2.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.xrRichText2.SerializableRtfString = resources.GetString("xrRichText2.SerializableRtfString");
            this.xrRichText2.SizeF = new System.Drawing.SizeF(1336.146F, 83.81999F);
            // 
            // LblDeleg
            // 
            this.LblDeleg.Dpi = 254F;
            this.LblDeleg.Font = new DevExpress.Drawing.DXFont("Times New Roman", 12F, DevExpress.Drawing.DXFontStyle.Bold);
            this.LblDeleg.LocationFloat = new DevExpress.Utils.PointFloat(552.0267F, 279.4F);
            this.LblDeleg.Multiline = true;
            this.LblDeleg.Name = "LblDeleg";
            this.LblDeleg.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.LblDeleg.SizeF = new System.Drawing.SizeF(782.3201F, 63.49997F);
            this.LblDeleg.Text = "DELEGACION DE ALGECIRAS";
            this.LblDeleg.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter;
            // 
            // lblLinea1
            // 
            this.lblLinea1.Dpi = 254F;
            this.lblLinea1.Font = new DevExpress.Drawing.DXFont("Times New Roman", 12F, DevExpress.Drawing.DXFontStyle.Bold);
            this.lblLinea1.LocationFloat = new DevExpress.Utils.PointFloat(592.6669F, 342.9F);
            this.lblLinea1.Multiline = true;
            this.lblLinea1.Name = "lblLinea1";
            this.lblLinea1.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblLinea1.SizeF = new System.Drawing.SizeF(698.5F, 63.5F);
            this.lblLinea1.Text = "GUARDIAS";
            this.lblLinea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter;
            // 
            // BottomMargin
            // 
            this.BottomMargin.Dpi = 254F;
            this.BottomMargin.HeightF = 254F;
            this.BottomMargin.Name = "BottomMargin";
            // 
            // Detail
            // 
            this.Detail.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
            this.lblTelefono,
            this.lblObs,
            this.lblNomColeg,
            this.lblNcoleg,
            this.lblSecuencia,
            this.lblFecha});
            this.Detail.Dpi = 254F;
            this.Detail.HeightF = 69.58546F;
            this.Detail.Name = "Detail";
            // 
            // lblTelefono
            // 
            this.lblTelefono.Dpi = 254F;
            this.lblTelefono.ExpressionBindings.AddRange(new DevExpress.XtraReports.UI.ExpressionBinding[] {
            new DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[strPartidoCyrobex]")});
            this.lblTelefono.LocationFloat = new DevExpress.Utils.PointFloat(1567.892F, 0F);
            this.lblTelefono.Multiline = true;
            this.lblTelefono.Name = "lblTelefono";
            this.lblTelefono.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblTelefono.SizeF = new System.Drawing.SizeF(303.1073F, 58.42001F);
            this.lblTelefono.Text = "lblTelefono";
            // 
            // lblObs
            // 
            this.lblObs.Dpi = 254F;
            this.lblObs.ExpressionBindings.AddRange(new DevExpress.XtraReports.UI.ExpressionBinding[] {
            new DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[strAnoMes]")});
            this.lblObs.LocationFloat = new DevExpress.Utils.PointFloat(1209.893F, 0F);
            this.lblObs.Multiline = true;
            this.lblObs.Name = "lblObs";
            this.lblObs.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblObs.SizeF = new System.Drawing.SizeF(340.36F, 58.42001F);
            this.lblObs.Text = "lblObs";
            // 
            // lblNomColeg
            // 
            this.lblNomColeg.Dpi = 254F;
            this.lblNomColeg.ExpressionBindings.AddRange(new DevExpress.XtraReports.UI.ExpressionBinding[] {
            new DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NOMBRE]")});
            this.lblNomColeg.LocationFloat = new DevExpress.Utils.PointFloat(592.6668F, 0F);
            this.lblNomColeg.Multiline = true;
            this.lblNomColeg.Name = "lblNomColeg";
            this.lblNomColeg.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblNomColeg.SizeF = new System.Drawing.SizeF(590.0002F, 58.42001F);
            this.lblNomColeg.Text = "lblNomColeg";
            // 
            // lblNcoleg
            // 
            this.lblNcoleg.Dpi = 254F;
            this.lblNcoleg.ExpressionBindings.AddRange(new DevExpress.XtraReports.UI.ExpressionBinding[] {
            new DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[idLetrado]")});
            this.lblNcoleg.LocationFloat = new DevExpress.Utils.PointFloat(402.643F, 0F);
            this.lblNcoleg.Multiline = true;
            this.lblNcoleg.Name = "lblNcoleg";
            this.lblNcoleg.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblNcoleg.SizeF = new System.Drawing.SizeF(119.0626F, 58.42001F);
            this.lblNcoleg.Text = "lblNcoleg";
            this.lblNcoleg.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight;
            // 
            // lblSecuencia
            // 
            this.lblSecuencia.Dpi = 254F;
            this.lblSecuencia.ExpressionBindings.AddRange(new DevExpress.XtraReports.UI.ExpressionBinding[] {
            new DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[intSecuencia]")});
            this.lblSecuencia.LocationFloat = new DevExpress.Utils.PointFloat(275.1667F, 0F);
            this.lblSecuencia.Multiline = true;
            this.lblSecuencia.Name = "lblSecuencia";
            this.lblSecuencia.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblSecuencia.SizeF = new System.Drawing.SizeF(81F, 58.42001F);
            this.lblSecuencia.Text = "lblSecuencia";
            this.lblSecuencia.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight;
            // 
            // lblFecha
            // 
            this.lblFecha.Dpi = 254F;
            this.lblFecha.ExpressionBindings.AddRange(new DevExpress.XtraReports.UI.ExpressionBinding[] {
            new DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[fecha]")});
            this.lblFecha.LocationFloat = new DevExpress.Utils.PointFloat(48.10131F, 0F);
            this.lblFecha.Multiline = true;
            this.lblFecha.Name = "lblFecha";
            this.lblFecha.Padding = new DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254F);
            this.lblFecha.SizeF = new System.Drawing.SizeF(213.3333F, 58.42001F);
            this.lblFecha.Text = "lblFecha";
            // 
            // PageHeader
            // 
            this.PageHeader.Controls.AddRange(new DevExpress.XtraReports.UI.XRControl[] {
            this.NOMBRE_Etiqueta,
            this.SECUENCIA_Etiqueta,
            this.LETRADO_Etiqueta,
            this.FECHA_Etiqueta,
            this.TELEFONO_Etiqueta});
            this.PageHeader.Dpi = 254F;
            this.PageHeader.HeightF = 66.97702F;
            this.PageHeader.Name = "PageHeader";
            // 
            // NOMBRE_Etiqueta
            // 
            this.NOMBRE_Etiqueta.BorderColor = System.Drawing.Color.Black;
            this.NOMBRE_Etiqueta.CanGrow = false;
            this.NOMBRE_Etiqueta.Dpi = 254F;
            this.NOMBRE_Etiqueta.Font = new DevExpress.Drawing.DXFont("Times New Roman", 11F, DevExpress.Drawing.DXFontStyle.Bold | DevExpress.Drawing.DXFontStyle.Italic);
            this.NOMBRE_Etiqueta.ForeColor = System.Drawing.Color.Navy;
            this.NOMBRE_Etiqueta.LocationFloat = new DevExpress.Utils.PointFloat(592.6668F, 0F);
            this.NOMBRE_Etiqueta.Name = "NOMBRE_Etiqueta";
            this.NOMBRE_Etiqueta.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.NOMBRE_Etiqueta.SizeF = new System.Drawing.SizeF(340.3599F, 53.34F);
            this.NOMBRE_Etiqueta.Text = "NOMBRE";
            this.NOMBRE_Etiqueta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft;
            // 
            // SECUENCIA_Etiqueta
            // 
            this.SECUENCIA_Etiqueta.BorderColor = System.Drawing.Color.Black;
            this.SECUENCIA_Etiqueta.CanGrow = false;
            this.SECUENCIA_Etiqueta.Dpi = 254F;
            this.SECUENCIA_Etiqueta.Font = new DevExpress.Drawing.DXFont("Times New Roman", 11F, DevExpress.Drawing.DXFontStyle.Bold | DevExpress.Drawing.DXFontStyle.Italic);
            this.SECUENCIA_Etiqueta.ForeColor = System.Drawing.Color.Navy;
            this.SECUENCIA_Etiqueta.LocationFloat = new DevExpress.Utils.PointFloat(275.1667F, 0F);
            this.SECUENCIA_Etiqueta.Name = "SECUENCIA_Etiqueta";
            this.SECUENCIA_Etiqueta.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.SECUENCIA_Etiqueta.SizeF = new System.Drawing.SizeF(96.52002F, 53.34F);
            this.SECUENCIA_Etiqueta.Text = "SEC.";
            this.SECUENCIA_Etiqueta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight;
            // 
            // LETRADO_Etiqueta
            // 
            this.LETRADO_Etiqueta.BorderColor = System.Drawing.Color.Black;
            this.LETRADO_Etiqueta.CanGrow = false;
            this.LETRADO_Etiqueta.Dpi = 254F;
            this.LETRADO_Etiqueta.Font = new DevExpress.Drawing.DXFont("Times New Roman", 11F, DevExpress.Drawing.DXFontStyle.Bold | DevExpress.Drawing.DXFontStyle.Italic);
            this.LETRADO_Etiqueta.ForeColor = System.Drawing.Color.Navy;
            this.LETRADO_Etiqueta.LocationFloat = new DevExpress.Utils.PointFloat(402.643F, 0F);
            this.LETRADO_Etiqueta.Name = "LETRADO_Etiqueta";
            this.LETRADO_Etiqueta.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.LETRADO_Etiqueta.SizeF = new System.Drawing.SizeF(154.9399F, 53.34F);
            this.LETRADO_Etiqueta.Text = "Nº Coleg";
            this.LETRADO_Etiqueta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight;
            // 
            // FECHA_Etiqueta
            // 
            this.FECHA_Etiqueta.BorderColor = System.Drawing.Color.Black;
            this.FECHA_Etiqueta.CanGrow = false;
            this.FECHA_Etiqueta.Dpi = 254F;
            this.FECHA_Etiqueta.Font = new DevExpress.Drawing.DXFont("Times New Roman", 11F, DevExpress.Drawing.DXFontStyle.Bold | DevExpress.Drawing.DXFontStyle.Italic);
            this.FECHA_Etiqueta.ForeColor = System.Drawing.Color.Navy;
            this.FECHA_Etiqueta.LocationFloat = new DevExpress.Utils.PointFloat(48.10131F, 0F);
            this.FECHA_Etiqueta.Name = "FECHA_Etiqueta";
            this.FECHA_Etiqueta.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.FECHA_Etiqueta.SizeF = new System.Drawing.SizeF(142.24F, 53.34F);
            this.FECHA_Etiqueta.Text = "FECHA";
            this.FECHA_Etiqueta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight;
            // 
            // TELEFONO_Etiqueta
            // 
            this.TELEFONO_Etiqueta.BorderColor = System.Drawing.Color.Black;
            this.TELEFONO_Etiqueta.CanGrow = false;
            this.TELEFONO_Etiqueta.Dpi = 254F;
            this.TELEFONO_Etiqueta.Font = new DevExpress.Drawing.DXFont("Times New Roman", 11F, DevExpress.Drawing.DXFontStyle.Bold | DevExpress.Drawing.DXFontStyle.Italic);
            this.TELEFONO_Etiqueta.ForeColor = System.Drawing.Color.Navy;
            this.TELEFONO_Etiqueta.LocationFloat = new DevExpress.Utils.PointFloat(1209.893F, 0F);
            this.TELEFONO_Etiqueta.Name = "TELEFONO_Etiqueta";
            this.TELEFONO_Etiqueta.Padding = new DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254F);
            this.TELEFONO_Etiqueta.SizeF = new System.Drawing.SizeF(340.3599F, 53.34F);
            this.TELEFONO_Etiqueta.Text = "TELEFONO";
            this.TELEFONO_Etiqueta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft;
            // 
            // dataSetTmp1
            // 
            this.dataSetTmp1.DataSetName = "DataSetTmp";
            this.dataSetTmp1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // tblDpdoTableAdapter
            // 
            this.tblDpdoTableAdapter.ClearBeforeFill = true;
            // 
            // ListasGuardias
            // 
            this.Bands.AddRange(new DevExpress.XtraReports.UI.Band[] {
            this.TopMargin,
            this.BottomMargin,
            this.Detail,
            this.PageHeader});
            this.ComponentStorage.AddRange(new System.ComponentModel.IComponent[] {
            this.dataSetTmp1});
            this.Dpi = 254F;
            this.Font = new DevExpress.Drawing.DXFont("Arial", 9.75F);
            this.Margins = new DevExpress.Drawing.DXMargins(148F, 56F, 554F, 254F);
            this.PageHeight = 2970;
            this.PageWidth = 2100;
            this.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4;
            this.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter;
            this.SnapGridSize = 25F;
            this.Version = "19.1";
            ((System.ComponentModel.ISupportInitialize)(this.xrRichText1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.xrRichText2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTmp1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();

        }

        #endregion

        private DevExpress.XtraReports.UI.TopMarginBand TopMargin;
        private DevExpress.XtraReports.UI.BottomMarginBand BottomMargin;
        private DevExpress.XtraReports.UI.DetailBand Detail;
        public DevExpress.XtraReports.UI.XRLabel LblLinea2;
        private DevExpress.XtraReports.UI.XRPictureBox xrPictureBox1;
        private DevExpress.XtraReports.UI.XRRichText xrRichText1;
        private DevExpress.XtraReports.UI.XRLine xrLine1;
        private DevExpress.XtraReports.UI.XRRichText xrRichText2;
        public DevExpress.XtraReports.UI.XRLabel LblDeleg;
        public DevExpress.XtraReports.UI.XRLabel lblLinea1;
        public DevExpress.XtraReports.UI.XRLabel lblTelefono;
        public DevExpress.XtraReports.UI.XRLabel lblObs;
        public DevExpress.XtraReports.UI.XRLabel lblNomColeg;
        public DevExpress.XtraReports.UI.XRLabel lblNcoleg;
        public DevExpress.XtraReports.UI.XRLabel lblSecuencia;
        public DevExpress.XtraReports.UI.XRLabel lblFecha;
        private DevExpress.XtraReports.UI.PageHeaderBand PageHeader;
        private DevExpress.XtraReports.UI.XRLabel NOMBRE_Etiqueta;
        private DevExpress.XtraReports.UI.XRLabel SECUENCIA_Etiqueta;
        private DevExpress.XtraReports.UI.XRLabel LETRADO_Etiqueta;
        private DevExpress.XtraReports.UI.XRLabel FECHA_Etiqueta;
        private DevExpress.XtraReports.UI.XRLabel TELEFONO_Etiqueta;
        private DataSetTmp dataSetTmp1;
        private DataSetTmpTableAdapters.TblDpdoTableAdapter tblDpdoTableAdapter;

        public ListasGuardias()
        {
            InitializeComponent();
        }
    }
}
