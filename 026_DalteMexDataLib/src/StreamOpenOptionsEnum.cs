/*
 * Stream open options enumeration with only an unspecified member, valued -1.
 */
namespace DalteMex.DataLib
{
	public enum StreamOpenOptionsEnum
	{
		adOpenStreamUnspecified = -1,
	}
}
