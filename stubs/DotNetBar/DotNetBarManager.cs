// Stands in for DevComponents.DotNetBar.DotNetBarManager: holds the form's dock sites and saves and
// loads the docked bars' layout (name, size, visibility of each bar) as a plain XML file.
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;

namespace DevComponents.DotNetBar
{
    public class DotNetBarManager : Component
    {
        public DotNetBarManager(IContainer container)
        {
            container.Add(this);
        }

        public List<eShortcut> AutoDispatchShortcuts { get; } = new List<eShortcut>();
        public DockSite TopDockSite { get; set; }
        public DockSite BottomDockSite { get; set; }
        public DockSite LeftDockSite { get; set; }
        public DockSite RightDockSite { get; set; }
        public DockSite ToolbarTopDockSite { get; set; }
        public DockSite ToolbarBottomDockSite { get; set; }
        public DockSite ToolbarLeftDockSite { get; set; }
        public DockSite ToolbarRightDockSite { get; set; }
        public bool EnableFullSizeDock { get; set; }
        public string LicenseKey { get; set; }
        public Form ParentForm { get; set; }
        public eDotNetBarStyle Style { get; set; }

        private IEnumerable<DockSite> Sites
        {
            get
            {
                return new[] { TopDockSite, BottomDockSite, LeftDockSite, RightDockSite, ToolbarTopDockSite, ToolbarBottomDockSite, ToolbarLeftDockSite, ToolbarRightDockSite }
                    .Where(s => s != null && s.DocumentDockContainer != null);
            }
        }

        /// <summary>
        /// Writes only each docked bar's name, size and visibility, one element per bar.
        /// DotNetBar's own definition file also records the bars, their items and where they are
        /// docked.
        /// </summary>
        public void SaveDefinition(string fileName)
        {
            XElement root = new XElement("layout");
            foreach (DockSite site in Sites)
                foreach (DocumentBarContainer part in site.DocumentDockContainer.BarContainers())
                    root.Add(new XElement("bar",
                        new XAttribute("name", part.Bar.Name),
                        new XAttribute("width", part.Width),
                        new XAttribute("height", part.Height),
                        new XAttribute("visible", part.Bar.Shown)));
            using (FileStream stream = File.Create(fileName))
                new XDocument(root).Save(stream);
        }

        public void LoadDefinition(string fileName)
        {
            XElement root;
            using (FileStream stream = File.OpenRead(fileName))
                root = XDocument.Load(stream).Root;
            foreach (DockSite site in Sites)
            {
                site.SuspendLayout();
                foreach (DocumentBarContainer part in site.DocumentDockContainer.BarContainers())
                {
                    XElement bar = root.Elements("bar").FirstOrDefault(b => (string)b.Attribute("name") == part.Bar.Name);
                    if (bar == null)
                        continue;
                    part.Width = (int)bar.Attribute("width");
                    part.Height = (int)bar.Attribute("height");
                    part.Bar.Visible = (bool)bar.Attribute("visible");
                }
                site.ResumeLayout(false);
                site.FitToBars();
            }
        }
    }
}
