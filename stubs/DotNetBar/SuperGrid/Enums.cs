// Stands in for the SuperGrid enumerations the program names, with the members it uses.
namespace DevComponents.DotNetBar.SuperGrid
{
    public enum CellDragBehavior { None }

    public enum ColumnHeaderClickBehavior { None }

    public enum ColumnResizeMode { None }

    // 0 leaves a column at its Width.
    public enum ColumnAutoSizeMode { Fill = 1 }

    public enum ExpandButtonType { Crosslines }

    public enum GridLines { Horizontal }

    public enum RowHeaderVisibility { Visible }

    public enum RowHighlightType { Full }
}
