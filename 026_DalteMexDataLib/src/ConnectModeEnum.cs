/*
 * Connection mode enumeration with only an unknown mode, valued 0.
 */
namespace DalteMex.DataLib
{
	public enum ConnectModeEnum
	{
		adModeUnknown = 0,
	}
}
