/*
 * Numbers three fetch-cell-style modes, from none to add-new column.
 */
namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public enum FetchCellStyleConstants
    {
        dbgFetchCellStyleNone = 0,
        dbgFetchCellStyleColumn = 1,
        dbgFetchCellStyleAddNewColumn = 2
    }
}
