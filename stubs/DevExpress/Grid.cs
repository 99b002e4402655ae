// Stands in for DevExpress.XtraGrid (DevExpress WinForms): GridControl shows its DataSource through
// the GridColumns of its GridView in a DataGridView; row handles are positions in the bound list.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    /// <summary>
    /// BeginInit and EndInit do nothing in this stub, so each property set between them takes
    /// effect at once, unlike DevExpress, which holds back layout updates until EndInit.
    /// </summary>
    public class GridControl : Control, ISupportInitialize
    {
        public const int InvalidRowHandle = -2147483648;
        public const int NewItemRowHandle = -2147483647;
        object dataSource;
        BaseView mainView;

        public GridControl()
        {
            Grid = new DataGridView
            {
                Dock = DockStyle.Fill, AutoGenerateColumns = false, SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                MultiSelect = false, AllowUserToAddRows = false, AllowUserToDeleteRows = false, AllowUserToResizeRows = false,
                RowHeadersWidth = 24, BackgroundColor = SystemColors.Window
            };
            Grid.Click += (s, e) => { OnClick(e); (MainView as GridView)?.RaiseClick(e, false); };
            Grid.DoubleClick += (s, e) => { OnDoubleClick(e); (MainView as GridView)?.RaiseClick(e, true); };
            Grid.PreviewKeyDown += (s, e) => OnPreviewKeyDown(e);
            Grid.KeyDown += (s, e) => OnKeyDown(e);
            Grid.KeyUp += (s, e) => OnKeyUp(e);
            Grid.KeyPress += (s, e) => OnKeyPress(e);
            FindBox.TextChanged += (s, e) => Find(FindBox.Text);
            Controls.Add(Grid);
            Controls.Add(FindBox);
        }

        /// <summary>The WinForms grid that shows the rows.</summary>
        public DataGridView Grid { get; }
        /// <summary>Find panel (or auto filter row): keeps the rows whose visible columns contain the typed text.</summary>
        internal TextBox FindBox { get; } = new TextBox { Dock = DockStyle.Top, Visible = false };

        void Find(string text)
        {
            var fields = (mainView as GridView)?.Columns.Where(c => c.Visible).Select(c => c.FieldName) ?? Enumerable.Empty<string>();
            string like = text.Trim().Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]");
            var view = List as DataView;
            if (view != null) fields = fields.Where(view.Table.Columns.Contains);
            string filter = like.Length == 0 ? "" : string.Join(" OR ", fields.Select(f => "CONVERT([" + f + "], 'System.String') LIKE '%" + like + "%'"));
            if (view != null) view.RowFilter = filter;
            else if (dataSource is BindingSource bs && bs.SupportsFiltering) bs.Filter = filter;
        }
        public ViewCollection ViewCollection { get; } = new ViewCollection();
        public EmbeddedNavigator EmbeddedNavigator { get; } = new EmbeddedNavigator();

        public BaseView MainView
        {
            get => mainView;
            set
            {
                mainView = value;
                if (value != null)
                {
                    if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                    value.GridControl = this;
                    if (dataSource != null) Bind(); else (value as GridView)?.LayoutChanged();
                }
            }
        }
        /// <summary>
        /// FocusedView is always the main view in this stub, while in DevExpress it can be a detail
        /// view that holds the focus.
        /// </summary>
        public BaseView FocusedView => mainView;

        public object DataSource { get => dataSource; set { dataSource = value; Bind(); } }

        internal void Bind()
        {
            object source = dataSource;
            string member = source is DataSet ds && ds.Tables.Count > 0 ? ds.Tables[0].TableName : "";
            (mainView as GridView)?.BeforeBind(source, member);
            Grid.DataSource = null;
            Grid.DataMember = member;
            Grid.DataSource = source;
            (mainView as GridView)?.AfterBind();
        }

        internal IList List
        {
            get
            {
                if (dataSource == null) return null;
                string member = Grid.DataMember;
                if (Grid.BindingContext != null && Grid.DataSource != null)
                    try { return ((CurrencyManager)Grid.BindingContext[dataSource, member]).List; } catch (ArgumentException) { }
                return ListBindingHelper.GetList(dataSource, member) as IList;
            }
        }

        public void RefreshDataSource()
        {
            if (Grid.BindingContext != null && Grid.DataSource != null && !(dataSource is IBindingList) && !(dataSource is IListSource) && !(dataSource is BindingSource))
                Bind();
            else
                Grid.Refresh();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class EmbeddedNavigator
    {
        public bool AutoSize { get; set; }
        public Padding Margin { get; set; }
    }

    public class ViewCollection : Collection<BaseView>
    {
        public void AddRange(BaseView[] views) { foreach (var v in views) if (!Contains(v)) Add(v); }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool ReadOnly { get; set; }
    }

    public class OptionsColumnFilter
    {
        public bool AllowFilter { get; set; } = true;
        public DefaultBoolean FilterBySortField { get; set; } = DefaultBoolean.Default;
    }

    public class OptionsColumnEditForm
    {
        public string Caption { get; set; }
        public DefaultBoolean Visible { get; set; } = DefaultBoolean.Default;
    }

    /// <summary>A grid column: which field it shows (FieldName), under which caption; ToString gives the caption.</summary>
    public class GridColumn : Component
    {
        string caption = "", fieldName = "";
        int visibleIndex = -1, width = 75;

        public GridView View { get; internal set; }
        public string Name { get; set; } = "";
        public string Caption { get => caption; set { caption = value ?? ""; Changed(); } }
        public string FieldName { get => fieldName; set { fieldName = value ?? ""; Changed(); } }
        public int Width { get => width; set { width = value; Changed(); } }
        public int MinWidth { get; set; }
        public int VisibleIndex { get => visibleIndex; set { visibleIndex = value; Changed(); } }
        public bool Visible
        {
            get => visibleIndex >= 0;
            set
            {
                if (value == Visible) return;
                visibleIndex = value ? (View?.Columns.Count(c => c.Visible) ?? 0) : -1;
                Changed();
            }
        }
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public OptionsColumnEditForm OptionsEditForm { get; } = new OptionsColumnEditForm();

        void Changed() => View?.LayoutChanged();
        public string GetCaption() => caption.Length > 0 ? caption : fieldName;
        public override string ToString() => GetCaption();
    }

    public class GridColumnCollection : Collection<GridColumn>
    {
        readonly GridView view;
        public GridColumnCollection(GridView view) { this.view = view; }

        /// <summary>The column that shows the given field.</summary>
        public GridColumn this[string fieldName] => this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));

        public void AddRange(GridColumn[] columns)
        {
            foreach (var c in columns) { c.View = view; Items.Add(c); }
            view.LayoutChanged();
        }

        protected override void InsertItem(int index, GridColumn item) { item.View = view; base.InsertItem(index, item); view.LayoutChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); view.LayoutChanged(); }
        protected override void ClearItems() { base.ClearItems(); view.LayoutChanged(); }
        protected override void SetItem(int index, GridColumn item) { item.View = view; base.SetItem(index, item); view.LayoutChanged(); }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ScrollVisibility { Never, Auto, Always }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }

    public class BaseView : Component, ISupportInitialize
    {
        GridControl grid;
        public GridControl GridControl
        {
            get => grid;
            set
            {
                if (grid == value) return;
                grid = value;
                if (value != null && value.MainView != this && value.MainView == null) value.MainView = this;
                OnGridControlChanged();
            }
        }
        protected virtual void OnGridControlChanged() { }
        public string Name { get; set; } = "";
        public string ViewCaption { get; set; } = "";
        public int DetailHeight { get; set; }
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        internal void RaiseClick(EventArgs e, bool twice) { if (twice) DoubleClick?.Invoke(this, e); else Click?.Invoke(this, e); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class ColumnView : BaseView
    {
    }

    public class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object Value { get; }
    }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);

    public class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle) { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; }
        public int FocusedRowHandle { get; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);

    public class RowObjectEventArgs : EventArgs
    {
        public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
        public int RowHandle { get; }
        public object Row { get; }
    }
    public delegate void RowObjectEventHandler(object sender, RowObjectEventArgs e);

    public class ValidateRowEventArgs : RowObjectEventArgs
    {
        public ValidateRowEventArgs(int rowHandle, object row) : base(rowHandle, row) { }
        public bool Valid { get; set; } = true;
        public string ErrorText { get; set; }
    }
    public delegate void ValidateRowEventHandler(object sender, ValidateRowEventArgs e);

}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }
    public enum GridEditingMode { Default, Inplace, EditForm, EditFormInplace, EditFormInplaceHideCurrentRow }
    public enum EditFormModifiedAction { Default, Save, Cancel, Nothing }
    public enum EditFormBindingMode { Default, Direct, Cached }

    /// <summary>
    /// Of these options, GridView here reads only Editable, ReadOnly and AllowAddRows. EditingMode,
    /// EditorShowMode and AutoSelectAllInEditor are kept but ignored, so an EditForm mode still
    /// edits cells inline, unlike DevExpress, which opens an edit form.
    /// </summary>
    public class GridOptionsBehavior
    {
        public DefaultBoolean AllowAddRows { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean AllowDeleteRows { get; set; } = DefaultBoolean.Default;
        public bool AutoSelectAllInEditor { get; set; } = true;
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public GridEditingMode EditingMode { get; set; }
        public EditorShowMode EditorShowMode { get; set; }
    }
    public class GridOptionsCustomization
    {
        public bool AllowRowSizing { get; set; }
    }
    public class GridOptionsDetail
    {
        public bool AllowOnlyOneMasterRowExpanded { get; set; }
        public bool EnableMasterViewMode { get; set; } = true;
    }
    /// <summary>
    /// Every option here is stored but never read in this stub: no edit form is shown, whatever
    /// ShowOnDoubleClick, ShowOnEnterKey or ShowOnF2Key hold.
    /// </summary>
    public class GridOptionsEditForm
    {
        public EditFormModifiedAction ActionOnModifiedRowChange { get; set; }
        public EditFormBindingMode BindingMode { get; set; }
        public int PopupEditFormWidth { get; set; }
        public DefaultBoolean ShowOnDoubleClick { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowOnEnterKey { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowOnF2Key { get; set; }
        public DefaultBoolean ShowUpdateCancelPanel { get; set; } = DefaultBoolean.Default;
    }
    public class GridOptionsFilter
    {
        public bool FilterEditorUseMenuForOperandsAndOperators { get; set; } = true;
    }
    public class GridOptionsFind
    {
        public bool AlwaysVisible { get; set; }
    }
    public class GridOptionsLayoutColumns
    {
        public bool AddNewColumns { get; set; } = true;
        public bool RemoveOldColumns { get; set; } = true;
    }
    public class GridOptionsLayout
    {
        public GridOptionsLayoutColumns Columns { get; } = new GridOptionsLayoutColumns();
    }
    public class GridOptionsPrint
    {
        public bool PrintFooter { get; set; } = true;
        public bool PrintGroupFooter { get; set; } = true;
    }
    /// <summary>
    /// Only MultiSelect is read in this stub. CheckBoxRowSelect adds no check box column here,
    /// unlike DevExpress, and EnableAppearanceFocusedCell changes nothing.
    /// </summary>
    public class GridOptionsSelection
    {
        public string CheckBoxSelectorField { get; set; } = "";
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public bool MultiSelect { get; set; }
        public GridMultiSelectMode MultiSelectMode { get; set; }
        public DefaultBoolean ShowCheckBoxSelectorInColumnHeader { get; set; } = DefaultBoolean.Default;
    }
    /// <summary>
    /// ApplyOptions reads only ColumnAutoWidth, RowAutoHeight and ShowAutoFilterRow.
    /// ShowGroupPanel, ShowViewCaption and ShowFilterPanelMode are kept but unused, so no group
    /// panel, view caption or filter panel is ever shown, unlike DevExpress.
    /// </summary>
    public class GridOptionsView
    {
        public bool ColumnAutoWidth { get; set; } = true;
        public bool RowAutoHeight { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowViewCaption { get; set; }
    }

    /// <summary>The rows of the grid's data source shown through the view's columns; events come from the DataGridView.</summary>
    public class GridView : ColumnView
    {
        DataGridView dgv;
        bool autoColumns, inEvent, rebuilding;
        int lastFocused = GridControl.InvalidRowHandle, dirtyRow = -1;
        object selected;
        TextEdit activeEditor;
        Control editingControl;

        public GridView() { Columns = new GridColumnCollection(this); }
        public GridView(GridControl grid) : this() { GridControl = grid; }

        public GridColumnCollection Columns { get; }
        public GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridOptionsEditForm OptionsEditForm { get; } = new GridOptionsEditForm();
        public GridOptionsFilter OptionsFilter { get; } = new GridOptionsFilter();
        public GridOptionsFind OptionsFind { get; } = new GridOptionsFind();
        public GridOptionsLayout OptionsLayout { get; } = new GridOptionsLayout();
        public GridOptionsPrint OptionsPrint { get; } = new GridOptionsPrint();
        public GridOptionsSelection OptionsSelection { get; } = new GridOptionsSelection();
        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public int FixedLineWidth { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public ScrollVisibility VertScrollVisibility { get; set; }

        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event InitNewRowEventHandler InitNewRow;
        public event RowClickEventHandler RowClick;
        public event RowCellClickEventHandler RowCellClick;
        public event DevExpress.Data.SelectionChangedEventHandler SelectionChanged;
        public event BaseContainerValidateEditorEventHandler ValidatingEditor;
        public event ValidateRowEventHandler ValidateRow;
        public event RowObjectEventHandler RowUpdated;

        protected override void OnGridControlChanged()
        {
            if (dgv != null || GridControl == null) return;
            dgv = GridControl.Grid;
            dgv.CurrentCellChanged += (s, e) => CheckFocusedRow();
            // While a focused row is being removed the DataGridView focuses rows by their old places, past the
            // list's end or on the row after the one it then focuses: once it is removed, the focused row is told.
            dgv.SelectionChanged += (s, e) => { if (!rebuilding && FocusedRowHandle < RowCount) RaiseSelectionChanged(); };
            dgv.RowsRemoved += (s, e) => { CheckFocusedRow(); if (!rebuilding && ValidRow(FocusedRowHandle) && GetRow(FocusedRowHandle) != selected) RaiseSelectionChanged(); };
            dgv.CellMouseClick += (s, e) => OnCellMouse(e, 1);
            dgv.CellMouseDoubleClick += (s, e) => OnCellMouse(e, 2);
            dgv.CellBeginEdit += OnCellBeginEdit;
            dgv.EditingControlShowing += OnEditingControlShowing;
            dgv.CellEndEdit += (s, e) => { if (editingControl != null) editingControl.TextChanged -= OnEditingTextChanged; editingControl = null; activeEditor = null; };
            dgv.CellValidating += OnCellValidating;
            dgv.CellValueChanged += (s, e) =>
            {
                if (rebuilding || e.RowIndex < 0 || e.ColumnIndex < 0) return;
                dirtyRow = e.RowIndex;
                var col = dgv.Columns[e.ColumnIndex].Tag as GridColumn;
                Raise(() => CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(e.RowIndex, col, dgv.Rows[e.RowIndex].Cells[e.ColumnIndex].Value)));
            };
            dgv.UserAddedRow += (s, e) =>
            {
                int h = dgv.CurrentCell?.RowIndex ?? e.Row.Index - 1;
                dirtyRow = h;
                Raise(() => InitNewRow?.Invoke(this, new InitNewRowEventArgs(h)));
            };
            dgv.DataBindingComplete += (s, e) => { if (GridControl.MainView == this) ApplyOptions(); };
            dgv.Enter += (s, e) => { if (GridControl.MainView == this) ApplyOptions(); };
            dgv.DataError += (s, e) => { e.ThrowException = false; dgv.Rows[e.RowIndex].ErrorText = e.Exception?.Message; };
        }

        void RaiseSelectionChanged() => Raise(() => { selected = GetRow(FocusedRowHandle); SelectionChanged?.Invoke(this, new DevExpress.Data.SelectionChangedEventArgs(CollectionChangeAction.Refresh, -1)); });

        void Raise(Action a)
        {
            bool was = inEvent;
            inEvent = true;
            try { a(); } finally { inEvent = was; }
        }

        void CheckFocusedRow()
        {
            if (rebuilding) return;
            int h = FocusedRowHandle;
            if (h == lastFocused) return;
            int prev = lastFocused;
            if (prev >= 0 && prev == dirtyRow && !ValidateDirtyRow()) return;
            lastFocused = h;
            Raise(() => FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, h)));
        }

        /// <summary>Raises ValidateRow then RowUpdated for the row left after a change; an invalid row takes the focus back.</summary>
        bool ValidateDirtyRow()
        {
            int row = dirtyRow;
            var args = new ValidateRowEventArgs(row, GetRow(row));
            Raise(() => ValidateRow?.Invoke(this, args));
            // An invalid row only gets its ErrorText set and the focus put back on it. DevExpress
            // by default also shows a message box with the error text.
            if (row < dgv.Rows.Count) dgv.Rows[row].ErrorText = args.Valid ? "" : args.ErrorText ?? "";
            if (!args.Valid)
            {
                dgv.BeginInvoke((Action)(() => FocusedRowHandle = row));
                return false;
            }
            dirtyRow = -1;
            Raise(() => RowUpdated?.Invoke(this, new RowObjectEventArgs(row, GetRow(row))));
            return true;
        }

        void OnCellMouse(DataGridViewCellMouseEventArgs e, int clicks)
        {
            if (e.RowIndex < 0) return;
            var me = new MouseEventArgs(e.Button, clicks, e.X, e.Y, 0);
            var col = e.ColumnIndex >= 0 ? dgv.Columns[e.ColumnIndex].Tag as GridColumn : null;
            Raise(() =>
            {
                RowClick?.Invoke(this, new RowClickEventArgs(me, e.RowIndex));
                if (col != null) RowCellClick?.Invoke(this, new RowCellClickEventArgs(me, e.RowIndex, col, GetRowCellValue(e.RowIndex, col)));
            });
        }

        void OnCellBeginEdit(object sender, DataGridViewCellCancelEventArgs e)
        {
            var col = dgv.Columns[e.ColumnIndex].Tag as GridColumn;
            if (!OptionsBehavior.Editable || OptionsBehavior.ReadOnly || (col != null && (!col.OptionsColumn.AllowEdit || col.OptionsColumn.ReadOnly)))
            {
                e.Cancel = true;
                return;
            }
            // The active editor is a TextEdit for every column, boolean check box columns
            // included, while DevExpress gives a CheckEdit for a bool column's default editor.
            activeEditor = new TextEdit();
            activeEditor.SetEditing(dgv.Rows[e.RowIndex].Cells[e.ColumnIndex].Value);
        }

        void OnEditingControlShowing(object sender, DataGridViewEditingControlShowingEventArgs e)
        {
            if (editingControl != null) editingControl.TextChanged -= OnEditingTextChanged;
            editingControl = e.Control;
            editingControl.TextChanged += OnEditingTextChanged;
        }

        void OnEditingTextChanged(object sender, EventArgs e)
        {
            var cell = dgv.CurrentCell;
            if (cell == null) return;
            activeEditor?.SetEditing(activeEditor.OldEditValue, editingControl.Text);
            Raise(() => CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(cell.RowIndex, FocusedColumn, editingControl.Text)));
        }

        void OnCellValidating(object sender, DataGridViewCellValidatingEventArgs e)
        {
            if (ValidatingEditor == null || activeEditor == null || EditHelperGrid.Same(activeEditor.OldEditValue, e.FormattedValue)) return;
            var args = new BaseContainerValidateEditorEventArgs(e.FormattedValue);
            Raise(() => ValidatingEditor(this, args));
            dgv.Rows[e.RowIndex].Cells[e.ColumnIndex].ErrorText = args.Valid ? "" : args.ErrorText ?? "";
            if (!args.Valid) e.Cancel = true;
            else if (!Equals(args.Value, e.FormattedValue) && editingControl != null) editingControl.Text = Convert.ToString(args.Value);
        }

        internal Type FieldType(string field)
        {
            var list = GridControl?.List;
            if (list is ITypedList typed) return typed.GetItemProperties(null)?.Find(field, true)?.PropertyType;
            return list != null && list.Count > 0 ? TypeDescriptor.GetProperties(list[0]).Find(field, true)?.PropertyType : null;
        }

        internal void BeforeBind(object source, string member)
        {
            rebuilding = true;
            if (Columns.Count == 0 || autoColumns)
            {
                var fresh = ItemProperties(source, member).Where(p => !typeof(IList).IsAssignableFrom(p.PropertyType) || p.PropertyType == typeof(byte[]))
                    .Select((p, i) => new GridColumn { FieldName = p.Name, Caption = p.Name, Name = "col" + p.Name, VisibleIndex = i }).ToArray();
                if (fresh.Length > 0)
                {
                    Columns.Clear();
                    Columns.AddRange(fresh);
                    autoColumns = true;
                }
            }
        }

        static IEnumerable<PropertyDescriptor> ItemProperties(object source, string member)
        {
            var list = source == null ? null : ListBindingHelper.GetList(source, member);
            if (list is ITypedList typed) return typed.GetItemProperties(null).Cast<PropertyDescriptor>();
            var itemType = list?.GetType().GetInterfaces().FirstOrDefault(i => i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IList<>))?.GetGenericArguments()[0];
            if (itemType != null) return TypeDescriptor.GetProperties(itemType).Cast<PropertyDescriptor>();
            return list is IList l && l.Count > 0 ? TypeDescriptor.GetProperties(l[0]).Cast<PropertyDescriptor>() : Enumerable.Empty<PropertyDescriptor>();
        }

        internal void AfterBind()
        {
            rebuilding = false;
            LayoutChanged();
            lastFocused = GridControl.InvalidRowHandle;
            CheckFocusedRow();
            if (ValidRow(FocusedRowHandle)) RaiseSelectionChanged();
        }

        /// <summary>Makes the DataGridView's columns from the visible GridColumns and applies the options.</summary>
        internal void LayoutChanged()
        {
            if (dgv == null || GridControl.MainView != this) return;
            bool was = rebuilding;
            rebuilding = true;
            try
            {
                var visible = Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToList();
                bool same = dgv.Columns.Count == visible.Count && visible.Select((c, i) => dgv.Columns[i].Tag == c).All(b => b);
                if (!same)
                {
                    dgv.Columns.Clear();
                    foreach (var c in visible)
                    {
                        var type = FieldType(c.FieldName);
                        DataGridViewColumn dc = type == typeof(bool) ? new DataGridViewCheckBoxColumn() : (DataGridViewColumn)new DataGridViewTextBoxColumn();
                        dc.Tag = c;
                        dc.Name = string.IsNullOrEmpty(c.Name) ? c.FieldName : c.Name;
                        dc.DataPropertyName = c.FieldName;
                        dgv.Columns.Add(dc);
                    }
                }
                foreach (DataGridViewColumn dc in dgv.Columns)
                {
                    var c = (GridColumn)dc.Tag;
                    dc.HeaderText = c.GetCaption();
                    dc.FillWeight = Math.Max(1, c.Width);
                    dc.Width = Math.Max(5, c.Width);
                    dc.MinimumWidth = Math.Max(2, c.MinWidth);
                    dc.ReadOnly = !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly;
                    var f = c.DisplayFormat.FormatString;
                    // A format string that holds "{" without starting with "{0:" gives no format
                    // at all here, while DevExpress applies composite format strings such as "{0}
                    // kg".
                    if (!string.IsNullOrEmpty(f)) dc.DefaultCellStyle.Format = f.StartsWith("{0:") ? f.Substring(3, f.Length - 4) : f.Contains("{") ? "" : f;
                    else if (FieldType(c.FieldName) == typeof(DateTime)) dc.DefaultCellStyle.Format = "d";
                }
                ApplyOptions();
            }
            finally { rebuilding = was; }
        }

        void ApplyOptions()
        {
            var fill = OptionsView.ColumnAutoWidth ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            if (dgv.AutoSizeColumnsMode != fill) dgv.AutoSizeColumnsMode = fill;
            bool readOnly = !OptionsBehavior.Editable || OptionsBehavior.ReadOnly;
            if (dgv.ReadOnly != readOnly) dgv.ReadOnly = readOnly;
            bool add = !readOnly && OptionsBehavior.AllowAddRows == DefaultBoolean.True;
            if (dgv.AllowUserToAddRows != add) dgv.AllowUserToAddRows = add;
            // AllowDeleteRows enables the navigator's Delete button: the Delete key deletes no row by itself.
            if (dgv.MultiSelect != OptionsSelection.MultiSelect) dgv.MultiSelect = OptionsSelection.MultiSelect;
            GridControl.FindBox.Visible = OptionsFind.AlwaysVisible || OptionsView.ShowAutoFilterRow;
            var rows = OptionsView.RowAutoHeight ? DataGridViewAutoSizeRowsMode.AllCells : DataGridViewAutoSizeRowsMode.None;
            if (dgv.AutoSizeRowsMode != rows) dgv.AutoSizeRowsMode = rows;
        }

        IList List => GridControl?.List;
        bool ValidRow(int h) => h >= 0 && List != null && h < List.Count;

        /// <summary>
        /// RowCount and DataRowCount both give the bound list's count here, since this stub has no
        /// grouping. In DevExpress, RowCount also counts group rows.
        /// </summary>
        public int RowCount => List?.Count ?? 0;
        public int DataRowCount => RowCount;
        public BaseEdit ActiveEditor => activeEditor;

        public int FocusedRowHandle
        {
            get
            {
                var cell = dgv?.CurrentCell;
                if (cell != null) return dgv.Rows[cell.RowIndex].IsNewRow ? GridControl.NewItemRowHandle : cell.RowIndex;
                return RowCount > 0 && (dgv == null || dgv.Rows.Count == 0) ? 0 : GridControl.InvalidRowHandle;
            }
            set
            {
                // Negative handles are ignored, NewItemRowHandle among them, so this setter cannot
                // move the focus to the new item row, unlike DevExpress.
                if (dgv == null || value < 0 || value >= dgv.Rows.Count) return;
                int col = dgv.CurrentCell?.ColumnIndex ?? dgv.Columns.Cast<DataGridViewColumn>().FirstOrDefault(c => c.Visible)?.Index ?? -1;
                if (col < 0) return;
                dgv.CurrentCell = dgv.Rows[value].Cells[col];
                if (!dgv.MultiSelect) { dgv.ClearSelection(); dgv.Rows[value].Selected = true; }
                CheckFocusedRow();
            }
        }

        public GridColumn FocusedColumn
        {
            get => dgv?.CurrentCell != null ? dgv.Columns[dgv.CurrentCell.ColumnIndex].Tag as GridColumn : null;
            set
            {
                if (dgv?.CurrentCell == null || value == null) return;
                var dc = dgv.Columns.Cast<DataGridViewColumn>().FirstOrDefault(c => c.Tag == value);
                if (dc != null) dgv.CurrentCell = dgv.Rows[dgv.CurrentCell.RowIndex].Cells[dc.Index];
            }
        }

        public object GetRow(int rowHandle) => ValidRow(rowHandle) ? List[rowHandle] : null;
        public DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as DataRowView)?.Row ?? GetRow(rowHandle) as DataRow;

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            var item = GetRow(rowHandle);
            if (item == null || string.IsNullOrEmpty(fieldName)) return null;
            if (item is DataRowView drv)
                return drv.Row.Table.Columns.Contains(fieldName) ? drv[fieldName] : null;
            return TypeDescriptor.GetProperties(item).Find(fieldName, true)?.GetValue(item);
        }
        public object GetRowCellValue(int rowHandle, GridColumn column) => column == null ? null : GetRowCellValue(rowHandle, column.FieldName);
        public object GetFocusedRowCellValue(string fieldName) => GetRowCellValue(FocusedRowHandle, fieldName);
        public object GetFocusedRowCellValue(GridColumn column) => GetRowCellValue(FocusedRowHandle, column);

        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            if (column == null) return "";
            return column.DisplayFormat.Format(GetRowCellValue(rowHandle, column));
        }

        /// <summary>Writes the value into the bound row; a changed value raises CellValueChanged for the field's column.</summary>
        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var item = GetRow(rowHandle);
            if (item == null) return;
            object old = GetRowCellValue(rowHandle, fieldName);
            if (item is DataRowView drv)
            {
                if (!drv.Row.Table.Columns.Contains(fieldName)) return;
                var dc = drv.Row.Table.Columns[fieldName];
                drv[fieldName] = value == null || (value is string s && s.Length == 0 && dc.DataType != typeof(string)) ? DBNull.Value : value;
            }
            else
            {
                var p = TypeDescriptor.GetProperties(item).Find(fieldName, true);
                if (p == null || p.IsReadOnly) return;
                p.SetValue(item, value);
            }
            if (Convert.ToString(old) == Convert.ToString(GetRowCellValue(rowHandle, fieldName))) return;
            dirtyRow = rowHandle;
            if (dgv != null && rowHandle < dgv.Rows.Count) dgv.InvalidateRow(rowHandle);
            var col = Columns[fieldName];
            if (col != null) Raise(() => CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, col, value)));
        }
        public void SetRowCellValue(int rowHandle, GridColumn column, object value) { if (column != null) SetRowCellValue(rowHandle, column.FieldName, value); }

        /// <summary>What lies under a point of the grid control: InRow for a data row's cells or indicator.</summary>
        public DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo CalcHitInfo(Point pt)
        {
            var hit = dgv?.HitTest(pt.X - dgv.Left, pt.Y - dgv.Top);
            return new DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo { InRow = hit != null && ValidRow(hit.RowIndex) };
        }

        public int[] GetSelectedRows()
        {
            if (dgv == null) return RowCount > 0 ? new[] { 0 } : new int[0];
            var rows = dgv.SelectedRows.Cast<DataGridViewRow>().Where(r => !r.IsNewRow).Select(r => r.Index)
                .Concat(dgv.SelectedCells.Cast<DataGridViewCell>().Select(c => c.RowIndex)).Distinct().Where(ValidRow).OrderBy(i => i).ToArray();
            if (rows.Length == 0 && ValidRow(FocusedRowHandle)) rows = new[] { FocusedRowHandle };
            return rows;
        }

        public void DeleteRow(int rowHandle)
        {
            var item = GetRow(rowHandle);
            if (item is DataRowView drv) drv.Delete();
            else if (item != null && !List.IsFixedSize && !List.IsReadOnly) List.RemoveAt(rowHandle);
            CheckFocusedRow();
        }

        public bool IsNewItemRow(int rowHandle) =>
            rowHandle == GridControl.NewItemRowHandle
            || (dgv != null && rowHandle >= 0 && rowHandle < dgv.Rows.Count && dgv.Rows[rowHandle].IsNewRow)
            || (GetRow(rowHandle) as DataRowView)?.IsNew == true;

        public void RefreshRow(int rowHandle) { if (dgv != null && rowHandle >= 0 && rowHandle < dgv.Rows.Count) dgv.InvalidateRow(rowHandle); }

        public void CloseEditor()
        {
            if (dgv != null && !inEvent && dgv.IsCurrentCellInEditMode) dgv.EndEdit();
        }

        public bool UpdateCurrentRow()
        {
            CloseEditor();
            if (inEvent || GridControl?.DataSource == null || dgv?.BindingContext == null) return true;
            try
            {
                ((CurrencyManager)dgv.BindingContext[dgv.DataSource, dgv.DataMember]).EndCurrentEdit();
                return true;
            }
            catch (Exception) { return false; }
        }
        /// <summary>Previews the rows as the grid shows them (filter and order included), one line per row, on
        /// A4 pages; its button prints them where a printer is set up.</summary>
        public void ShowPrintPreview()
        {
            var cols = Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToList();
            var font = GridControl?.Font ?? Control.DefaultFont;
            var flow = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false };
            int row = 0;
            do
            {
                var page = new Bitmap(827, 1169);
                using (var g = Graphics.FromImage(page)) { g.Clear(Color.White); row = DrawPage(g, new Rectangle(60, 60, 707, 1049), cols, row, font); }
                flow.Controls.Add(new PictureBox { Image = page, SizeMode = PictureBoxSizeMode.AutoSize, BorderStyle = BorderStyle.FixedSingle });
            } while (row < RowCount);
            var print = new Button { Text = "Imprimir", Dock = DockStyle.Top };
            print.Click += (s, e) =>
            {
                var doc = new PrintDocument { DocumentName = ViewCaption };
                if (!doc.PrinterSettings.IsValid) return;
                int next = 0;
                doc.PrintPage += (s2, e2) => { next = DrawPage(e2.Graphics, e2.MarginBounds, cols, next, font); e2.HasMorePages = next < RowCount; };
                doc.Print();
            };
            using (var form = new Form { Text = ViewCaption, Size = new Size(880, Math.Min(900, Screen.PrimaryScreen.WorkingArea.Height)), StartPosition = FormStartPosition.CenterScreen })
            {
                form.Controls.Add(flow);
                form.Controls.Add(print);
                form.ShowDialog(GridControl?.FindForm());
            }
        }

        int DrawPage(Graphics g, Rectangle bounds, List<GridColumn> cols, int row, Font font)
        {
            float y = bounds.Top, w = bounds.Width / (float)Math.Max(1, cols.Count), h = font.GetHeight(g) + 4;
            void Line(Func<GridColumn, string> text, Font f)
            {
                for (int i = 0; i < cols.Count; i++)
                    g.DrawString(text(cols[i]), f, Brushes.Black, new RectangleF(bounds.Left + i * w, y, w - 4, h));
                y += h;
            }
            using (var bold = new Font(font, FontStyle.Bold)) Line(c => c.GetCaption(), bold);
            for (; row < RowCount && y + h <= bounds.Bottom; row++) { int r = row; Line(c => GetRowCellDisplayText(r, c), font); }
            return row;
        }

    }

    static class EditHelperGrid
    {
        internal static bool Same(object a, object b) => Convert.ToString(a) == Convert.ToString(b);
    }

    public class InitNewRowEventArgs : EventArgs
    {
        public InitNewRowEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; }
    }
    public delegate void InitNewRowEventHandler(object sender, InitNewRowEventArgs e);

    public class RowClickEventArgs : MouseEventArgs
    {
        public RowClickEventArgs(MouseEventArgs me, int rowHandle) : base(me.Button, me.Clicks, me.X, me.Y, me.Delta) { RowHandle = rowHandle; }
        public int RowHandle { get; }
    }
    public delegate void RowClickEventHandler(object sender, RowClickEventArgs e);

    public class RowCellClickEventArgs : MouseEventArgs
    {
        public RowCellClickEventArgs(MouseEventArgs me, int rowHandle, GridColumn column, object cellValue) : base(me.Button, me.Clicks, me.X, me.Y, me.Delta)
        {
            RowHandle = rowHandle; Column = column; CellValue = cellValue;
        }
        public int RowHandle { get; }
        public GridColumn Column { get; }
        public object CellValue { get; }
    }
    public delegate void RowCellClickEventHandler(object sender, RowCellClickEventArgs e);
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    /// <summary>
    /// Only InRow is set in this stub, while DevExpress's GridHitInfo also reports the column, the
    /// row handle and the kind of element hit.
    /// </summary>
    public class GridHitInfo
    {
        public bool InRow { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Layout
{
    public class LayoutView : ColumnView
    {
    }
}

namespace DevExpress.XtraGrid.Appearance
{
    public class GridColumnAppearances
    {
    }
}
