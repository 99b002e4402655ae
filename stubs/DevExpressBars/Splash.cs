// Stand-in for DevExpress.XtraSplashScreen and DevExpress.XtraWaitForm (DevExpress splash and wait
// forms), which can't be had here: the forms are shown on the calling thread and repainted when told.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraWaitForm
{
    public class WaitForm : Form
    {
        readonly Label caption = new Label { Dock = DockStyle.Top, Height = 24, TextAlign = ContentAlignment.MiddleCenter, Font = new Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold), Text = "Espere por favor" };
        readonly Label description = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter, Text = "Cargando..." };

        public WaitForm()
        {
            FormBorderStyle = FormBorderStyle.FixedToolWindow;
            StartPosition = FormStartPosition.CenterParent;
            ShowInTaskbar = false;
            ClientSize = new Size(320, 70);
            Controls.Add(description);
            Controls.Add(caption);
        }

        public virtual void SetCaption(string text) => caption.Text = text;
        public virtual void SetDescription(string text) => description.Text = text;
        public virtual void ProcessCommand(Enum cmd, object arg) { }
    }
}

namespace DevExpress.XtraSplashScreen
{
    public class SplashScreen : Form
    {
        public SplashScreen()
        {
            FormBorderStyle = FormBorderStyle.None;
            StartPosition = FormStartPosition.CenterScreen;
            ShowInTaskbar = false;
        }

        public virtual void ProcessCommand(Enum cmd, object arg) { }
    }

    public class SplashScreenManager
    {
        Form shown;

        /// <summary>
        /// useFadeIn, useFadeOut and throwExceptionIfAlreadyOpened are ignored here, so the form
        /// appears and closes at once, where DevExpress can fade it in and out.
        /// </summary>
        public SplashScreenManager(Form parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut, bool throwExceptionIfAlreadyOpened)
        {
            if (parentForm == null || !typeof(SplashScreen).IsAssignableFrom(splashFormType)) return;
            Open(parentForm, splashFormType);
            parentForm.Shown += (s, e) =>
            {
                var timer = new Timer { Interval = Math.Max(1, ClosingDelay) };
                timer.Tick += (t, a) => { timer.Dispose(); Close(); };
                timer.Start();
            };
            parentForm.Disposed += (s, e) => Close();
        }

        public int ClosingDelay { get; set; }

        public static SplashScreenManager Default { get; private set; }

        /// <summary>
        /// useFadeIn and useFadeOut are ignored, so the form shows and closes without the fade that
        /// DevExpress can give it.
        /// </summary>
        public static void ShowForm(Form parentForm, Type formType, bool useFadeIn, bool useFadeOut, bool throwExceptionIfAlreadyOpened)
        {
            if (Default != null)
            {
                if (throwExceptionIfAlreadyOpened) throw new InvalidOperationException("Splash form has been displayed.");
                return;
            }
            Default = new SplashScreenManager(null, formType, useFadeIn, useFadeOut, false);
            Default.Open(parentForm, formType);
        }

        public static void CloseForm(bool throwExceptionIfAlreadyClosed)
        {
            if (Default == null)
            {
                if (throwExceptionIfAlreadyClosed) throw new InvalidOperationException("Splash form is not displayed.");
                return;
            }
            Default.Close();
            Default = null;
        }

        public void SetWaitFormCaption(string caption) => Tell(f => f.SetCaption(caption));
        public void SetWaitFormDescription(string description) => Tell(f => f.SetDescription(description));

        void Tell(Action<XtraWaitForm.WaitForm> action)
        {
            if (shown is XtraWaitForm.WaitForm wait) { action(wait); wait.Refresh(); }
        }

        void Open(Form parentForm, Type formType)
        {
            shown = (Form)Activator.CreateInstance(formType);
            if (parentForm != null && parentForm.Visible) shown.Show(parentForm); else shown.Show();
            shown.Refresh();
        }

        void Close()
        {
            shown?.Close();
            shown?.Dispose();
            shown = null;
        }
    }
}
