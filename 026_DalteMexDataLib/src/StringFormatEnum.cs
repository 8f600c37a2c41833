/*
 * String format enumeration with a single clip-string member, valued 2.
 */
namespace DalteMex.DataLib
{
	public enum StringFormatEnum
	{
		adClipString = 2,
	}
}
