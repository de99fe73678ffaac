// Stands in for DevComponents.DotNetBar.ExpandableSplitter: a splitter that resizes the control
// docked before it, painted with its back and grip colours (the hot ones under the mouse).
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class ExpandableSplitter : Splitter
    {
        private bool hot;

        public Color BackColor2 { get; set; }
        public eColorSchemePart BackColor2SchemePart { get; set; }
        public eColorSchemePart BackColorSchemePart { get; set; }
        public Color ExpandFillColor { get; set; }
        public eColorSchemePart ExpandFillColorSchemePart { get; set; }
        public Color ExpandLineColor { get; set; }
        public eColorSchemePart ExpandLineColorSchemePart { get; set; }
        public Color GripDarkColor { get; set; }
        public eColorSchemePart GripDarkColorSchemePart { get; set; }
        public Color GripLightColor { get; set; }
        public eColorSchemePart GripLightColorSchemePart { get; set; }
        public Color HotBackColor { get; set; }
        public Color HotBackColor2 { get; set; }
        public eColorSchemePart HotBackColor2SchemePart { get; set; }
        public eColorSchemePart HotBackColorSchemePart { get; set; }
        public Color HotExpandFillColor { get; set; }
        public eColorSchemePart HotExpandFillColorSchemePart { get; set; }
        public Color HotExpandLineColor { get; set; }
        public eColorSchemePart HotExpandLineColorSchemePart { get; set; }
        public Color HotGripDarkColor { get; set; }
        public eColorSchemePart HotGripDarkColorSchemePart { get; set; }
        public Color HotGripLightColor { get; set; }
        public eColorSchemePart HotGripLightColorSchemePart { get; set; }
        public eSplitterStyle Style { get; set; }

        protected override void OnMouseEnter(EventArgs e)
        {
            base.OnMouseEnter(e);
            hot = true;
            Invalidate();
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
            hot = false;
            Invalidate();
        }

        /// <summary>
        /// Paints a flat back and a row of grip dots. The Expand*, BackColor2 and *SchemePart
        /// settings are never read here, whereas DotNetBar's splitter uses them to draw a gradient
        /// and an expand button that collapses the neighbouring control when clicked.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            using (Brush back = new SolidBrush(hot ? HotBackColor : BackColor))
                e.Graphics.FillRectangle(back, ClientRectangle);
            bool across = Dock == DockStyle.Top || Dock == DockStyle.Bottom;
            int length = across ? Width : Height;
            int thick = across ? Height : Width;
            using (Brush dark = new SolidBrush(hot ? HotGripDarkColor : GripDarkColor))
            using (Brush light = new SolidBrush(hot ? HotGripLightColor : GripLightColor))
            {
                for (int i = -4; i <= 4; i++)
                {
                    int a = length / 2 + i * 4, b = (thick - 2) / 2;
                    e.Graphics.FillRectangle(light, across ? a + 1 : b + 1, across ? b + 1 : a + 1, 2, 2);
                    e.Graphics.FillRectangle(dark, across ? a : b, across ? b : a, 2, 2);
                }
            }
        }
    }
}
