/*
 * A drop-down grid type that adds nothing to C1TrueDBGrid.
 */
using C1.Win.C1TrueDBGrid;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class TDBDropDown : C1TrueDBGrid
    {
      
    }
}
