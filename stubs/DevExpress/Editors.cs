// Stands in for DevExpress.XtraEditors (DevExpress WinForms): forms, labels, buttons, panels and
// editors done with the System.Windows.Forms control each one resembles.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
    public enum ImageLocation { Default, TopCenter, TopLeft, TopRight, MiddleCenter, MiddleLeft, MiddleRight, BottomCenter, BottomLeft, BottomRight }
    public enum ImageAlignToText { None, LeftTop, LeftCenter, LeftBottom, RightTop, RightCenter, RightBottom, TopLeft, TopCenter, TopRight, BottomLeft, BottomCenter, BottomRight }
    public enum PagerOrientation { Horizontal, Vertical }
    public enum NavigatorButtonsTextLocation { None, Center, Begin, End }

    /// <summary>
    /// The form has no skinning of its own here: it is a plain WinForms Form, whereas DevExpress
    /// XtraForm paints its title bar and border with the current skin.
    /// </summary>
    public class XtraForm : Form
    {
    }

    /// <summary>
    /// Each overload calls the standard WinForms MessageBox with the same arguments, so the box
    /// uses the system look, unlike DevExpress, whose XtraMessageBox shows its own skinned dialog.
    /// </summary>
    public static class XtraMessageBox
    {
        public static DialogResult Show(string text) => MessageBox.Show(text);
        public static DialogResult Show(string text, string caption) => MessageBox.Show(text, caption);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons) => MessageBox.Show(text, caption, buttons);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => MessageBox.Show(text, caption, buttons, icon);
    }

    /// <summary>Image settings of a button or page: the image goes to the WinForms control.</summary>
    public class ImageOptions
    {
        readonly Action<ImageOptions> changed;
        Image image; ImageLocation location;
        public ImageOptions() { }
        public ImageOptions(Action<ImageOptions> changed) { this.changed = changed; }
        public Image Image { get => image; set { image = value; changed?.Invoke(this); } }
        public ImageLocation Location { get => location; set { location = value; changed?.Invoke(this); } }
        public ImageAlignToText ImageToTextAlignment { get; set; }
    }

    public class LabelControl : Label
    {
        LabelAutoSizeMode autoSizeMode;
        public LabelControl() { AutoSize = true; Appearance = new AppearanceObject(this); }
        public AppearanceObject Appearance { get; }
        /// <summary>
        /// LineVisible is only stored and nothing draws a line, whereas in DevExpress setting it
        /// shows a horizontal line beside the label's text.
        /// </summary>
        public bool LineVisible { get; set; }
        public LabelAutoSizeMode AutoSizeMode
        {
            get => autoSizeMode;
            set { autoSizeMode = value; AutoSize = value == LabelAutoSizeMode.Default || value == LabelAutoSizeMode.Horizontal; }
        }
        public new BorderStyles BorderStyle
        {
            get => base.BorderStyle == System.Windows.Forms.BorderStyle.None ? BorderStyles.NoBorder : BorderStyles.Simple;
            set => base.BorderStyle = value == BorderStyles.NoBorder || value == BorderStyles.Default ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle;
        }
    }

    public class SimpleButton : Button
    {
        public SimpleButton()
        {
            Appearance = new AppearanceObject(this);
            ImageOptions = new ImageOptions(o =>
            {
                Image = o.Image;
                ImageAlign = o.Location == ImageLocation.TopCenter ? ContentAlignment.TopCenter
                    : o.Location == ImageLocation.MiddleCenter ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft;
                TextImageRelation = o.Location == ImageLocation.MiddleCenter ? TextImageRelation.Overlay
                    : o.Location == ImageLocation.TopCenter ? TextImageRelation.ImageAboveText : TextImageRelation.ImageBeforeText;
            });
        }
        public new AppearanceObject Appearance { get; }
        public ImageOptions ImageOptions { get; }
    }

    public class PanelControl : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class GroupControl : GroupBox, ISupportInitialize
    {
        bool showCaption = true; string caption = "";
        public GroupControl() { Appearance = new AppearanceObject(this); }
        public AppearanceObject Appearance { get; }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public Locations CaptionLocation { get; set; }
        public GroupStyle GroupStyle { get; set; }
        public override string Text { get => caption; set { caption = value ?? ""; base.Text = showCaption ? caption : ""; } }
        public bool ShowCaption { get => showCaption; set { showCaption = value; base.Text = value ? caption : ""; } }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class SplitGroupPanel : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>Two panels side by side with a splitter between them.</summary>
    public class SplitContainerControl : Panel, ISupportInitialize
    {
        public SplitContainerControl()
        {
            Panel1 = new SplitGroupPanel { Name = "Panel1", Dock = DockStyle.Left };
            Panel2 = new SplitGroupPanel { Name = "Panel2", Dock = DockStyle.Fill };
            Controls.Add(Panel2);
            Controls.Add(new Splitter { Dock = DockStyle.Left });
            Controls.Add(Panel1);
        }
        public SplitGroupPanel Panel1 { get; }
        public SplitGroupPanel Panel2 { get; }
        public int SplitterPosition { get => Panel1.Width; set => Panel1.Width = value; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class ListBoxControl : ListBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class NavigatorButton
    {
        public bool Visible { get; set; } = true;
    }

    public class NavigatorButtons
    {
        public NavigatorButton Append { get; } = new NavigatorButton();
        public NavigatorButton Remove { get; } = new NavigatorButton();
        public NavigatorButton Edit { get; } = new NavigatorButton();
        public NavigatorButton EndEdit { get; } = new NavigatorButton();
    }

    /// <summary>Record navigator: moves the position of the control it navigates (a grid, or any bound control).</summary>
    public class ControlNavigator : FlowLayoutPanel, ISupportInitialize
    {
        /// <summary>
        /// Only four move buttons are built: first, previous, next and last. The Append, Remove,
        /// Edit and EndEdit entries in Buttons only hold a Visible flag, and no such buttons exist,
        /// unlike the DevExpress navigator, which also offers them. Move acts only when
        /// NavigatableControl is a GridControl whose MainView is a GridView. For any other control
        /// the clicks do nothing.
        /// </summary>
        public ControlNavigator()
        {
            foreach (var (text, step) in new[] { ("|<", int.MinValue), ("<", -1), (">", 1), (">|", int.MaxValue) })
            {
                var b = new Button { Text = text, Width = 32, Height = 22, Margin = new Padding(1) };
                b.Click += (s, e) => Move(step);
                Controls.Add(b);
            }
        }
        public NavigatorButtons Buttons { get; } = new NavigatorButtons();
        public BorderStyles ButtonStyle { get; set; }
        public NavigatorButtonsTextLocation TextLocation { get; set; }
        public Control NavigatableControl { get; set; }
        void Move(int step)
        {
            if (NavigatableControl is XtraGrid.GridControl grid && grid.MainView is XtraGrid.Views.Grid.GridView view)
            {
                int n = view.RowCount, h = view.FocusedRowHandle;
                if (n == 0) return;
                h = step == int.MinValue ? 0 : step == int.MaxValue ? n - 1 : Math.Max(0, Math.Min(n - 1, h + step));
                view.FocusedRowHandle = h;
            }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    static class EditHelper
    {
        internal static void EnterMovesNext(Control c, KeyEventArgs e, bool enterMoveNext)
        {
            if (enterMoveNext && e.KeyCode == Keys.Enter && !e.Handled && c.FindForm() is Form form)
            {
                form.SelectNextControl(c, true, true, true, true);
                e.Handled = e.SuppressKeyPress = true;
            }
        }

        internal static bool SameValue(object a, object b)
        {
            if (a == null || a is DBNull) return b == null || b is DBNull;
            if (b == null || b is DBNull) return false;
            return a.Equals(b) || string.Equals(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.Ordinal);
        }
    }

    /// <summary>A text box editor: EditValue is what was set or typed, OldEditValue what it held before.</summary>
    public class BaseEdit : TextBox, ISupportInitialize
    {
        object editValue, oldEditValue;
        bool setting;
        RepositoryItem properties;

        public BaseEdit() { }

        protected RepositoryItem BaseProperties => properties ?? (properties = CreateProperties());
        protected virtual RepositoryItem CreateProperties() => new RepositoryItemTextEdit(this);

        public event EventHandler EditValueChanged;

        public object OldEditValue => oldEditValue;
        public bool EnterMoveNextControl { get; set; }

        public virtual object EditValue
        {
            get => editValue;
            set
            {
                if (EditHelper.SameValue(editValue, value) && editValue?.GetType() == value?.GetType()) return;
                oldEditValue = editValue;
                editValue = value;
                setting = true;
                try { base.Text = FormatValue(value); }
                finally { setting = false; }
                OnEditValueChanged(EventArgs.Empty);
            }
        }

        protected virtual string FormatValue(object value) =>
            value == null || value is DBNull ? "" : BaseProperties is RepositoryItemTextEdit t && t.DisplayFormat.FormatType != FormatType.None ? t.DisplayFormat.Format(value) : Convert.ToString(value);

        public override string Text { get => base.Text; set => EditValue = value; }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (setting) return;
            oldEditValue = editValue;
            editValue = ParseText(base.Text);
            OnEditValueChanged(EventArgs.Empty);
        }

        protected virtual object ParseText(string text) => text;
        protected virtual void OnEditValueChanged(EventArgs e) => EditValueChanged?.Invoke(this, e);

        protected override void OnEnter(EventArgs e)
        {
            oldEditValue = editValue;
            base.OnEnter(e);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            EditHelper.EnterMovesNext(this, e, EnterMoveNextControl);
        }

        internal void SetEditing(object old) => SetEditing(old, old);
        internal void SetEditing(object old, object current) { oldEditValue = old; editValue = current; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class TextEdit : BaseEdit
    {
        public RepositoryItemTextEdit Properties => (RepositoryItemTextEdit)BaseProperties;
    }

    /// <summary>Date editor over a text box: typed text is parsed as a date; EditValue is a DateTime or null.</summary>
    public class DateEdit : TextEdit
    {
        public DateEdit()
        {
            var drop = new Button { Dock = DockStyle.Right, Width = 17, TabStop = false, Cursor = Cursors.Default };
            drop.Paint += (s, e) => ControlPaint.DrawComboButton(e.Graphics, drop.ClientRectangle, ButtonState.Normal);
            drop.Click += (s, e) => ShowCalendar();
            Controls.Add(drop);
        }

        void ShowCalendar()
        {
            var calendar = new MonthCalendar { MaxSelectionCount = 1 };
            if (EditValue is DateTime d) calendar.SetDate(d);
            var popup = new ToolStripDropDown { Padding = Padding.Empty };
            popup.Items.Add(new ToolStripControlHost(calendar));
            calendar.DateSelected += (s, e) => { EditValue = e.Start.Date; popup.Close(); };
            popup.Show(this, new Point(0, Height));
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (e.KeyCode == Keys.F4 || (e.Alt && e.KeyCode == Keys.Down)) { ShowCalendar(); e.Handled = true; return; }
            base.OnKeyDown(e);
        }

        protected override RepositoryItem CreateProperties() => new RepositoryItemDateEdit(this);
        public new RepositoryItemDateEdit Properties => (RepositoryItemDateEdit)BaseProperties;

        protected override object ParseText(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d)) return d;
            if (DateTime.TryParseExact(text.Trim(), new[] { "dd/MM/yyyy", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss", "ddMMyyyy" }, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return d;
            return null;
        }

        protected override string FormatValue(object value)
        {
            if (value is string s) value = ParseText(s) ?? s;
            if (value is DateTime d)
                return Properties.DisplayFormat.FormatType != FormatType.None ? Properties.DisplayFormat.Format(d) : d.ToShortDateString();
            return base.FormatValue(value);
        }

        public override object EditValue
        {
            get => base.EditValue;
            set => base.EditValue = value is string s && ParseText(s) is DateTime d ? d : value;
        }
    }

    /// <summary>Drop-down list of Properties.Items over a ComboBox; EditValue is the chosen item or the typed text.</summary>
    public class ComboBoxEdit : ComboBox, ISupportInitialize
    {
        RepositoryItemComboBox properties;
        public ComboBoxEdit() { FormattingEnabled = true; }
        public RepositoryItemComboBox Properties => properties ?? (properties = new RepositoryItemComboBox(this));
        public event EventHandler EditValueChanged;
        public object EditValue
        {
            get => SelectedIndex >= 0 ? SelectedItem : string.IsNullOrEmpty(Text) ? null : Text;
            set
            {
                int i = value == null ? -1 : Items.Cast<object>().ToList().FindIndex(o => EditHelper.SameValue(o, value));
                if (i >= 0 || value == null) SelectedIndex = i;
                if (i < 0) Text = value == null ? "" : value.ToString();
            }
        }
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); EditValueChanged?.Invoke(this, e); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>Look-up over a ComboBox: lists DataSource's rows by DisplayMember, EditValue is the row's ValueMember.</summary>
    public class LookUpEditBase : ComboBox, ISupportInitialize
    {
        object pending;
        bool binding;
        RepositoryItemLookUpEditBase properties;

        public LookUpEditBase() { DropDownStyle = ComboBoxStyle.DropDownList; FormattingEnabled = true; BindingContext = new BindingContext(); }

        protected virtual RepositoryItemLookUpEditBase CreateProperties() => new RepositoryItemLookUpEdit(this);
        protected RepositoryItemLookUpEditBase BaseProperties => properties ?? (properties = CreateProperties());

        public event EventHandler EditValueChanged;
        public bool EnterMoveNextControl { get; set; }

        internal void Rebind()
        {
            var p = BaseProperties;
            binding = true;
            try
            {
                object keep = pending;
                DataSource = null;
                DisplayMember = p.DisplayMember ?? "";
                ValueMember = "";
                if (p.DataSource != null) DataSource = p.DataSource;
                SelectedIndex = -1;
                pending = keep;
                Select(keep);
            }
            finally { binding = false; }
        }

        // The list's position never chooses a row: EditValue stays null until the code or the user sets one,
        // and a bound or refilled list shows that value again.
        protected override bool AllowSelection => false;

        protected override void SetItemsCore(System.Collections.IList value)
        {
            base.SetItemsCore(value);
            bool was = binding;
            binding = true;
            try { Select(pending); } finally { binding = was; }
        }

        object ValueOf(object item)
        {
            var vm = BaseProperties.ValueMember;
            return string.IsNullOrEmpty(vm) ? item : FilterItemOnProperty(item, vm);
        }

        void Select(object value)
        {
            int index = -1;
            if (value != null && !(value is DBNull))
                for (int i = 0; i < Items.Count; i++)
                    if (!(Items[i] is DataRowView drv && (drv.Row.RowState == DataRowState.Deleted || drv.Row.RowState == DataRowState.Detached))
                        && EditHelper.SameValue(ValueOf(Items[i]), value)) { index = i; break; }
            if (SelectedIndex != index) SelectedIndex = index;
        }

        public object EditValue
        {
            get => SelectedIndex >= 0 && !(SelectedItem is DataRowView drv && drv.Row.RowState == DataRowState.Detached) ? ValueOf(SelectedItem) : pending;
            set
            {
                object old = EditValue;
                pending = value;
                bool was = binding;
                binding = true;
                try { Select(value); } finally { binding = was; }
                if (!EditHelper.SameValue(old, value)) EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (binding) return;
            object old = pending;
            pending = SelectedIndex >= 0 ? ValueOf(SelectedItem) : null;
            if (!EditHelper.SameValue(old, pending)) EditValueChanged?.Invoke(this, e);
        }

        protected override void OnKeyDown(KeyEventArgs e) { base.OnKeyDown(e); EditHelper.EnterMovesNext(this, e, EnterMoveNextControl); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class LookUpEdit : LookUpEditBase
    {
        public RepositoryItemLookUpEdit Properties => (RepositoryItemLookUpEdit)BaseProperties;
    }

    public class GridLookUpEdit : LookUpEditBase
    {
        protected override RepositoryItemLookUpEditBase CreateProperties() => new RepositoryItemGridLookUpEdit(this);
        public RepositoryItemGridLookUpEdit Properties => (RepositoryItemGridLookUpEdit)BaseProperties;
    }

    /// <summary>Check box; EditValue is Properties.ValueChecked or ValueUnchecked.</summary>
    public class CheckEdit : CheckBox, ISupportInitialize
    {
        RepositoryItemCheckEdit properties;
        public RepositoryItemCheckEdit Properties => properties ?? (properties = new RepositoryItemCheckEdit(this));
        public event EventHandler EditValueChanged;
        public bool EnterMoveNextControl { get; set; }
        public object EditValue
        {
            get => Checked ? Properties.ValueChecked : Properties.ValueUnchecked;
            set => Checked = EditHelper.SameValue(value, Properties.ValueChecked);
        }
        protected override void OnCheckedChanged(EventArgs e)
        {
            base.OnCheckedChanged(e);
            EditValueChanged?.Invoke(this, e);
        }
        protected override void OnKeyDown(KeyEventArgs e) { base.OnKeyDown(e); EditHelper.EnterMovesNext(this, e, EnterMoveNextControl); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>Radio buttons built from Properties.Items; EditValue (and Text) is the chosen item's Value.</summary>
    public class RadioGroup : Panel, ISupportInitialize
    {
        RepositoryItemRadioGroup properties;
        readonly List<RadioButton> buttons = new List<RadioButton>();
        object editValue;
        bool readOnly, updating;

        public RadioGroup() { TabStop = true; }
        public RepositoryItemRadioGroup Properties => properties ?? (properties = new RepositoryItemRadioGroup(this));
        public event EventHandler SelectedIndexChanged;
        public event EventHandler EditValueChanged;
        public bool EnterMoveNextControl { get; set; }
        public bool ReadOnly { get => readOnly; set { readOnly = value; foreach (var b in buttons) b.AutoCheck = !value; } }

        internal void Rebuild()
        {
            SuspendLayout();
            foreach (var b in buttons) { Controls.Remove(b); b.Dispose(); }
            buttons.Clear();
            int selected = SelectedIndex;
            for (int i = 0; i < Properties.Items.Count; i++)
            {
                int index = i;
                var item = Properties.Items[i];
                var b = new RadioButton { Text = item.Description, AutoSize = false, Enabled = item.Enabled, AutoCheck = !readOnly, Checked = i == selected };
                b.CheckedChanged += (s, e) => { if (b.Checked && !updating) SelectedIndex = index; };
                b.KeyDown += (s, e) => { OnKeyDown(e); EditHelper.EnterMovesNext(this, e, EnterMoveNextControl); };
                buttons.Add(b);
                Controls.Add(b);
            }
            ResumeLayout(false);
            ArrangeButtons();
        }

        void ArrangeButtons()
        {
            int n = buttons.Count;
            if (n == 0) return;
            int cols = Properties.Columns > 0 ? Properties.Columns : Math.Max(1, (int)Math.Ceiling(n / (double)Math.Max(1, ClientSize.Height / 22)));
            int rows = (int)Math.Ceiling(n / (double)cols);
            int h = Math.Max(18, ClientSize.Height / rows);
            var widths = new int[cols];
            for (int i = 0; i < n; i++) widths[i % cols] = Math.Max(widths[i % cols], TextRenderer.MeasureText(buttons[i].Text, buttons[i].Font).Width + 24);
            int total = widths.Sum(), spare = ClientSize.Width - total;
            for (int c = 0; c < cols; c++) widths[c] = spare >= 0 ? widths[c] + spare / cols : widths[c] * ClientSize.Width / total;
            for (int i = 0; i < n; i++)
                buttons[i].Bounds = new Rectangle(widths.Take(i % cols).Sum() + 2, i / cols * h + Math.Max(0, (h - 22) / 2), widths[i % cols] - 4, Math.Min(h, 22));
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); ArrangeButtons(); }

        public int SelectedIndex
        {
            get
            {
                for (int i = 0; i < Properties.Items.Count; i++)
                    if (EditHelper.SameValue(Properties.Items[i].Value, editValue)) return i;
                return -1;
            }
            set
            {
                if (value < -1 || value >= Properties.Items.Count) return;
                EditValue = value < 0 ? null : Properties.Items[value].Value;
            }
        }

        /// <summary>The chosen item's Value; kept even before the items are added.</summary>
        public object EditValue
        {
            get => editValue;
            set
            {
                if (EditHelper.SameValue(editValue, value)) return;
                editValue = value;
                int selected = SelectedIndex;
                updating = true;
                try { for (int i = 0; i < buttons.Count; i++) buttons[i].Checked = i == selected; }
                finally { updating = false; }
                SelectedIndexChanged?.Invoke(this, EventArgs.Empty);
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public override string Text { get => Convert.ToString(editValue); set => EditValue = value; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    using System.Collections.ObjectModel;

    public enum BorderStyles { Default, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003 }
    public enum ButtonPredefines { Glyph, Close, Right, Left, Up, Down, Ellipsis, Combo, OK, Plus, Minus, Redo, Undo, Delete, Search, Clear, DropDown }
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }

    public class EditorButton
    {
        public EditorButton() { }
        public EditorButton(ButtonPredefines kind) { Kind = kind; }
        public ButtonPredefines Kind { get; set; }
    }

    /// <summary>
    /// Buttons added to these collections are only stored, and no editor here draws or handles
    /// them. In DevExpress, each EditorButton in an editor's Buttons collection appears as a button
    /// inside the editor.
    /// </summary>
    public class EditorButtonCollection : List<EditorButton>
    {
    }

    public class RadioGroupItem
    {
        public RadioGroupItem() { }
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public RadioGroupItem(object value, string description, bool enabled) : this(value, description) { Enabled = enabled; }
        public object Value { get; set; }
        public string Description { get; set; }
        public bool Enabled { get; set; } = true;
        public override string ToString() => Description;
    }

    public class RadioGroupItemCollection : Collection<RadioGroupItem>
    {
        readonly Action changed;
        public RadioGroupItemCollection(Action changed) { this.changed = changed; }
        public void AddRange(RadioGroupItem[] items) { foreach (var i in items) Items.Add(i); changed(); }
        protected override void InsertItem(int index, RadioGroupItem item) { base.InsertItem(index, item); changed(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); changed(); }
        protected override void ClearItems() { base.ClearItems(); changed(); }
        protected override void SetItem(int index, RadioGroupItem item) { base.SetItem(index, item); changed(); }
    }

    public class BaseContainerValidateEditorEventArgs : EventArgs
    {
        public BaseContainerValidateEditorEventArgs(object value) { Value = value; }
        public object Value { get; set; }
        public bool Valid { get; set; } = true;
        public string ErrorText { get; set; }
    }
    public delegate void BaseContainerValidateEditorEventHandler(object sender, BaseContainerValidateEditorEventArgs e);

}

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, Numeric, RegEx, Simple }

    public class MaskProperties
    {
        public string EditMask { get; set; } = "";
        public MaskType MaskType { get; set; }
        public bool SaveLiteral { get; set; } = true;
    }

    public class MaskSettings
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public void Set(string name, object value) => values[name] = value;
    }
}

namespace DevExpress.XtraEditors.DXErrorProvider
{
    public class DXErrorProvider : ErrorProvider
    {
    }
}

namespace DevExpress.XtraEditors.Repository
{
    using DevExpress.XtraEditors.Mask;

    /// <summary>Editor settings; those that a WinForms control has are passed on to the owning control.</summary>
    public class RepositoryItem : Component, ISupportInitialize
    {
        bool readOnly;
        public RepositoryItem() : this(null) { }
        public RepositoryItem(Control owner)
        {
            OwnerEdit = owner;
            Appearance = new AppearanceObject(owner);
        }
        public Control OwnerEdit { get; }
        public string Name { get; set; }
        public bool AutoHeight { get; set; } = true;
        public AppearanceObject Appearance { get; }
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        /// <summary>
        /// For a ComboBox owner, read-only is done by disabling the control, so it greys out and
        /// cannot take focus. DevExpress keeps a read-only editor enabled and focusable and only
        /// stops its value from being changed.
        /// </summary>
        public bool ReadOnly
        {
            get => readOnly;
            set
            {
                readOnly = value;
                if (OwnerEdit is TextBoxBase t) t.ReadOnly = value;
                else if (OwnerEdit is ComboBox c) c.Enabled = !value;
                else if (OwnerEdit is CheckBox k) k.AutoCheck = !value;
                else if (OwnerEdit is RadioGroup r) r.ReadOnly = value;
            }
        }
        public event CancelEventHandler Validating
        {
            add { if (OwnerEdit != null) OwnerEdit.Validating += value; }
            remove { if (OwnerEdit != null) OwnerEdit.Validating -= value; }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class RepositoryItemTextEdit : RepositoryItem
    {
        int maxLength;
        public RepositoryItemTextEdit() { }
        public RepositoryItemTextEdit(Control owner) : base(owner) { }
        TextBox Box => OwnerEdit as TextBox;
        public int MaxLength { get => maxLength; set { maxLength = value; if (Box != null) Box.MaxLength = value == 0 ? 32767 : value; } }
        public CharacterCasing CharacterCasing { get => Box?.CharacterCasing ?? CharacterCasing.Normal; set { if (Box != null) Box.CharacterCasing = value; } }
        public bool HideSelection { get => Box?.HideSelection ?? true; set { if (Box != null) Box.HideSelection = value; } }
        /// <summary>
        /// NullText is only stored, and an empty editor shows an empty box, whereas DevExpress
        /// displays NullText when the edit value is null.
        /// </summary>
        public string NullText { get; set; } = "";
        /// <summary>
        /// The mask settings are only held, and typed input is not restricted or reformatted by
        /// them, unlike DevExpress, where Mask controls what the user can type.
        /// </summary>
        public MaskProperties Mask { get; } = new MaskProperties();
        public MaskSettings MaskSettings { get; } = new MaskSettings();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();
    }

    public class RepositoryItemDateEdit : RepositoryItemTextEdit
    {
        RepositoryItemDateEdit calendar;
        public RepositoryItemDateEdit() { }
        public RepositoryItemDateEdit(Control owner) : base(owner) { }
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public RepositoryItemDateEdit CalendarTimeProperties => calendar ?? (calendar = new RepositoryItemDateEdit());
    }

    public class RepositoryItemComboBox : RepositoryItem
    {
        readonly ComboBox box;
        TextEditStyles style;
        public RepositoryItemComboBox(ComboBox owner) : base(owner) { box = owner; }
        public ComboBox.ObjectCollection Items => box.Items;
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public string NullText { get; set; } = "";
        public bool PopupSizeable { get; set; }
        public TextEditStyles TextEditStyle
        {
            get => style;
            set { style = value; box.DropDownStyle = value == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList; }
        }
    }

    public class RepositoryItemLookUpEditBase : RepositoryItem
    {
        object dataSource; string displayMember = "", valueMember = "";
        public RepositoryItemLookUpEditBase(Control owner) : base(owner) { }
        void Changed() => (OwnerEdit as LookUpEditBase)?.Rebind();
        public object DataSource { get => dataSource; set { dataSource = value; Changed(); } }
        public string DisplayMember { get => displayMember; set { displayMember = value ?? ""; Changed(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; Changed(); } }
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
    }

    public class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public RepositoryItemLookUpEdit(Control owner) : base(owner) { }
    }

    public class RepositoryItemGridLookUpEdit : RepositoryItemLookUpEditBase
    {
        public RepositoryItemGridLookUpEdit(Control owner) : base(owner) { }
        /// <summary>
        /// PopupView is only stored, and the drop-down is the ComboBox's plain list of
        /// DisplayMember texts, whereas in DevExpress GridLookUpEdit this view is the grid shown in
        /// the popup.
        /// </summary>
        public XtraGrid.Views.Grid.GridView PopupView { get; set; }
    }

    public class RepositoryItemCheckEdit : RepositoryItem
    {
        public RepositoryItemCheckEdit(CheckBox owner) : base(owner) { }
        public string Caption { get => OwnerEdit.Text; set => OwnerEdit.Text = value; }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
    }

    public class RepositoryItemRadioGroup : RepositoryItem
    {
        int columns;
        public RepositoryItemRadioGroup(RadioGroup owner) : base(owner) { Items = new RadioGroupItemCollection(owner.Rebuild); }
        public RadioGroupItemCollection Items { get; }
        public int Columns { get => columns; set { columns = value; ((RadioGroup)OwnerEdit).Rebuild(); } }
    }

    public class RepositoryItemPageNumberEdit : RepositoryItemTextEdit
    {
        public string LabelFormat { get; set; } = "";
        public PagerOrientation Orientation { get; set; }
    }
}
