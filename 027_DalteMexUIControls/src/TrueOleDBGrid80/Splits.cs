/*
 * A plain list of C1 splits that adds nothing to List.
 */
using System.Collections.Generic;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class Splits :  List<C1.Win.C1TrueDBGrid.Split>
    {
       
    }
}
