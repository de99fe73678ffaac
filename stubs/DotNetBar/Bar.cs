// Stands in for DevComponents.DotNetBar.Bar, BaseItem, DockContainerItem and PanelDockContainer: a
// docked bar shows its Text as a caption above the control of its dock container item.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class Bar : Control, ISupportInitialize
    {
        private const int CaptionHeight = 18;
        internal bool Shown = true;

        public Bar()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
        }

        public List<BaseItem> Items { get; } = new List<BaseItem>();
        /// <summary>
        /// These settings, like GrabHandleStyle, LayoutType and Stretch below, are only stored, and
        /// nothing here reads them. In DotNetBar they change how the bar syncs its caption, handles
        /// tabs and lays itself out.
        /// </summary>
        public bool AutoSyncBarCaption { get; set; }
        public bool CloseSingleTab { get; set; }
        public eGrabHandleStyle GrabHandleStyle { get; set; }
        public eLayoutType LayoutType { get; set; }
        public bool Stretch { get; set; }
        public eDotNetBarStyle Style { get; set; }

        public void BeginInit()
        {
            SuspendLayout();
        }

        public void EndInit()
        {
            ResumeLayout();
        }

        protected override void SetVisibleCore(bool value)
        {
            Shown = value;
            base.SetVisibleCore(value);
            if (Parent != null)
                Parent.PerformLayout();
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            Invalidate();
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            foreach (DockContainerItem item in Items.OfType<DockContainerItem>().Where(i => i.Control != null))
                item.Control.Bounds = new Rectangle(3, CaptionHeight + 5, Math.Max(0, Width - 6), Math.Max(0, Height - CaptionHeight - 8));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle caption = new Rectangle(3, 3, Width - 6, CaptionHeight);
            using (Brush brush = new SolidBrush(SystemColors.InactiveCaption))
                e.Graphics.FillRectangle(brush, caption);
            caption.Inflate(-3, 0);
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, SystemColors.InactiveCaptionText,
                TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
        }
    }

    public abstract class BaseItem
    {
        public string Name { get; set; }
        public string Text { get; set; }
    }

    public class DockContainerItem : BaseItem
    {
        public Control Control { get; set; }
    }

    public class PanelDockContainer : Panel
    {
        public eDotNetBarStyle ColorSchemeStyle { get; set; }
        public ElementStyle Style { get; } = new ElementStyle();
    }

    public class ElementStyle
    {
        public StringAlignment Alignment { get; set; }
        public ElementColor BackColor1 { get; } = new ElementColor();
        public ElementColor BorderColor { get; } = new ElementColor();
        public ElementColor ForeColor { get; } = new ElementColor();
        public int GradientAngle { get; set; }
    }

    public class ElementColor
    {
        public eColorSchemePart ColorSchemePart { get; set; }
    }
}
