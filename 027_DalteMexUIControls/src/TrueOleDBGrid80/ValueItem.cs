/*
 * A value item type that adds nothing to the C1 value item.
 */
using C1.Win.C1TrueDBGrid;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class ValueItem : C1.Win.C1TrueDBGrid.ValueItem
    {
       
    }
}
