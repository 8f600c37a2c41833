/*
 * Numbers eight ways to mark the current cell or row: borders, highlighting, floating editor or
 * none.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum MarqueeStyleConstants
    {
        dbgDottedCellBorder = 0,
        dbgSolidCellBorder = 1,
        dbgHighlightCell = 2,
        dbgHighlightRow = 3,

        dbgHighlightRowRaiseCell = 4,
        dbgNoMarquee = 5,

        dbgFloatingEditor = 6,

        dbgDottedRowBorder = 7
    }
}
