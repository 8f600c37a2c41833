/*
 * Numbers no movement and the four directions right, down, left, up.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum MoveDirectionConstants
    {
        dbgMoveNone = 0,
        dbgMoveRight = 1,
        dbgMoveDown = 2,
        dbgMoveLeft = 3,
        dbgMoveUp = 4
    }
}
