// Stand-in for the DevExpress.XtraGrid library (grid control and grid view over a list of records), written from the
// calls the DDE Control program (DDE_Control) makes. Built on DataGridView: setting DataSource to a list of
// records makes one column per public property of the record type, in declaration order (Image properties as image
// columns), and one row per record; row handle i is record i.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class GridControl : DataGridView
    {
        object source;
        internal bool Refreshing;

        public GridControl()
        {
            AutoGenerateColumns = false;
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            RowHeadersVisible = false;
            MultiSelect = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            BackgroundColor = SystemColors.Window;
        }

        public BaseView MainView { get; set; }
        public List<BaseView> ViewCollection { get; } = new List<BaseView>();

        public event EventHandler Load;

        internal IList Records { get { return source as IList; } }

        public new object DataSource
        {
            get { return source; }
            set
            {
                source = value;
                Rows.Clear();
                Columns.Clear();
                var list = Records;
                if (list == null) return;
                Type type = list.GetType().IsArray ? list.GetType().GetElementType() : null;
                foreach (var record in list) if (type == null && record != null) type = record.GetType();
                if (type == null) return;
                foreach (var property in type.GetProperties(BindingFlags.Public | BindingFlags.Instance))
                {
                    DataGridViewColumn column;
                    if (typeof(Image).IsAssignableFrom(property.PropertyType))
                        column = new DataGridViewImageColumn { ImageLayout = DataGridViewImageCellLayout.Zoom };
                    else if (property.PropertyType == typeof(bool))
                        column = new DataGridViewCheckBoxColumn();
                    else
                        column = new DataGridViewTextBoxColumn();
                    if (column is DataGridViewImageColumn) column.DefaultCellStyle.NullValue = null;
                    column.Name = property.Name;
                    column.HeaderText = property.Name;
                    // Columns cannot be sorted in this stub, so a row handle always equals the
                    // record's index. In the library, sorting can make the two differ.
                    column.SortMode = DataGridViewColumnSortMode.NotSortable;
                    column.Tag = property;
                    Columns.Add(column);
                }
                RefreshDataSource();
            }
        }

        // Shows the records' current values.
        public void RefreshDataSource()
        {
            var list = Records;
            Refreshing = true;
            try
            {
                if (list == null || Columns.Count == 0) { Rows.Clear(); return; }
                if (Rows.Count != list.Count)
                {
                    Rows.Clear();
                    if (list.Count > 0) Rows.Add(list.Count);
                }
                for (int r = 0; r < list.Count; r++)
                    foreach (DataGridViewColumn column in Columns)
                        Rows[r].Cells[column.Index].Value = list[r] == null ? null : ((PropertyInfo)column.Tag).GetValue(list[r], null);
            }
            finally { Refreshing = false; }
            Invalidate();
        }

        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            Load?.Invoke(this, EventArgs.Empty);
        }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class OptionsColumn
    {
        readonly DataGridViewColumn column;
        internal OptionsColumn(DataGridViewColumn column) { this.column = column; }
        public bool AllowEdit { get { return !column.ReadOnly; } set { column.ReadOnly = !value; } }
    }

    // A column of the grid, shown through the DataGridView column made for it.
    public class GridColumn
    {
        readonly DataGridViewColumn column;

        internal GridColumn(DataGridViewColumn column)
        {
            this.column = column;
            OptionsColumn = new OptionsColumn(column);
        }

        public OptionsColumn OptionsColumn { get; private set; }
        public bool Visible { get { return column.Visible; } set { column.Visible = value; } }
    }

    public class GridColumnCollection
    {
        readonly DataGridView grid;
        internal GridColumnCollection(DataGridView grid) { this.grid = grid; }
        /// <summary>
        /// Each access makes a new GridColumn, so the same column never yields the same object
        /// twice. The library returns one lasting GridColumn per column, which may be compared by
        /// reference.
        /// </summary>
        public GridColumn this[int index] { get { return new GridColumn(grid.Columns[index]); } }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);

    public class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value)
        {
            RowHandle = rowHandle;
            Column = column;
            Value = value;
        }

        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public object Value { get; private set; }
    }

    public class BaseView : Component, ISupportInitialize
    {
        public string Name { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public delegate void RowStyleEventHandler(object sender, RowStyleEventArgs e);
    public delegate void RowCellStyleEventHandler(object sender, RowCellStyleEventArgs e);

    // Lets a handler colour a row before it is drawn.
    public class RowStyleEventArgs : EventArgs
    {
        public RowStyleEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }

    public class RowCellStyleEventArgs : RowStyleEventArgs
    {
        public RowCellStyleEventArgs(int rowHandle, GridColumn column) : base(rowHandle) { Column = column; }
        public GridColumn Column { get; private set; }
    }

    public class GridOptionsView
    {
        /// <summary>
        /// ShowGroupPanel is only stored. This grid has no group panel whatever its value, though
        /// the library shows one by default.
        /// </summary>
        public bool ShowGroupPanel { get; set; } = true;
    }

    public class GridView : BaseView
    {
        GridControl grid;
        int rowHeight = -1;

        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public GridColumnCollection Columns { get { return new GridColumnCollection(grid); } }

        public event RowStyleEventHandler RowStyle;
        public event RowCellStyleEventHandler RowCellStyle;
        public event CellValueChangedEventHandler CellValueChanged;
        public event KeyEventHandler KeyDown;

        public GridControl GridControl
        {
            get { return grid; }
            set
            {
                grid = value;
                grid.CellFormatting += Format;
                grid.KeyDown += (s, e) => KeyDown?.Invoke(this, e);
                grid.CellValueChanged += (s, e) =>
                {
                    if (!grid.Refreshing && e.RowIndex >= 0)
                        CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(e.RowIndex, Columns[e.ColumnIndex], grid.Rows[e.RowIndex].Cells[e.ColumnIndex].Value));
                };
                grid.RowsAdded += (s, e) => ApplyRowHeight();
            }
        }

        public int RowHeight { get { return rowHeight; } set { rowHeight = value; ApplyRowHeight(); } }

        public int RowCount { get { return grid == null || grid.Records == null ? 0 : grid.Records.Count; } }

        public object GetRow(int rowHandle)
        {
            var list = grid == null ? null : grid.Records;
            return list != null && rowHandle >= 0 && rowHandle < list.Count ? list[rowHandle] : null;
        }

        // The row of the current cell; the first row until the user picks another.
        public object GetFocusedRow()
        {
            return GetRow(grid.CurrentRow != null ? grid.CurrentRow.Index : 0);
        }

        void ApplyRowHeight()
        {
            if (grid == null || rowHeight <= 0) return;
            grid.RowTemplate.Height = rowHeight;
            foreach (DataGridViewRow row in grid.Rows) row.Height = rowHeight;
        }

        void Format(object sender, DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0) return;
            var row = new RowStyleEventArgs(e.RowIndex);
            // RowStyle is raised here once for every cell being formatted, not once per row as in
            // the library, so a handler runs many times for each row.
            RowStyle?.Invoke(this, row);
            var cell = new RowCellStyleEventArgs(e.RowIndex, Columns[e.ColumnIndex]);
            RowCellStyle?.Invoke(this, cell);
            foreach (var a in new[] { row.Appearance, cell.Appearance })
            {
                if (a.Options.UseBackColor) e.CellStyle.BackColor = a.BackColor;
                if (a.Options.UseForeColor) e.CellStyle.ForeColor = a.ForeColor;
                if (a.Options.UseFont) e.CellStyle.Font = a.Font;
            }
        }
    }
}
