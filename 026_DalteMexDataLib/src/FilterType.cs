namespace DalteMex.DataLib
{
	/// <summary>
	/// Special filter expressions for a Recordset.
	/// </summary>
	public static class FilterType
	{
		public const string None = "";
		/// <summary>
		/// The bracketed text marks a named record group, not a field expression.
		/// </summary>
		public const string PendingRecords = "[PENDING RECORDS]";
		public const string FailedBatchRecords = "[FAILED BATCH RECORDS]";
		public const string AffectedRecords = "[AFFECTED RECORDS]";
	}
}
