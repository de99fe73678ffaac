// Stands in for the DotNetBar enumerations the program names, with the members it uses.
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public enum eShortcut
    {
        F1 = Keys.F1,
        CtrlA = Keys.Control | Keys.A,
        CtrlC = Keys.Control | Keys.C,
        CtrlV = Keys.Control | Keys.V,
        CtrlX = Keys.Control | Keys.X,
        CtrlY = Keys.Control | Keys.Y,
        CtrlZ = Keys.Control | Keys.Z,
        Del = Keys.Delete,
        Ins = Keys.Insert
    }

    public enum eDotNetBarStyle { VS2005 }

    public enum eColorSchemePart
    {
        None,
        BarBackground,
        BarDockedBorder,
        ItemText,
        ItemPressedBackground,
        ItemPressedBorder,
        ItemCheckedBackground,
        MenuBackground
    }

    public enum eOrientation { Horizontal, Vertical }

    public enum eGrabHandleStyle { Caption }

    public enum eLayoutType { DockContainer }

    public enum eSplitterStyle { Mozilla }
}
