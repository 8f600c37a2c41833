/*
 * Lists record edit states, from none (0) through in-progress, add and delete (1, 2, 4).
 */
namespace DalteMex.DataLib
{
	public enum EditModeEnum
	{
		adEditNone = 0,
		adEditInProgress = 1,
		adEditAdd = 2,
		adEditDelete = 4,
	}
}
