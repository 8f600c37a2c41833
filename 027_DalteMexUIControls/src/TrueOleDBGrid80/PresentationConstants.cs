/*
 * Numbers five value presentations, from normal text to a check box.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum PresentationConstants
    {
        dbgNormal = 0,
        dbgRadioButton = 1,

        dbgComboBox = 2,

        dbgSortedComboBox = 3,

        dbgCheckBox = 4
    }
}
