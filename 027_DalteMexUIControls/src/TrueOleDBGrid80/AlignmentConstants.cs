/*
 * Numbers four text alignments, left, right, center and general, 0 to 3.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum AlignmentConstants
    {
        dbgLeft = 0,
        dbgRight = 1,
        dbgCenter = 2,
        dbgGeneral = 3
    }
}
