/*
 * Names three bookmark positions, current, first and last, numbered 0 to 2.
 */
namespace DalteMex.DataLib
{
	public enum BookmarkEnum
	{
		adBookmarkCurrent = 0,
		adBookmarkFirst = 1,
		adBookmarkLast = 2,
	}
}
