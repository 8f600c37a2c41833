/*
 * Numbers three cell tip modes: none, anchored or floating, 0 to 2.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum CellTipPresentationConstants
    {
        dbgNoCellTips = 0,
        dbgAnchored = 1,

        dbgFloating = 2
    }
}
