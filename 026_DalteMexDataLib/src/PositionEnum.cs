/*
 * Special negative positions: EOF is -3, BOF is -2 and unknown is -1.
 */
namespace DalteMex.DataLib
{
	public enum PositionEnum
	{
		adPosEOF = -3,
		adPosBOF = -2,
		adPosUnknown = -1,
	}
}
