/*
 * Builds the form through InitializeComponent; Dispose releases the components container only when
 * it is non-null, then lets the base form finish.
 */
using System.ComponentModel;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public partial class FormListasTrimestre : XtraForm
    {
        private IContainer components = null;
        public FormListasTrimestre()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
                components.Dispose();
            base.Dispose(disposing);
        }
    }
}
