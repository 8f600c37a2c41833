/*
 * Chooses whether all records (0) or only modified ones (1) are marshaled.
 */
namespace DalteMex.DataLib
{
	public enum MarshalOptionsEnum
	{
		adMarshalAll = 0,
		adMarshalModifiedOnly = 1,
	}
}
