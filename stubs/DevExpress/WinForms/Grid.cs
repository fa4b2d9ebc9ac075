// Stand-in for DevExpress.XtraGrid (DevExpress): a GridControl over a plain DataGridView, and a GridView
// that reads and writes the rows of the grid's data source (a DataTable or DataView) and shows its columns.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    public partial class ViewRepositoryCollection : List<BaseView>
    {
    }

    public partial class GridControl : UserControl, ISupportInitialize
    {
        private object _dataSource;
        private BaseView _mainView;

        public GridControl()
        {
            Grid = new DataGridView
            {
                Dock = DockStyle.Fill,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false
            };
            Grid.DataBindingComplete += (s, e) => ShowColumns();
            Controls.Add(Grid);
            ViewCollection = new ViewRepositoryCollection();
        }

        /// <summary>The plain grid that shows the rows.</summary>
        public DataGridView Grid { get; private set; }

        public ViewRepositoryCollection ViewCollection { get; private set; }

        public BaseView MainView
        {
            get { return _mainView; }
            set { _mainView = value; if (value != null) value.GridControl = this; }
        }

        public object DataSource
        {
            get { return _dataSource; }
            set
            {
                _dataSource = value;
                Grid.DataSource = value;
                ShowColumns();
            }
        }

        /// <summary>The rows of the data source in the order the grid shows them.</summary>
        internal DataView Rows
        {
            get
            {
                var table = _dataSource as DataTable;
                return table != null ? table.DefaultView : _dataSource as DataView;
            }
        }

        /// <summary>Shows the main view's columns by their captions and hides the data source's other columns.</summary>
        internal void ShowColumns()
        {
            var view = _mainView as GridView;
            if (view == null || view.Columns.Count == 0)
                return;
            foreach (DataGridViewColumn gridColumn in Grid.Columns)
            {
                GridColumn column = view.Columns[gridColumn.DataPropertyName];
                gridColumn.Visible = column != null && column.Visible;
                if (column == null)
                    continue;
                gridColumn.HeaderText = column.Caption ?? column.FieldName;
                if (column.VisibleIndex >= 0 && column.VisibleIndex < Grid.Columns.Count)
                    gridColumn.DisplayIndex = column.VisibleIndex;
            }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView : Component, ISupportInitialize
    {
        public string Name { get; set; }

        public GridControl GridControl { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsSelection
    {
        public bool MultiSelect { get; set; }
    }

    public partial class GridView : BaseView
    {
        public GridView()
        {
            OptionsSelection = new GridOptionsSelection();
            Columns = new GridColumnCollection(this);
        }

        public GridOptionsSelection OptionsSelection { get; private set; }

        public GridColumnCollection Columns { get; private set; }

        public int RowCount
        {
            get
            {
                DataView rows = GridControl == null ? null : GridControl.Rows;
                return rows == null ? 0 : rows.Count;
            }
        }

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            DataRowView row = RowAt(rowHandle);
            return row == null || !row.Row.Table.Columns.Contains(fieldName) ? null : row[fieldName];
        }

        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            DataRowView row = RowAt(rowHandle);
            if (row != null && row.Row.Table.Columns.Contains(fieldName))
                row.Row[fieldName] = value ?? DBNull.Value;
        }

        /// <summary>The data row of the row that has the focus (the grid's current row), or null when there is none.</summary>
        public DataRow GetFocusedDataRow()
        {
            if (GridControl == null)
                return null;
            DataGridViewRow current = GridControl.Grid.CurrentRow;
            DataRowView row = RowAt(current != null ? current.Index : 0);
            return row == null ? null : row.Row;
        }

        private DataRowView RowAt(int rowHandle)
        {
            DataView rows = GridControl == null ? null : GridControl.Rows;
            return rows == null || rowHandle < 0 || rowHandle >= rows.Count ? null : rows[rowHandle];
        }

        internal void ColumnChanged()
        {
            if (GridControl != null)
                GridControl.ShowColumns();
        }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn : Component
    {
        private bool _visible;
        private int _visibleIndex = -1;

        internal GridView View { get; set; }

        public string Name { get; set; }

        public string FieldName { get; set; }

        public string Caption { get; set; }

        public bool Visible
        {
            get { return _visible; }
            set { _visible = value; if (View != null) View.ColumnChanged(); }
        }

        public int VisibleIndex
        {
            get { return _visibleIndex; }
            set
            {
                _visibleIndex = value;
                _visible = value >= 0;
                if (View != null) View.ColumnChanged();
            }
        }
    }

    public partial class GridColumnCollection : List<GridColumn>
    {
        private readonly GridView _view;

        public GridColumnCollection(GridView view)
        {
            _view = view;
        }

        /// <summary>The column bound to a field, or null.</summary>
        public GridColumn this[string fieldName]
        {
            get { return Find(c => c.FieldName == fieldName); }
        }

        public new void AddRange(IEnumerable<GridColumn> columns)
        {
            foreach (GridColumn column in columns)
            {
                column.View = _view;
                Add(column);
            }
        }
    }
}
