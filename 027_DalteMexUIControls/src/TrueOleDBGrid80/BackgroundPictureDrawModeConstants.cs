/*
 * Picks how a background picture is drawn: centered, tiled or stretched.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum BackgroundPictureDrawModeConstants
    {
        dbgBPCenter = 0,
        dbgBPTile = 1,

        dbgBPStretch = 2
    }
}
