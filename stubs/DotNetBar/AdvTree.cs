// Stands in for DevComponents.AdvTree.AdvTreeCellEventArgs, the argument type of a tree's cell events.
using System;

namespace DevComponents.AdvTree
{
    public class AdvTreeCellEventArgs : EventArgs
    {
    }
}
