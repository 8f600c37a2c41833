/*
 * Lists record filter groups; values run 0 to 3, then 5 for conflicting records.
 */
namespace DalteMex.DataLib
{
	public enum FilterGroupEnum
	{
		adFilterNone = 0,
		adFilterPendingRecords = 1,
		adFilterAffectedRecords = 2,
		adFilterFetchedRecords = 3,
		adFilterConflictingRecords = 5,
	}
}
