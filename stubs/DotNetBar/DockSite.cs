// Stands in for DevComponents.DotNetBar.DockSite and its document containers: a docked site that
// lays its bars side by side or stacked at the sizes its containers give, scaled to fill the site.
// The strip on the site's inner edge and the gaps between bars can be dragged to resize them.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>
    /// This site only resizes: a left-button drag on its inner edge strip or on a gap between bars
    /// changes sizes. DotNetBar's dock site also lets bars be dragged out to float or to dock
    /// elsewhere.
    /// </summary>
    public class DockSite : Control
    {
        internal const int Gap = 3;
        private DocumentDockContainer container;
        private DocumentDockContainer dragOwner;
        private int dragIndex;
        private bool dragEdge;
        private Point dragLast;
        private bool arranging;

        public DocumentDockContainer DocumentDockContainer
        {
            get { return container; }
            set { container = value; PerformLayout(); }
        }

        private bool Vertical
        {
            get { return Dock == DockStyle.Left || Dock == DockStyle.Right; }
        }

        private Rectangle Edge
        {
            get
            {
                Size s = ClientSize;
                switch (Dock)
                {
                    case DockStyle.Right: return new Rectangle(0, 0, Gap, s.Height);
                    case DockStyle.Left: return new Rectangle(s.Width - Gap, 0, Gap, s.Height);
                    case DockStyle.Bottom: return new Rectangle(0, 0, s.Width, Gap);
                    default: return new Rectangle(0, s.Height - Gap, s.Width, Gap);
                }
            }
        }

        internal void FitToBars()
        {
            if (!container.BarContainers().Any())
                return;
            Size p = container.Shown ? container.Preferred + new Size(Gap, Gap) : Size.Empty;
            if (Vertical)
                Width = p.Width;
            else
                Height = p.Height;
            PerformLayout();
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            if (arranging || container == null || !container.Shown)
                return;
            Rectangle r = ClientRectangle;
            if (Vertical)
                r.Width -= Gap;
            else
                r.Height -= Gap;
            if (Dock == DockStyle.Right)
                r.X += Gap;
            else if (Dock == DockStyle.Bottom)
                r.Y += Gap;
            arranging = true;
            container.Arrange(r);
            arranging = false;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            dragOwner = null;
            dragEdge = false;
            if (e.Button != MouseButtons.Left || container == null || !container.Shown)
                return;
            dragLast = PointToScreen(e.Location);
            dragEdge = Edge.Contains(e.Location);
            if (!dragEdge)
                container.FindGap(e.Location, ref dragOwner, ref dragIndex);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (e.Button == MouseButtons.Left && (dragEdge || dragOwner != null))
            {
                Point p = PointToScreen(e.Location);
                Size d = new Size(p.X - dragLast.X, p.Y - dragLast.Y);
                dragLast = p;
                if (dragOwner != null)
                {
                    arranging = true;
                    dragOwner.MoveGap(dragIndex, dragOwner.Orientation == eOrientation.Horizontal ? d.Width : d.Height);
                    arranging = false;
                }
                else if (Dock == DockStyle.Right)
                    Width -= d.Width;
                else if (Dock == DockStyle.Left)
                    Width += d.Width;
                else if (Dock == DockStyle.Bottom)
                    Height -= d.Height;
                else
                    Height += d.Height;
                return;
            }
            DocumentDockContainer owner = null;
            int index = 0;
            if (container == null || !container.Shown)
                Cursor = Cursors.Default;
            else if (Edge.Contains(e.Location))
                Cursor = Vertical ? Cursors.VSplit : Cursors.HSplit;
            else if (container.FindGap(e.Location, ref owner, ref index))
                Cursor = owner.Orientation == eOrientation.Horizontal ? Cursors.VSplit : Cursors.HSplit;
            else
                Cursor = Cursors.Default;
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            dragOwner = null;
            dragEdge = false;
        }
    }

    public abstract class DocumentBaseContainer
    {
        internal Rectangle Bounds;
        internal abstract bool Shown { get; }
        internal abstract Size Preferred { get; }
        internal abstract void Arrange(Rectangle r);
        internal abstract IEnumerable<DocumentBarContainer> BarContainers();
    }

    public class DocumentBarContainer : DocumentBaseContainer
    {
        internal readonly Bar Bar;
        internal int Width;
        internal int Height;

        public DocumentBarContainer(Bar bar, int width, int height)
        {
            Bar = bar;
            Width = width;
            Height = height;
        }

        internal override bool Shown
        {
            get { return Bar.Shown; }
        }

        internal override Size Preferred
        {
            get { return new Size(Width, Height); }
        }

        internal override void Arrange(Rectangle r)
        {
            Bounds = r;
            Width = r.Width;
            Height = r.Height;
            Bar.Bounds = r;
        }

        internal override IEnumerable<DocumentBarContainer> BarContainers()
        {
            yield return this;
        }
    }

    public class DocumentDockContainer : DocumentBaseContainer
    {
        private const int MinimumPart = 30;
        private readonly DocumentBaseContainer[] parts;
        internal readonly eOrientation Orientation;

        public DocumentDockContainer() : this(new DocumentBaseContainer[0], eOrientation.Horizontal)
        {
        }

        public DocumentDockContainer(DocumentBaseContainer[] documents, eOrientation orientation)
        {
            parts = documents;
            Orientation = orientation;
        }

        private List<DocumentBaseContainer> ShownParts
        {
            get { return parts.Where(p => p.Shown).ToList(); }
        }

        internal override bool Shown
        {
            get { return parts.Any(p => p.Shown); }
        }

        private int Along(Size s)
        {
            return Orientation == eOrientation.Horizontal ? s.Width : s.Height;
        }

        internal override Size Preferred
        {
            get
            {
                List<DocumentBaseContainer> shown = ShownParts;
                int along = shown.Sum(p => Along(p.Preferred)) + DockSite.Gap * Math.Max(0, shown.Count - 1);
                int across = shown.Select(p => Orientation == eOrientation.Horizontal ? p.Preferred.Height : p.Preferred.Width).DefaultIfEmpty().Max();
                return Orientation == eOrientation.Horizontal ? new Size(along, across) : new Size(across, along);
            }
        }

        internal override void Arrange(Rectangle r)
        {
            Bounds = r;
            List<DocumentBaseContainer> shown = ShownParts;
            int space = Math.Max(0, Along(r.Size) - DockSite.Gap * (shown.Count - 1));
            int wanted = Math.Max(1, shown.Sum(p => Along(p.Preferred)));
            int pos = Orientation == eOrientation.Horizontal ? r.X : r.Y;
            int used = 0;
            for (int i = 0; i < shown.Count; i++)
            {
                int size = i == shown.Count - 1 ? space - used : (int)((long)Along(shown[i].Preferred) * space / wanted);
                if (Orientation == eOrientation.Horizontal)
                    shown[i].Arrange(new Rectangle(pos, r.Y, size, r.Height));
                else
                    shown[i].Arrange(new Rectangle(r.X, pos, r.Width, size));
                used += size;
                pos += size + DockSite.Gap;
            }
        }

        internal override IEnumerable<DocumentBarContainer> BarContainers()
        {
            return parts.SelectMany(p => p.BarContainers());
        }

        internal bool FindGap(Point p, ref DocumentDockContainer owner, ref int index)
        {
            List<DocumentBaseContainer> shown = ShownParts;
            for (int i = 0; i < shown.Count - 1; i++)
            {
                Rectangle a = shown[i].Bounds;
                Rectangle gap = Orientation == eOrientation.Horizontal
                    ? new Rectangle(a.Right, Bounds.Y, DockSite.Gap, Bounds.Height)
                    : new Rectangle(Bounds.X, a.Bottom, Bounds.Width, DockSite.Gap);
                if (gap.Contains(p))
                {
                    owner = this;
                    index = i;
                    return true;
                }
            }
            foreach (DocumentDockContainer inner in shown.OfType<DocumentDockContainer>())
                if (inner.FindGap(p, ref owner, ref index))
                    return true;
            return false;
        }

        internal void MoveGap(int index, int delta)
        {
            List<DocumentBaseContainer> shown = ShownParts;
            Rectangle a = shown[index].Bounds;
            Rectangle b = shown[index + 1].Bounds;
            int least = MinimumPart - Along(a.Size), most = Along(b.Size) - MinimumPart;
            if (least > most)
                return;
            delta = Math.Max(least, Math.Min(delta, most));
            if (Orientation == eOrientation.Horizontal)
            {
                a.Width += delta;
                b.X += delta;
                b.Width -= delta;
            }
            else
            {
                a.Height += delta;
                b.Y += delta;
                b.Height -= delta;
            }
            shown[index].Arrange(a);
            shown[index + 1].Arrange(b);
        }
    }
}
