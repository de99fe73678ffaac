// Stands in for the SuperGrid's GridPanel, GridColumn, GridRow and GridCell and the editor types
// that mark a column as check boxes or pictures: the rows and columns a SuperGridControl shows.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevComponents.DotNetBar.SuperGrid
{
    public class GridPanel
    {
        internal readonly SuperGridControl Grid;
        private GridRow activeRow;

        internal GridPanel(SuperGridControl grid)
        {
            Grid = grid;
            Rows = new GridRowCollection(this);
        }

        public GridRow ActiveRow
        {
            get { return activeRow; }
            internal set { activeRow = value; Grid.Invalidate(); }
        }

        /// <summary>
        /// Most of these settings are only stored, and nothing here reads them. In SuperGrid they
        /// control dragging, header clicks, filtering, grouping, sorting, multi-row selection and
        /// row headers.
        /// </summary>
        public CellDragBehavior CellDragBehavior { get; set; }
        public GridColumnHeader ColumnHeader { get; } = new GridColumnHeader();
        public ColumnHeaderClickBehavior ColumnHeaderClickBehavior { get; set; }
        public GridColumnCollection Columns { get; } = new GridColumnCollection();
        public int DefaultRowHeight { get; set; } = 20;
        public bool EnterKeySelectsNextRow { get; set; }
        public ExpandButtonType ExpandButtonType { get; set; }
        public GridFilterRow Filter { get; } = new GridFilterRow();
        public GridLines GridLines { get; set; }
        public GridGroupByRow GroupByRow { get; } = new GridGroupByRow();
        public bool IndentGroups { get; set; }
        public bool KeepRowsSorted { get; set; }
        public bool MultiSelect { get; set; }
        public string NoRowsText { get; set; }
        public int RowHeaderWidth { get; set; }
        public RowHighlightType RowHighlightType { get; set; }
        public GridRowCollection Rows { get; }
        public bool ShowRowHeaders { get; set; }
        public bool ShowTreeButton { get; set; }
    }

    public class GridColumnHeader
    {
        public bool AllowSelection { get; set; }
        public bool ShowFilterToolTips { get; set; }
    }

    public class GridFilterRow
    {
        public bool AllowSelection { get; set; }
    }

    public class GridGroupByRow
    {
        public bool AllowSelection { get; set; }
        public bool AllowUserSort { get; set; }
        public bool RemoveGroupOnDoubleClick { get; set; }
        public RowHeaderVisibility RowHeaderVisibility { get; set; }
    }

    public class GridColumn
    {
        public ColumnAutoSizeMode AutoSizeMode { get; set; }
        public Type EditorType { get; set; }
        public string Name { get; set; }
        public bool ReadOnly { get; set; }
        public ColumnResizeMode ResizeMode { get; set; }
        public int Width { get; set; } = 100;
    }

    public class GridColumnCollection
    {
        internal readonly List<GridColumn> List = new List<GridColumn>();

        public void Add(GridColumn column)
        {
            List.Add(column);
        }
    }

    public class GridRow
    {
        internal GridPanel Panel;
        internal readonly List<GridCell> List;

        public GridRow(params object[] values)
        {
            List = values.Select(v => new GridCell(this, v)).ToList();
            Cells = new GridCellCollection(this);
        }

        public GridCellCollection Cells { get; }
        public object Tag { get; set; }
    }

    public class GridRowCollection
    {
        private readonly GridPanel panel;
        internal readonly List<GridRow> List = new List<GridRow>();

        internal GridRowCollection(GridPanel panel)
        {
            this.panel = panel;
        }

        public int Count
        {
            get { return List.Count; }
        }

        public GridRow this[int index]
        {
            get { return List[index]; }
        }

        public void Add(GridRow row)
        {
            row.Panel = panel;
            List.Add(row);
            panel.Grid.RowsChanged();
        }

        public void Clear()
        {
            foreach (GridRow row in List)
                row.Panel = null;
            List.Clear();
            panel.ActiveRow = null;
            panel.Grid.RowsChanged();
        }
    }

    public class GridCell
    {
        private readonly GridRow row;
        private object value;

        internal GridCell(GridRow row, object value)
        {
            this.row = row;
            this.value = value;
        }

        public object Value
        {
            get { return value; }
            set
            {
                if (Equals(this.value, value))
                    return;
                this.value = value;
                if (row.Panel != null)
                    row.Panel.Grid.CellChanged();
            }
        }
    }

    public class GridCellCollection
    {
        private readonly GridRow row;

        internal GridCellCollection(GridRow row)
        {
            this.row = row;
        }

        public GridCell this[string name]
        {
            get { return row.List[row.Panel.Columns.List.FindIndex(c => c.Name == name)]; }
        }
    }

    public class GridCheckBoxXEditControl
    {
    }

    public class GridImageEditControl
    {
    }
}
