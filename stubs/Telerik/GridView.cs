// Stand-in for Telerik UI for WinForms: RadGridView over a Windows Forms DataGridView, with only the
// members Poomsae Checkin uses. Rows hold their cells' values and styles; the grid paints them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public enum GridViewSelectionMode { FullRowSelect, CellSelect }

    public enum ScrollState { AutoHide, AlwaysHide }

    public class TableViewDefinition { }

    public class GridViewCellEventArgs : EventArgs
    {
        public GridViewCellEventArgs(int rowIndex, int columnIndex) { RowIndex = rowIndex; ColumnIndex = columnIndex; }
        public int RowIndex { get; }
        public int ColumnIndex { get; }
    }

    public class RadGridView : DataGridView
    {
        int suspended;
        public RadGridView()
        {
            MasterTemplate = new GridViewTemplate(this);
            MasterView = new GridViewInfo(this);
            Columns = new GridViewColumnCollection(this);
            Rows = new GridViewRowCollection(this);
        }
        public GridViewTemplate MasterTemplate { get; }
        public GridViewInfo MasterView { get; }
        public new GridViewColumnCollection Columns { get; }
        public new GridViewRowCollection Rows { get; }
        /// <summary>
        /// EnableAnalytics, EnableHotTracking, HideSelection, ShowGroupPanel,
        /// ShowGroupPanelScrollbars and TitleText are only stored and change nothing on screen,
        /// unlike in Telerik.
        /// </summary>
        public bool EnableAnalytics { get; set; }
        public bool EnableHotTracking { get; set; }
        public bool HideSelection { get; set; }
        public bool ShowGroupPanel { get; set; }
        public bool ShowGroupPanelScrollbars { get; set; }
        public string TitleText { get; set; }
        /// <summary>
        /// Carries only the row and column indices, not Telerik's row and column objects; a header
        /// click passes row -1, as DataGridView does.
        /// </summary>
        public new event EventHandler<GridViewCellEventArgs> CellClick;

        /// <summary>Cell changes are not painted until ResumeUpdate.</summary>
        public void SuspendUpdate() => suspended++;
        public void ResumeUpdate()
        {
            if (suspended > 0) suspended--;
            Invalidate();
        }
        internal void Changed()
        {
            if (suspended == 0) Invalidate();
        }

        protected override void OnCellClick(DataGridViewCellEventArgs e)
        {
            base.OnCellClick(e);
            CellClick?.Invoke(this, new GridViewCellEventArgs(e.RowIndex, e.ColumnIndex));
        }

        /// <summary>Paints each cell from its row's value and style; the fill only with CustomizeFill.</summary>
        protected override void OnCellFormatting(DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex >= 0 && e.RowIndex < Rows.Count && e.ColumnIndex >= 0 && e.ColumnIndex < Rows[e.RowIndex].Cells.Length)
            {
                var cell = Rows[e.RowIndex].Cells[e.ColumnIndex];
                // Values show by ToString alone, so no column format string applies as it would in
                // Telerik; FormattingApplied keeps DataGridView from formatting them again.
                e.Value = cell.Value?.ToString();
                e.FormattingApplied = true;
                if (cell.Style.CustomizeFill && !cell.Style.BackColor.IsEmpty) e.CellStyle.BackColor = cell.Style.BackColor;
                if (!cell.Style.ForeColor.IsEmpty) e.CellStyle.ForeColor = cell.Style.ForeColor;
                if (cell.Style.Font != null) e.CellStyle.Font = cell.Style.Font;
            }
            base.OnCellFormatting(e);
        }
    }

    /// <summary>The grid's settings, passed on to the DataGridView.</summary>
    public class GridViewTemplate : ISupportInitialize
    {
        readonly DataGridView grid;
        internal GridViewTemplate(DataGridView grid) { this.grid = grid; }
        public bool AllowAddNewRow { get => grid.AllowUserToAddRows; set => grid.AllowUserToAddRows = value; }
        /// <summary>
        /// AllowColumnChooser and EnableGrouping are only stored: no column chooser or grouping is
        /// offered, unlike Telerik.
        /// </summary>
        public bool AllowColumnChooser { get; set; }
        public bool AllowColumnReorder { get => grid.AllowUserToOrderColumns; set => grid.AllowUserToOrderColumns = value; }
        public bool AllowDeleteRow { get => grid.AllowUserToDeleteRows; set => grid.AllowUserToDeleteRows = value; }
        public bool AllowEditRow { get => !grid.ReadOnly; set => grid.ReadOnly = !value; }
        public bool AllowRowResize { get => grid.AllowUserToResizeRows; set => grid.AllowUserToResizeRows = value; }
        public bool AutoGenerateColumns { get => grid.AutoGenerateColumns; set => grid.AutoGenerateColumns = value; }
        public bool EnableGrouping { get; set; }
        /// <summary>Columns added afterwards sort on a header click only when this is True.</summary>
        public bool EnableSorting { get; set; } = true;
        public ScrollState HorizontalScrollState
        {
            get => grid.ScrollBars == ScrollBars.Vertical ? ScrollState.AlwaysHide : ScrollState.AutoHide;
            set => grid.ScrollBars = value == ScrollState.AlwaysHide ? ScrollBars.Vertical : ScrollBars.Both;
        }
        public GridViewSelectionMode SelectionMode
        {
            get => grid.SelectionMode == DataGridViewSelectionMode.CellSelect ? GridViewSelectionMode.CellSelect : GridViewSelectionMode.FullRowSelect;
            set => grid.SelectionMode = value == GridViewSelectionMode.CellSelect ? DataGridViewSelectionMode.CellSelect : DataGridViewSelectionMode.FullRowSelect;
        }
        public bool ShowRowHeaderColumn { get => grid.RowHeadersVisible; set => grid.RowHeadersVisible = value; }
        public TableViewDefinition ViewDefinition { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class GridViewInfo
    {
        internal GridViewInfo(RadGridView grid) { Grid = grid; }
        internal RadGridView Grid { get; }
    }

    public class GridViewDataColumn : DataGridViewTextBoxColumn
    {
        /// <summary>Aligns the column's header and cells.</summary>
        public ContentAlignment TextAlignment
        {
            get => (ContentAlignment)DefaultCellStyle.Alignment;
            set => DefaultCellStyle.Alignment = HeaderCell.Style.Alignment = (DataGridViewContentAlignment)value;
        }
    }

    public class GridViewColumnCollection
    {
        readonly RadGridView grid;
        internal GridViewColumnCollection(RadGridView grid) { this.grid = grid; }
        DataGridViewColumnCollection Inner => ((DataGridView)grid).Columns;
        public GridViewDataColumn this[int index] => (GridViewDataColumn)Inner[index];
        public GridViewDataColumn Add(string name)
        {
            var column = new GridViewDataColumn
            {
                Name = name, HeaderText = name,
                SortMode = grid.MasterTemplate.EnableSorting ? DataGridViewColumnSortMode.Automatic : DataGridViewColumnSortMode.NotSortable
            };
            Inner.Add(column);
            return column;
        }
        public void Clear() => Inner.Clear();
    }

    public class GridViewRowCollection
    {
        readonly RadGridView grid;
        readonly List<GridViewDataRowInfo> rows = new List<GridViewDataRowInfo>();
        internal GridViewRowCollection(RadGridView grid) { this.grid = grid; }
        public int Count => rows.Count;
        public GridViewDataRowInfo this[int index] => rows[index];
        public void Add(GridViewDataRowInfo row)
        {
            // The DataGridView gets a blank row at the same index, which OnCellFormatting fills
            // from this row info; Telerik's Add taking cell values is not offered.
            rows.Add(row);
            ((DataGridView)grid).Rows.Add();
        }
        public void Clear()
        {
            rows.Clear();
            ((DataGridView)grid).Rows.Clear();
        }
    }

    /// <summary>A row with one cell per column the grid has when the row is made.</summary>
    public class GridViewDataRowInfo
    {
        public GridViewDataRowInfo(GridViewInfo view)
        {
            // The cell count is fixed now; a column added later has no cell in this row and shows
            // blank, whereas Telerik rows follow the grid's columns.
            Cells = new GridViewCellInfo[((DataGridView)view.Grid).Columns.Count];
            for (int i = 0; i < Cells.Length; i++) Cells[i] = new GridViewCellInfo(view.Grid);
        }
        public GridViewCellInfo[] Cells { get; }
    }

    public class GridViewCellInfo
    {
        readonly RadGridView grid;
        object value;
        internal GridViewCellInfo(RadGridView grid) { this.grid = grid; Style = new GridViewCellStyle(grid); }
        public object Value { get => value; set { this.value = value; grid.Changed(); } }
        public GridViewCellStyle Style { get; }
    }

    public class GridViewCellStyle
    {
        readonly RadGridView grid;
        Color backColor, foreColor;
        Font font;
        bool customizeFill;
        internal GridViewCellStyle(RadGridView grid) { this.grid = grid; }
        public Color BackColor { get => backColor; set { backColor = value; grid.Changed(); } }
        public Color ForeColor { get => foreColor; set { foreColor = value; grid.Changed(); } }
        public Font Font { get => font; set { font = value; grid.Changed(); } }
        /// <summary>BackColor is painted only while this is True.</summary>
        public bool CustomizeFill { get => customizeFill; set { customizeFill = value; grid.Changed(); } }
    }
}
