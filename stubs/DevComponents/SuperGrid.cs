// Stand-in for the outside DevComponents SuperGrid control (namespaces DevComponents.DotNetBar.SuperGrid and
// .Style), which no registry here serves. The grid is a Windows Forms DataGridView bound to the primary panel's
// data source, with a row of filter boxes above it; it raises the style and filter events that the code handles
// and applies the styles that the handlers set. Grouping, tree lines and footers are held, not drawn.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Windows.Forms;
using DevComponents.DotNetBar.SuperGrid.Style;

namespace DevComponents.DotNetBar.SuperGrid
{
    public class SuperGridControl : Control
    {
        private readonly Panel _filterRow = new Panel { Dock = DockStyle.Top, Height = 22 };

        public SuperGridControl()
        {
            View = new DataGridView
            {
                Dock = DockStyle.Fill,
                AutoGenerateColumns = false,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                RowHeadersVisible = false,
            };
            PrimaryGrid = new GridPanel(this);
            Controls.Add(View);
            Controls.Add(_filterRow);
            View.CellFormatting += OnCellFormatting;
            View.DataBindingComplete += (s, e) => DataBindingComplete?.Invoke(this, new GridDataBindingCompleteEventArgs());
            View.ColumnWidthChanged += (s, e) => PlaceFilterBoxes();
            View.Scroll += (s, e) => PlaceFilterBoxes();
            View.Resize += (s, e) => PlaceFilterBoxes();
        }

        internal DataGridView View { get; }
        public GridPanel PrimaryGrid { get; }
        public string LicenseKey { get; set; }
        public FilterColorTable FilterExprColors { get; } = new FilterColorTable();

        public event EventHandler<GridGetCellStyleEventArgs> GetCellStyle;
        public event EventHandler<GridGetRowCellStyleEventArgs> GetRowCellStyle;
        public event EventHandler<GridDataBindingCompleteEventArgs> DataBindingComplete;
        public event EventHandler<GridFilterEditValueChangedEventArgs> FilterEditValueChanged;

        /// <summary>Lets the handlers style each cell: first the row's style, then the cell's own.</summary>
        private void OnCellFormatting(object sender, DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0) return;
            var style = new CellVisualStyle { Font = e.CellStyle.Font ?? Font, TextColor = e.CellStyle.ForeColor };
            style.Background.Color1 = e.CellStyle.BackColor;
            var row = new GridRow(View.Rows[e.RowIndex]);
            // Only the Default style type is asked for, once per formatted cell; SuperGrid also
            // asks for other style types, such as mouse-over and selected.
            GetRowCellStyle?.Invoke(this, new GridGetRowCellStyleEventArgs(row, StyleType.Default, style));
            GetCellStyle?.Invoke(this, new GridGetCellStyleEventArgs(row.GetCell(e.ColumnIndex), StyleType.Default, style));
            // Only the font, text colour and first background colour go back to the view; an
            // alignment, padding or border that a handler sets is dropped here, where SuperGrid
            // would apply it.
            e.CellStyle.Font = style.Font;
            e.CellStyle.ForeColor = style.TextColor;
            e.CellStyle.BackColor = style.Background.Color1;
        }

        /// <summary>Puts a filter box over each visible column that allows filtering.</summary>
        internal void AddFilterBox(GridColumn column)
        {
            var box = new TextBox { Tag = column };
            // Each change of the box's text raises the event, but the stub filters no rows itself,
            // whereas SuperGrid applies the filter text to the grid's rows.
            box.TextChanged += (s, e) =>
                FilterEditValueChanged?.Invoke(this, new GridFilterEditValueChangedEventArgs(column, new FilterPanel(box)));
            _filterRow.Controls.Add(box);
            PlaceFilterBoxes();
        }

