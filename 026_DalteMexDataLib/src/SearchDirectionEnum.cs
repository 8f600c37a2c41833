/*
 * Search direction enumeration with one member, forward, valued 1.
 */
namespace DalteMex.DataLib
{
	public enum SearchDirectionEnum
	{
		adSearchForward = 1,
	}
}
