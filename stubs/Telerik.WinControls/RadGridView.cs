// Stand-in for Telerik UI for WinForms: RadGridView on a DataGridView. Cell values, given by code or
// typed by the user, take the type of their column's DataType.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public class GridViewDataColumn
    {
        internal readonly DataGridViewColumn Column = new DataGridViewTextBoxColumn { SortMode = DataGridViewColumnSortMode.Automatic };

        public string Name { get => Column.Name; set => Column.Name = value; }

        public string HeaderText { get => Column.HeaderText; set => Column.HeaderText = value; }

        public int Width { get => Column.Width; set => Column.Width = value; }

        public bool ReadOnly { get => Column.ReadOnly; set => Column.ReadOnly = value; }

        public Type DataType { get => Column.ValueType; set => Column.ValueType = value; }
    }

    public class GridViewTextBoxColumn : GridViewDataColumn
    {
        public GridViewTextBoxColumn() => DataType = typeof(string);
    }

    /// <summary>A number column; numbers typed or set outside Minimum..Maximum are brought into it.</summary>
    public class GridViewDecimalColumn : GridViewDataColumn
    {
        public GridViewDecimalColumn() => DataType = typeof(decimal);

        public decimal Minimum { get; set; } = decimal.MinValue;

        public decimal Maximum { get; set; } = decimal.MaxValue;
    }

    public class GridViewColumnCollection : Collection<GridViewDataColumn>
    {
        private readonly DataGridView grid;

        internal GridViewColumnCollection(DataGridView grid) => this.grid = grid;

        public void AddRange(params GridViewDataColumn[] columns)
        {
            foreach (GridViewDataColumn column in columns) Add(column);
        }

        protected override void InsertItem(int index, GridViewDataColumn item)
        {
            base.InsertItem(index, item);
            grid.Columns.Insert(index, item.Column);
        }

        /// <summary>The value in the column's type, kept within a number column's range.</summary>
        internal object Convert(int column, object value)
        {
            GridViewDataColumn col = this[column];
            if (value == null || value is DBNull || col.DataType == null) return value;
            if (col is GridViewDecimalColumn range && value is IConvertible)
                value = Math.Max(range.Minimum, Math.Min(range.Maximum, System.Convert.ToDecimal(value, CultureInfo.CurrentCulture)));
            return System.Convert.ChangeType(value, col.DataType, CultureInfo.CurrentCulture);
        }
    }

    public class GridViewCellInfo
    {
        private readonly DataGridViewCell cell;
        private readonly GridViewColumnCollection columns;

        internal GridViewCellInfo(DataGridViewCell cell, GridViewColumnCollection columns)
        {
            this.cell = cell;
            this.columns = columns;
        }

        public object Value { get => cell.Value; set => cell.Value = columns.Convert(cell.ColumnIndex, value); }
    }

    public class GridViewRowInfo
    {
        internal GridViewRowInfo(DataGridViewRow row, GridViewColumnCollection columns) =>
            Cells = row.Cells.Cast<DataGridViewCell>().Select(cell => new GridViewCellInfo(cell, columns)).ToList();

        public IList<GridViewCellInfo> Cells { get; }
    }

    public class GridViewRowCollection : IEnumerable<GridViewRowInfo>
    {
        private readonly DataGridView grid;
        private readonly GridViewColumnCollection columns;

        internal GridViewRowCollection(DataGridView grid, GridViewColumnCollection columns)
        {
            this.grid = grid;
            this.columns = columns;
        }

        public int Count => Enumerable.Count(this);

        public GridViewRowInfo Add(params object[] values)
        {
            int index = grid.Rows.Add(values.Select((value, column) => columns.Convert(column, value)).ToArray());
            return new GridViewRowInfo(grid.Rows[index], columns);
        }

        public void Clear() => grid.Rows.Clear();

        public IEnumerator<GridViewRowInfo> GetEnumerator() =>
            grid.Rows.Cast<DataGridViewRow>().Where(row => !row.IsNewRow).Select(row => new GridViewRowInfo(row, columns)).GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class TableViewDefinition
    {
    }

    public enum GridViewSelectionMode { FullRowSelect, CellSelect }

    public enum GridViewAutoSizeColumnsMode { None, Fill }

    [Flags]
    public enum BestFitColumnMode { None = 0, HeaderCells = 1, DataCells = 2, DisplayedDataCells = 4, DisplayedCells = 8, SummaryRowCells = 16, FilterCells = 32, SystemCells = 64, AllCells = 127 }

    /// <summary>Settings of the grid's rows and columns, passed on to the DataGridView.</summary>
    public class GridViewTemplate : ISupportInitialize
    {
        private readonly DataGridView grid;

        internal GridViewTemplate(DataGridView grid)
        {
            this.grid = grid;
            Columns = new GridViewColumnCollection(grid);
        }

        public GridViewColumnCollection Columns { get; }

        public bool AllowAddNewRow { get => grid.AllowUserToAddRows; set => grid.AllowUserToAddRows = value; }

        public bool AllowColumnReorder { get => grid.AllowUserToOrderColumns; set => grid.AllowUserToOrderColumns = value; }

        public bool AllowColumnResize { get => grid.AllowUserToResizeColumns; set => grid.AllowUserToResizeColumns = value; }

        public bool AllowRowResize { get => grid.AllowUserToResizeRows; set => grid.AllowUserToResizeRows = value; }

        public bool AutoGenerateColumns { get => grid.AutoGenerateColumns; set => grid.AutoGenerateColumns = value; }

        public bool ShowRowHeaderColumn { get => grid.RowHeadersVisible; set => grid.RowHeadersVisible = value; }

        public GridViewSelectionMode SelectionMode
        {
            get => grid.SelectionMode == DataGridViewSelectionMode.CellSelect ? GridViewSelectionMode.CellSelect : GridViewSelectionMode.FullRowSelect;
            set => grid.SelectionMode = value == GridViewSelectionMode.CellSelect ? DataGridViewSelectionMode.CellSelect : DataGridViewSelectionMode.FullRowSelect;
        }

        /// <summary>Grouping by dragging column headers is Telerik's; the DataGridView does not group.</summary>
        public bool EnableGrouping { get; set; }

        public TableViewDefinition ViewDefinition { get; set; }

        public void BestFitColumns()
        {
            if (grid.AutoSizeColumnsMode != DataGridViewAutoSizeColumnsMode.Fill) grid.AutoResizeColumns();
        }

        public void BeginInit() { }

        public void EndInit() { }
    }

    public class GridCellElement : RadElement
    {
        public bool IsCurrent { get; set; }
    }

    public class CellFormattingEventArgs : EventArgs
    {
        internal CellFormattingEventArgs(GridCellElement cell) => CellElement = cell;

        public GridCellElement CellElement { get; }
    }

    public delegate void CellFormattingEventHandler(object sender, CellFormattingEventArgs e);

    public class GridViewCollectionChangedEventArgs : EventArgs
    {
    }

    public delegate void GridViewCollectionChangedEventHandler(object sender, GridViewCollectionChangedEventArgs e);

    public class RadGridView : Control, ISupportInitialize
    {
        private readonly DataGridView grid = new DataGridView { Dock = DockStyle.Fill, AllowUserToAddRows = true, BackgroundColor = System.Drawing.SystemColors.Window };

        public RadGridView()
        {
            MasterTemplate = new GridViewTemplate(grid);
            Rows = new GridViewRowCollection(grid, MasterTemplate.Columns);
            grid.CellFormatting += (s, e) =>
            {
                if (e.RowIndex < 0 || e.ColumnIndex < 0) return;
                var cell = new GridCellElement { IsCurrent = grid.CurrentCellAddress == new System.Drawing.Point(e.ColumnIndex, e.RowIndex), Padding = e.CellStyle.Padding };
                var args = new CellFormattingEventArgs(cell);
                CellFormatting?.Invoke(this, args);
                ViewCellFormatting?.Invoke(this, args);
                // Rows keep their height, so only the side padding is taken: Mono's cells draw no text with vertical padding.
                e.CellStyle.Padding = new Padding(cell.Padding.Left, 0, cell.Padding.Right, 0);
            };
            grid.CellParsing += (s, e) =>
            {
                try
                {
                    e.Value = MasterTemplate.Columns.Convert(e.ColumnIndex, e.Value);
                    e.ParsingApplied = true;
                }
                catch (Exception ex) when (ex is FormatException || ex is OverflowException)
                {
                }
            };
            grid.DataError += (s, e) => grid.CancelEdit();
            grid.Sorted += (s, e) => SortChanged?.Invoke(this, new GridViewCollectionChangedEventArgs());
            Controls.Add(grid);
        }

        public GridViewTemplate MasterTemplate { get; }

        public GridViewRowCollection Rows { get; }

        public GridViewColumnCollection Columns => MasterTemplate.Columns;

        public int RowCount => Rows.Count;

        public virtual string ThemeClassName { get; set; }

        public bool ShowGroupPanel { get; set; }

        public bool AllowColumnReorder { get => MasterTemplate.AllowColumnReorder; set => MasterTemplate.AllowColumnReorder = value; }

        public bool AllowColumnResize { get => MasterTemplate.AllowColumnResize; set => MasterTemplate.AllowColumnResize = value; }

        public bool AllowRowResize { get => MasterTemplate.AllowRowResize; set => MasterTemplate.AllowRowResize = value; }

        /// <summary>Moving rows by dragging is Telerik's; the DataGridView has no such gesture.</summary>
        public bool AllowRowReorder { get; set; }

        public bool AutoGenerateColumns { get => MasterTemplate.AutoGenerateColumns; set => MasterTemplate.AutoGenerateColumns = value; }

        public GridViewSelectionMode SelectionMode { get => MasterTemplate.SelectionMode; set => MasterTemplate.SelectionMode = value; }

        public GridViewAutoSizeColumnsMode AutoSizeColumnsMode
        {
            get => grid.AutoSizeColumnsMode == DataGridViewAutoSizeColumnsMode.Fill ? GridViewAutoSizeColumnsMode.Fill : GridViewAutoSizeColumnsMode.None;
            set => grid.AutoSizeColumnsMode = value == GridViewAutoSizeColumnsMode.Fill ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
        }

        public void BestFitColumns(BestFitColumnMode mode) => MasterTemplate.BestFitColumns();

        public event CellFormattingEventHandler CellFormatting;

        public event CellFormattingEventHandler ViewCellFormatting;

        public event GridViewCollectionChangedEventHandler SortChanged;

        public void BeginInit() { }

        public void EndInit() { }
    }
}
