/*
 * Stream write mode enumeration with one member, write-char, valued 0.
 */
namespace DalteMex.DataLib
{
	public enum StreamWriteEnum
	{
		adWriteChar = 0,
	}
}