        private void PlaceFilterBoxes()
        {
            _filterRow.Visible = PrimaryGrid.EnableFiltering && PrimaryGrid.Filter.Visible && _filterRow.Controls.Count > 0;
            foreach (Control box in _filterRow.Controls)
            {
                var column = ((GridColumn)box.Tag).Column;
                var cell = column.DataGridView == null ? Rectangle.Empty : View.GetColumnDisplayRectangle(column.Index, false);
                box.Visible = column.Visible && cell.Width > 0;
                box.SetBounds(cell.X, 0, cell.Width, _filterRow.Height);
            }
        }
    }

    /// <summary>The grid's rows and columns: its columns are the view's columns, its rows the data source's.</summary>
    public class GridPanel
    {
        private readonly SuperGridControl _grid;
        private object _dataSource;

        internal GridPanel(SuperGridControl grid)
        {
            _grid = grid;
            Columns = new GridColumnCollection(grid);
        }

        public GridColumnCollection Columns { get; }

        public object DataSource
        {
            get => _dataSource;
            set
            {
                _dataSource = value;
                _grid.View.DataSource = value;
            }
        }

        public bool AllowEdit
        {
            get => !_grid.View.ReadOnly;
            set => _grid.View.ReadOnly = !value;
        }

        public bool EnableFiltering { get; set; }
        public bool EnableColumnFiltering { get; set; }
        public bool EnableRowFiltering { get; set; }
        public FilterMatchType FilterMatchType { get; set; }
        public bool AllowNullCellMerge { get; set; }
        public int PrimaryColumnIndex { get; set; }
        public SelectionGranularity SelectionGranularity { get; set; }
        public bool ShowTreeButtons { get; set; }
        public bool ShowTreeLines { get; set; }
        public bool UseAlternateRowStyle { get; set; }
        public GridElement Filter { get; } = new GridElement();
        public GridElement Footer { get; } = new GridElement();
        public GridGroupByRow GroupByRow { get; } = new GridGroupByRow();
    }

    public class GridColumnCollection : Collection<GridColumn>
    {
        private readonly SuperGridControl _grid;

        internal GridColumnCollection(SuperGridControl grid) { _grid = grid; }

        protected override void InsertItem(int index, GridColumn item)
        {
            base.InsertItem(index, item);
            // The column's default cell style is read once, when the column is inserted, so later
            // changes to CellStyles.Default do not reach the view here, unlike SuperGrid.
            item.ApplyCellStyle();
            _grid.View.Columns.Insert(index, item.Column);
            // NotSet gets a box too; in SuperGrid NotSet takes the panel's setting, which this
            // stub weighs only for the whole filter row in PlaceFilterBoxes.
            if (item.EnableFiltering != Tbool.False) _grid.AddFilterBox(item);
        }
    }

    /// <summary>A column of the grid, held as a text box column of the view.</summary>
    public class GridColumn
    {
        public GridColumn(string name) { Column.Name = name; }

        internal DataGridViewTextBoxColumn Column { get; } = new DataGridViewTextBoxColumn();

        public string Name { get => Column.Name; set => Column.Name = value; }
        public string HeaderText { get => Column.HeaderText; set => Column.HeaderText = value; }
        public string DataPropertyName { get => Column.DataPropertyName; set => Column.DataPropertyName = value; }
        public int Width { get => Column.Width; set => Column.Width = value; }
        public bool Visible { get => Column.Visible; set => Column.Visible = value; }
        public Tbool EnableFiltering { get; set; }
        public CellVisualStyles CellStyles { get; } = new CellVisualStyles();

        public ColumnAutoSizeMode AutoSizeMode
        {
            get => Column.AutoSizeMode == DataGridViewAutoSizeColumnMode.AllCells ? ColumnAutoSizeMode.AllCells : ColumnAutoSizeMode.NotSet;
            set => Column.AutoSizeMode = value == ColumnAutoSizeMode.AllCells ? DataGridViewAutoSizeColumnMode.AllCells : DataGridViewAutoSizeColumnMode.NotSet;
        }

        internal void ApplyCellStyle()
        {
            var style = CellStyles.Default;
            Column.DefaultCellStyle.Alignment =
                style.Alignment == Alignment.MiddleRight ? DataGridViewContentAlignment.MiddleRight :
                style.Alignment == Alignment.MiddleCenter ? DataGridViewContentAlignment.MiddleCenter :
                DataGridViewContentAlignment.MiddleLeft;
            Column.DefaultCellStyle.Padding = new System.Windows.Forms.Padding(style.Padding.Left, 0, style.Padding.Right, 0);
        }
    }

    /// <summary>A row of the view.</summary>
    public class GridRow
    {
        private readonly DataGridViewRow _row;

        internal GridRow(DataGridViewRow row) { _row = row; }

        public GridCell GetCell(int columnIndex) => new GridCell(_row.Cells[columnIndex]);
    }

    public class GridCell
    {
        private readonly DataGridViewCell _cell;

        internal GridCell(DataGridViewCell cell) { _cell = cell; }

        public int ColumnIndex => _cell.ColumnIndex;
        public object Value => _cell.Value;
    }

    public class GridElement
    {
        public bool Visible { get; set; }
    }

    public class GridGroupByRow : GridElement
    {
        public string WatermarkText { get; set; }
    }

    public class FilterColorTable
    {
        public Color SysFunction { get; set; }
    }

    /// <summary>The edit box of a column's filter.</summary>
    public class FilterPanel
    {
        internal FilterPanel(Control control) { Control = control; }

        public Control Control { get; }
    }

    public class GridGetCellStyleEventArgs : EventArgs
    {
        internal GridGetCellStyleEventArgs(GridCell cell, StyleType styleType, CellVisualStyle style)
        {
            GridCell = cell;
            StyleType = styleType;
            Style = style;
        }

        public GridCell GridCell { get; }
        public StyleType StyleType { get; }
        public CellVisualStyle Style { get; }
    }

    public class GridGetRowCellStyleEventArgs : EventArgs
    {
        internal GridGetRowCellStyleEventArgs(GridRow row, StyleType styleType, CellVisualStyle style)
        {
            GridRow = row;
            StyleType = styleType;
            Style = style;
        }

        public GridRow GridRow { get; }
        public StyleType StyleType { get; }
        public CellVisualStyle Style { get; }
    }

    public class GridDataBindingCompleteEventArgs : EventArgs
    {
    }

    public class GridFilterEditValueChangedEventArgs : EventArgs
    {
        internal GridFilterEditValueChangedEventArgs(GridColumn column, FilterPanel filterPanel)
        {
            GridColumn = column;
            FilterPanel = filterPanel;
        }

        public GridColumn GridColumn { get; }
        public FilterPanel FilterPanel { get; }
    }

    public enum SelectionGranularity { Cell }
    public enum FilterMatchType { RowContains }
    public enum ColumnAutoSizeMode { NotSet, AllCells }
}

namespace DevComponents.DotNetBar.SuperGrid.Style
{
    public class CellVisualStyles
    {
        public CellVisualStyle Default { get; } = new CellVisualStyle();
    }

    public class CellVisualStyle
    {
        public Alignment Alignment { get; set; }
        public Padding Padding { get; } = new Padding();
        public Thickness BorderThickness { get; } = new Thickness();
        public Font Font { get; set; }
        public Color TextColor { get; set; }
        public Background Background { get; } = new Background();
    }

    public class Background
    {
        public Color Color1 { get; set; }
    }

    public class Thickness
    {
        public int Left { get; set; }
        public int Right { get; set; }
    }

    public class Padding : Thickness
    {
    }

    public enum Alignment { MiddleLeft, MiddleCenter, MiddleRight }
    public enum StyleType { Default }
    public enum Tbool { NotSet, True, False }
}
