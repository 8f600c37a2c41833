/*
 * Two object states are defined here: closed is 0 and open is 1.
 */
namespace DalteMex.DataLib
{
	public enum ObjectStateEnum
	{
		adStateClosed = 0,
		adStateOpen = 1,
	}
}
