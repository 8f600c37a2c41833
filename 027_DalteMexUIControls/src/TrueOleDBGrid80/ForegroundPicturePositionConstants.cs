/*
 * Places a foreground picture beside, around or instead of text, numbered 0 to 7.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum ForegroundPicturePositionConstants
    {
        dbgFPLeft = 0,
        dbgFPRight = 1,

        dbgFPLeftOfText = 2,
        dbgFPRightOfText = 3,
        dbgFPTopOfText = 4,

        dbgFPBottomOfText = 5,

        dbgFPPictureOnly = 6,
        dbgFPTextOnly = 7
    }
}
