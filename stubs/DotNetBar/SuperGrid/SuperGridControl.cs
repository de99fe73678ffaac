// Stands in for DevComponents.DotNetBar.SuperGrid.SuperGridControl and its event arguments: draws
// its PrimaryGrid's column header and one line per row (check box, text or picture cells, by each
// column's EditorType), ticks check boxes and makes the clicked row the active one.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar.SuperGrid
{
    public class SuperGridControl : Control
    {
        private const int HeaderHeight = 22;
        private readonly VScrollBar scroll = new VScrollBar();

        public SuperGridControl()
        {
            PrimaryGrid = new GridPanel(this);
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.Selectable, true);
            BackColor = SystemColors.Window;
            scroll.Dock = DockStyle.Right;
            scroll.Visible = false;
            scroll.ValueChanged += (s, e) => Invalidate();
            Controls.Add(scroll);
        }

        public event EventHandler<GridCellClickEventArgs> CellClick;
        public event EventHandler<GridCellValueChangedEventArgs> CellValueChanged;

        public FilterExprColors FilterExprColors { get; } = new FilterExprColors();
        public string LicenseKey { get; set; }
        public GridPanel PrimaryGrid { get; }

        /// <summary>
        /// Only the image-viewer CLSID is accepted, and any other throws REGDB_E_CLASSNOTREG here,
        /// where the real AxHost can host any registered ActiveX class.
        /// </summary>
        private int RowHeight
        {
            get { return Math.Max(1, PrimaryGrid.DefaultRowHeight); }
        }

        internal void RowsChanged()
        {
            int content = PrimaryGrid.Rows.Count * RowHeight;
            int view = Math.Max(1, ClientSize.Height - HeaderHeight);
            scroll.Visible = content > view;
            if (scroll.Visible)
            {
                scroll.Maximum = content - 1;
                scroll.LargeChange = view;
                scroll.SmallChange = RowHeight;
                scroll.Value = Math.Min(scroll.Value, content - view);
            }
            else
                scroll.Value = 0;
            Invalidate();
        }

        internal void CellChanged()
        {
            Invalidate();
            CellValueChanged?.Invoke(this, new GridCellValueChangedEventArgs());
        }

        private int[] ColumnWidths()
        {
            var columns = PrimaryGrid.Columns.List;
            int width = ClientSize.Width - (scroll.Visible ? scroll.Width : 0);
            int fills = columns.Count(c => c.AutoSizeMode == ColumnAutoSizeMode.Fill);
            int left = Math.Max(0, width - columns.Where(c => c.AutoSizeMode != ColumnAutoSizeMode.Fill).Sum(c => c.Width));
            return columns.Select(c => c.AutoSizeMode == ColumnAutoSizeMode.Fill ? left / fills : c.Width).ToArray();
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            RowsChanged();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            g.Clear(BackColor);
            var columns = PrimaryGrid.Columns.List;
            int[] widths = ColumnWidths();
            int width = widths.Sum();
            int y = HeaderHeight - scroll.Value;
            foreach (GridRow row in PrimaryGrid.Rows.List)
            {
                if (y + RowHeight > HeaderHeight && y < ClientSize.Height)
                {
                    bool active = row == PrimaryGrid.ActiveRow;
                    if (active)
                        g.FillRectangle(SystemBrushes.Highlight, 0, y, width, RowHeight);
                    int x = 0;
                    for (int i = 0; i < columns.Count; i++)
                    {
                        if (i < row.List.Count)
                            PaintCell(g, columns[i], row.List[i].Value, new Rectangle(x, y, widths[i], RowHeight), active);
                        x += widths[i];
                    }
                    g.DrawLine(SystemPens.ControlLight, 0, y + RowHeight - 1, width, y + RowHeight - 1);
                }
                y += RowHeight;
            }
            if (PrimaryGrid.Rows.Count == 0)
                TextRenderer.DrawText(g, PrimaryGrid.NoRowsText, Font, new Rectangle(0, HeaderHeight, ClientSize.Width, ClientSize.Height - HeaderHeight), SystemColors.GrayText,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
            g.FillRectangle(SystemBrushes.Control, 0, 0, ClientSize.Width, HeaderHeight);
            int hx = 0;
            for (int i = 0; i < columns.Count; i++)
            {
                TextRenderer.DrawText(g, columns[i].Name, Font, new Rectangle(hx + 3, 0, widths[i] - 6, HeaderHeight), SystemColors.ControlText,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
                hx += widths[i];
                g.DrawLine(SystemPens.ControlDark, hx - 1, 3, hx - 1, HeaderHeight - 4);
            }
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, ClientSize.Width, HeaderHeight - 1);
        }

        private void PaintCell(Graphics g, GridColumn column, object value, Rectangle cell, bool active)
        {
            if (column.EditorType == typeof(GridCheckBoxXEditControl))
            {
                ControlPaint.DrawCheckBox(g, cell.X + (cell.Width - 13) / 2, cell.Y + (cell.Height - 13) / 2, 13, 13,
                    true.Equals(value) ? ButtonState.Checked : ButtonState.Normal);
            }
            else if (column.EditorType == typeof(GridImageEditControl))
            {
                Image image = value as Image;
                if (image == null || image.Width == 0 || image.Height == 0)
                    return;
                cell.Inflate(-2, -2);
                float scale = Math.Min((float)cell.Width / image.Width, (float)cell.Height / image.Height);
                Size size = new Size((int)(image.Width * scale), (int)(image.Height * scale));
                g.DrawImage(image, new Rectangle(cell.X + (cell.Width - size.Width) / 2, cell.Y + (cell.Height - size.Height) / 2, size.Width, size.Height));
            }
            else
            {
                cell.Inflate(-3, 0);
                TextRenderer.DrawText(g, Convert.ToString(value), Font, cell, active ? SystemColors.HighlightText : ForeColor,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            Focus();
            int index = (e.Y - HeaderHeight + scroll.Value) / RowHeight;
            if (e.Button != MouseButtons.Left || e.Y < HeaderHeight || index >= PrimaryGrid.Rows.Count)
                return;
            GridRow row = PrimaryGrid.Rows[index];
            PrimaryGrid.ActiveRow = row;
            int[] widths = ColumnWidths();
            int x = 0;
            for (int i = 0; i < widths.Length; i++)
            {
                GridColumn column = PrimaryGrid.Columns.List[i];
                // Only check box cells are edited here, flipped by one left click anywhere in
                // their cell, while text and picture cells never open an editor as they do in the
                // library's grid.
                if (e.X >= x && e.X < x + widths[i] && i < row.List.Count && !column.ReadOnly && column.EditorType == typeof(GridCheckBoxXEditControl))
                    row.List[i].Value = !true.Equals(row.List[i].Value);
                x += widths[i];
            }
            CellClick?.Invoke(this, new GridCellClickEventArgs(PrimaryGrid));
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            if (scroll.Visible)
                scroll.Value = Math.Max(0, Math.Min(scroll.Maximum - scroll.LargeChange + 1, scroll.Value - e.Delta / 120 * RowHeight));
        }
    }

    public class FilterExprColors
    {
        public Color SysFunction { get; set; }
    }

    /// <summary>
    /// Holds only the panel here, while the library's click arguments also carry the clicked cell
    /// and the mouse event.
    /// </summary>
    public class GridCellClickEventArgs : EventArgs
    {
        internal GridCellClickEventArgs(GridPanel panel)
        {
            GridPanel = panel;
        }

        public GridPanel GridPanel { get; }
    }

    /// <summary>
    /// Carries no data, so a handler can't learn which cell changed or its old and new values,
    /// which the library's arguments supply.
    /// </summary>
    public class GridCellValueChangedEventArgs : EventArgs
    {
    }
}
