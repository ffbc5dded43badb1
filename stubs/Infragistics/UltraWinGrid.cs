// Stand-in for Infragistics.Win.UltraWinGrid.UltraGrid and its layout objects: a read-only Windows
// Forms DataGridView that binds the DataSource, builds the band's columns from it, raises
// InitializeLayout and shows the columns with their hidden state, captions and widths. The other
// layout settings are kept but do not change the view.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public enum Activation { AllowEdit, Disabled }
    public enum AllowAddNew { Default, No }
    public enum AllowColMoving { Default, NotAllowed }
    public enum AllowColSizing { Default, None, Free }
    public enum AllowColSwapping { Default, NotAllowed }
    public enum CellClickAction { Default, RowSelect }
    public enum ExcludeFromColumnChooser { Default, True, False }
    public enum FixedHeaderIndicator { Default, None }
    public enum HeaderClickAction { Default, Select, SortMulti }
    public enum RowConnectorStyle { Default, Solid }
    public enum ScrollBounds { Default, ScrollToFill }
    public enum ScrollStyle { Default, Immediate }
    public enum SelectType { Default, None, Single }
    public enum ViewStyle { Default, SingleBand }

    public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);

    public class InitializeLayoutEventArgs : EventArgs
    {
        public InitializeLayoutEventArgs(UltraGridLayout layout) { Layout = layout; }
        public UltraGridLayout Layout { get; }
    }

    public class UltraGrid : Control, ISupportInitialize
    {
        /// <summary>
        /// The view is always read-only here, whatever AllowUpdate says, while UltraGrid lets cells
        /// be edited unless its overrides forbid it.
        /// </summary>
        private readonly DataGridView view = new DataGridView
        {
            Dock = DockStyle.Fill,
            AutoGenerateColumns = false,
            ReadOnly = true,
            AllowUserToAddRows = false,
            AllowUserToDeleteRows = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            MultiSelect = false,
        };
        private object dataSource;

        public UltraGrid()
        {
            Controls.Add(view);
            Selected = new SelectedItems(view);
        }

        public event InitializeLayoutEventHandler InitializeLayout;

        public UltraGridLayout DisplayLayout { get; } = new UltraGridLayout();
        public SelectedItems Selected { get; }
        public bool UseAppStyling { get; set; }
        /// <summary>
        /// Only null is handled, clearing the current cell; any other row or cell is ignored here,
        /// while UltraGrid makes it the active one.
        /// </summary>
        public UltraGridRow ActiveRow { set { if (value == null) view.CurrentCell = null; } }
        public UltraGridCell ActiveCell { set { if (value == null) view.CurrentCell = null; } }
        /// <summary>
        /// Each read wraps the rows anew with fresh appearances, and wrapping resets the row's fore
        /// colour, so a colour set through an earlier read is cleared; UltraGrid keeps one row
        /// object, with its appearance, per row.
        /// </summary>
        public IEnumerable<UltraGridRow> Rows => view.Rows.Cast<DataGridViewRow>().Select(row => new UltraGridRow(row)).ToList();

        /// <summary>Binding builds band 0's columns from the data's properties, then raises InitializeLayout.</summary>
        public object DataSource
        {
            get => dataSource;
            set
            {
                dataSource = value;
                view.DataSource = null;
                view.Columns.Clear();
                UltraGridBand band = new UltraGridBand();
                DisplayLayout.Bands.Reset(band);
                if (value == null)
                    return;
                // Only the top list's item properties become columns of band 0; a property holding
                // a child list becomes a plain text column here, while UltraGrid shows it as a
                // child band.
                foreach (PropertyDescriptor property in ListBindingHelper.GetListItemProperties(value))
                {
                    DataGridViewColumn column = property.PropertyType == typeof(bool) ? new DataGridViewCheckBoxColumn() : (DataGridViewColumn)new DataGridViewTextBoxColumn();
                    column.Name = column.DataPropertyName = column.HeaderText = property.Name;
                    view.Columns.Add(column);
                    band.Columns.Add(new UltraGridColumn(column));
                }
                view.DataSource = value;
                InitializeLayout?.Invoke(this, new InitializeLayoutEventArgs(DisplayLayout));
            }
        }

        public override void Refresh()
        {
            base.Refresh();
            view.Refresh();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraGridRow
    {
        private readonly DataGridViewRow row;

        internal UltraGridRow(DataGridViewRow row)
        {
            this.row = row;
            Appearance.Watch(row, () => row.DefaultCellStyle.ForeColor = Appearance.ForeColor);
        }

        public Appearance Appearance { get; } = new Appearance();
        public UltraGridCell Cells(string key) => new UltraGridCell(row.Cells[key]);
    }

    public class UltraGridCell
    {
        private readonly DataGridViewCell cell;
        internal UltraGridCell(DataGridViewCell cell) { this.cell = cell; }
        public object Value => cell.Value;
    }

    public class SelectedItems
    {
        internal SelectedItems(DataGridView view)
        {
            // All three share one collection, so clearing any clears the whole selection, while
            // UltraGrid keeps selected rows, cells and columns apart.
            Rows = Cells = Columns = new SelectedCollection(view);
        }

        public SelectedCollection Rows { get; }
        public SelectedCollection Cells { get; }
        public SelectedCollection Columns { get; }
    }

    public class SelectedCollection
    {
        private readonly DataGridView view;
        internal SelectedCollection(DataGridView view) { this.view = view; }
        public void Clear() => view.ClearSelection();
    }

    public class UltraGridLayout
    {
        public Appearance Appearance { get; set; }
        public UltraGridBandsCollection Bands { get; } = new UltraGridBandsCollection();
        public GroupByBox GroupByBox { get; } = new GroupByBox();
        public int InterBandSpacing { get; set; }
        public UltraGridOverride Override { get; } = new UltraGridOverride();
        public Color RowConnectorColor { get; set; }
        public RowConnectorStyle RowConnectorStyle { get; set; }
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public bool UseFixedHeaders { get; set; }
        public ViewStyle ViewStyle { get; set; }
    }

    public class GroupByBox
    {
        public bool Hidden { get; set; }
    }

    public class UltraGridBandsCollection
    {
        private readonly List<UltraGridBand> bands = new List<UltraGridBand> { new UltraGridBand() };

        public UltraGridBand this[int index] => bands[index];

        internal void Reset(UltraGridBand band)
        {
            bands.Clear();
            bands.Add(band);
        }
    }

    public class UltraGridBand
    {
        public UltraGridOverride Override { get; } = new UltraGridOverride();
        public ColumnsCollection Columns { get; } = new ColumnsCollection();
    }

    public class ColumnsCollection : IEnumerable<UltraGridColumn>
    {
        private readonly List<UltraGridColumn> columns = new List<UltraGridColumn>();

        public UltraGridColumn this[int index] => columns[index];
        public UltraGridColumn this[string key] => columns.First(column => column.Key == key);

        internal void Add(UltraGridColumn column) => columns.Add(column);

        public IEnumerator<UltraGridColumn> GetEnumerator() => columns.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class UltraGridColumn
    {
        private readonly DataGridViewColumn column;

        internal UltraGridColumn(DataGridViewColumn column)
        {
            this.column = column;
            Header = new ColumnHeader(column);
        }

        public string Key => column.Name;
        public bool Hidden { get => !column.Visible; set => column.Visible = !value; }
        public int Width { get => column.Width; set => column.Width = value; }
        public ColumnHeader Header { get; }
        public Activation CellActivation { get; set; }
        public Appearance CellAppearance { get; } = new Appearance();
        public ExcludeFromColumnChooser ExcludeFromColumnChooser { get; set; }
    }

    public class ColumnHeader
    {
        private readonly DataGridViewColumn column;

        internal ColumnHeader(DataGridViewColumn column) { this.column = column; }

        public string Caption { get => column.HeaderText; set => column.HeaderText = value; }
        public Appearance Appearance { get; } = new Appearance();
        public bool Fixed { get; set; }
        public FixedHeaderIndicator FixedHeaderIndicator { get; set; }
    }

    public class UltraGridOverride
    {
        public DefaultableBoolean AllowDelete { get; set; }
        public AllowAddNew AllowAddNew { get; set; }
        public AllowColMoving AllowColMoving { get; set; }
        public AllowColSizing AllowColSizing { get; set; }
        public AllowColSwapping AllowColSwapping { get; set; }
        public DefaultableBoolean AllowGroupBy { get; set; }
        public DefaultableBoolean AllowUpdate { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public FixedHeaderIndicator FixedHeaderIndicator { get; set; }
        public HeaderClickAction HeaderClickAction { get; set; }
        public int MaxSelectedRows { get; set; }
        public Appearance RowAlternateAppearance { get; } = new Appearance();
        public Appearance RowAppearance { get; } = new Appearance();
        public DefaultableBoolean RowSelectors { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeRow { get; set; }
        public DefaultableBoolean WrapHeaderText { get; set; }
    }
}
