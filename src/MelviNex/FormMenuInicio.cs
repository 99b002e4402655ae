/*
 * Lists the personal certificates of the current Windows user, derives a nine-character DNI from
 * the chosen one, looks it up in a delegations table and opens FormMenuP with that DNI and its
 * delegation. The accept button's caption doubles as state: Load switches it to "Elegir
 * Certificado" only when at least one certificate was found, and the click handler branches on
 * that exact text. The public dni and delegacion fields are filled by the click handler before the
 * next form opens.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using System.Security.Cryptography.X509Certificates;
namespace MelviNex
{
    public class FormMenuInicio : XtraForm
    {
        /// <summary>
        /// Set on each accept with the derived identifier, even when the lookup then finds no row.
        /// </summary>
        public string dni;
        public string delegacion; 
        private PictureBox pictureBox1;
        private Label label1;
        private Label label2;
        private ComboBoxEdit comboBoxEditCert;
        private SimpleButton BtnAceptar;
        private SimpleButton BtnCancelar;
        private IContainer components = null;

        public FormMenuInicio()
        {
            InitializeComponent();
        }
        
        /// <summary>
        /// Fills the combo from the CurrentUser "My" store; with an empty store the caption stays
        /// "Aceptar", so the next click retries the load instead of looking anything up.
        /// </summary>
        private void FormMenuInicio_Load(object sender, EventArgs e)
        {
            X509Store store = new X509Store(System.Security.Cryptography.X509Certificates.StoreName.My,
                                               System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser);
            store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly);
            foreach (X509Certificate2 cert in store.Certificates)
            {
                comboBoxEditCert.Properties.Items.Add(cert.GetNameInfo(X509NameType.SimpleName, false));
            }

            store.Close();
            if (comboBoxEditCert.Properties.Items.Count == 0) return;
            comboBoxEditCert.SelectedIndex = 0;
            BtnAceptar.Text = "Elegir Certificado"; 
        }

        private void BtnAceptar_Click(object sender, EventArgs e)
        {
            if (BtnAceptar.Text == "Elegir Certificado") 
            {
                // Safe to read here because the caption only changes after SelectedIndex is set to
                // 0.
                string certName = comboBoxEditCert.SelectedItem.ToString();
                ConnAbog con = new ConnAbog();
                string serial = "";

                X509Store store = new X509Store(System.Security.Cryptography.X509Certificates.StoreName.My,
                                               System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser);
                store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly);
                string nombreCert = certName.Trim();
                // Takes the last nine characters of the simple name, e.g. "NAME - 12345678Z" gives
                // "12345678Z"; Math.Max keeps shorter names whole instead of throwing.
                dni = nombreCert.Substring(Math.Max(0, nombreCert.Length - 9));
                // Fallback when the tail does not start with a digit: find certificates whose
                // simple name matches and read SERIALNUMBER from the subject, stripping "IDCES-".
                // The break leaves only the inner loop, so with several same-named certificates
                // the last match wins.
                if (dni.Length == 0 || !char.IsDigit(dni[0]))
                {
                    foreach (X509Certificate2 cert in store.Certificates)
                    {
                        if (cert.GetNameInfo(X509NameType.SimpleName, false) == certName)
                        {
                            string subject = cert.SubjectName.Name;
                            string[] parts = subject.Split(',');
                            foreach (var part in parts)
                            {
                                var serialPart = part.Trim();
                                if (serialPart.StartsWith("SERIALNUMBER="))
                                {
                                    serial = serialPart.Replace("SERIALNUMBER=", "").Trim();
                                    serial = serial.Replace("IDCES-", "");
                                    break;
                                }
                            }
                        }
                    }
                }
                store.Close();

                // The serial replaces dni only at exactly nine characters; otherwise the name tail
                // is used even if it starts with a letter.
                if (serial.Length == 9)
                {
                    dni = serial;
                }
                // Single quotes are doubled so the value stays inside the SQL string literal.
                string SQL = "SELECT [DNI],[NOMBRE],[DELEGACION],[NDELEGACION] FROM [EXPJGDELEG].[dbo].[DELEGACIONESDNI] where Dni='" + dni.Replace("'", "''") + "'";
                DataSet dset = con.CreateDataSet(SQL);

                if (dset.Tables[0].Rows.Count > 0)
                {
                    // Only the first matching row is used when a DNI has several delegations.
                    delegacion = dset.Tables[0].Rows[0]["DELEGACION"].ToString();
                    FormMenuP formMenu = new FormMenuP(dni, delegacion);
                    formMenu.Show();
                    // Hidden rather than closed, so this form stays alive behind FormMenuP.
                    Hide();
                }
                else
                {
                    MessageBox.Show(" No Existe DNI", "Error", MessageBoxButtons.OK);
                }
            }
            else
            {
                // Same load as FormMenuInicio_Load; reached only while the list is still empty, so
                // items are not duplicated.
                X509Store store = new X509Store(System.Security.Cryptography.X509Certificates.StoreName.My,
                                               System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser);
                store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly);
                foreach (X509Certificate2 cert in store.Certificates)
                {
                    comboBoxEditCert.Properties.Items.Add(cert.GetNameInfo(X509NameType.SimpleName, false));
                }
                store.Close();
                if (comboBoxEditCert.Properties.Items.Count == 0) return;
                comboBoxEditCert.SelectedIndex = 0;
                BtnAceptar.Text = "Elegir Certificado"; 
            }
        }

        private void BtnCancelar_Click(object sender, EventArgs e)
        {
            Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds a borderless, screen-centred layout and wires the Load and both Click handlers
        /// that drive the flow above.
        /// </summary>
        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(FormMenuInicio));
            label1 = new Label();
            label2 = new Label();
            comboBoxEditCert = new ComboBoxEdit();
            BtnCancelar = new SimpleButton();
            BtnAceptar = new SimpleButton();
            pictureBox1 = new PictureBox();
            ((ISupportInitialize)comboBoxEditCert.Properties).BeginInit();
            ((ISupportInitialize)pictureBox1).BeginInit();
            SuspendLayout();
            // 
            // label1
            // 
            label1.AutoSize = true;
            label1.Font = new Font("BrushScript BT", 20.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            label1.Location = new Point(408, 72);
            label1.Margin = new Padding(4, 0, 4, 0);
            label1.Name = "label1";
            label1.Size = new Size(593, 51);
            label1.TabIndex = 1;
            label1.Text = "Asociación Profesional Ejemplo";
            // 
            // label2
            // 
            label2.AutoSize = true;
            label2.Font = new Font("Stencil", 20.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            label2.Location = new Point(408, 156);
            label2.Margin = new Padding(4, 0, 4, 0);
            label2.Name = "label2";
            label2.Size = new Size(550, 48);
            label2.TabIndex = 2;
            label2.Text = "Aplicación Delegaciones";
            // 
            // comboBoxEditCert
            // 
            comboBoxEditCert.Location = new Point(417, 257);
            comboBoxEditCert.Margin = new Padding(4);
            comboBoxEditCert.Name = "comboBoxEditCert";
            comboBoxEditCert.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            comboBoxEditCert.Size = new Size(576, 28);
            comboBoxEditCert.TabIndex = 3;
            // 
            // BtnCancelar
            // 
            BtnCancelar.ImageOptions.Image = (Image)resources.GetObject("BtnCancelar.ImageOptions.Image");
            BtnCancelar.Location = new Point(780, 341);
            BtnCancelar.Margin = new Padding(4);
            BtnCancelar.Name = "BtnCancelar";
            BtnCancelar.Size = new Size(213, 69);
            BtnCancelar.TabIndex = 5;
            BtnCancelar.Text = "Cancelar";
            BtnCancelar.Click += new EventHandler(BtnCancelar_Click);
            // 
            // BtnAceptar
            // 
            BtnAceptar.ImageOptions.Image = (Image)resources.GetObject("BtnAceptar.ImageOptions.Image");
            BtnAceptar.Location = new Point(417, 341);
            BtnAceptar.Margin = new Padding(4);
            BtnAceptar.Name = "BtnAceptar";
            BtnAceptar.Size = new Size(213, 69);
            BtnAceptar.TabIndex = 4;
            BtnAceptar.Text = "Aceptar";
            BtnAceptar.Click += new EventHandler(BtnAceptar_Click);
            // 
            // pictureBox1
            // 
            pictureBox1.Image = Properties.Resources.cadiz;
            pictureBox1.Location = new Point(110, 72);
            pictureBox1.Margin = new Padding(4);
            pictureBox1.Name = "pictureBox1";
            pictureBox1.Size = new Size(237, 247);
            pictureBox1.SizeMode = PictureBoxSizeMode.Zoom;
            pictureBox1.TabIndex = 0;
            pictureBox1.TabStop = false;
            // 
            // FormMenuInicio
            // 
            AutoScaleDimensions = new SizeF(9F, 19F);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(1138, 444);
            Controls.Add(BtnCancelar);
            Controls.Add(BtnAceptar);
            Controls.Add(comboBoxEditCert);
            Controls.Add(label2);
            Controls.Add(label1);
            Controls.Add(pictureBox1);
            FormBorderStyle = FormBorderStyle.None;
            Margin = new Padding(4);
            Name = "FormMenuInicio";
            StartPosition = FormStartPosition.CenterScreen;
            Text = "FormMenuInicio";
            Load += new EventHandler(FormMenuInicio_Load);
            ((ISupportInitialize)comboBoxEditCert.Properties).EndInit();
            ((ISupportInitialize)pictureBox1).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
