namespace DalteMex.DataLib.SQLClinet.DAO
{
	/// <summary>
	/// The value of these constants specifies characteristics of Recordset objects.
	/// </summary>
	public enum RecordsetOptionEnum
	{
		/// <summary>
		/// Prevents other users from changing the underlying records.
		/// </summary>
		dbDenyWrite = 0x00000000,

		/// <summary>
		/// dbInconsistent indicates that updates performed by this Recordset object don't need to be consistent with updates made by other users.
		/// </summary>
		dbInconsistent = 0x00000001,

		/// <summary>
		/// dbConsistent indicates that updates performed by this Recordset object are consistent with updates performed by other users.
		/// </summary>
		dbConsistent = 0x00000002,

		/// <summary>
		/// (ODBC only) Sends an SQL statement to an ODBC database for processing.
		/// </summary>
		dbSQLPassThrough = 3,

		/// <summary>
		/// (multiple-step operations) If the dbConsistent option is used and an update fails, causes the entire series of updates to fail.
		///  This constant automatically forces ODBC asynchronous execution.
		/// </summary>
		dbFailOnError = 4,

		/// <summary>
		/// Generates an error if another user is changing data that is being edited.
		/// </summary>
		dbSeeChanges = 5,

		/// <summary>
		/// (ODBC only) Runs the query asynchronously.
		/// </summary>
		dbRunAsync = 6,

		/// <summary>
		/// (ODBC only) Executes a query by skipping SQLPrepare and directly calling SQLExecDirect.
		/// </summary>
		dbExecDirect = 7,
	}
}
