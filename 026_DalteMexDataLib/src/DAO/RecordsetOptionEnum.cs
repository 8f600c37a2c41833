namespace DalteMex.DataLib.DAO
{
	/// <summary>
	/// The value of these constants specifies characteristics of Recordset objects.
	/// </summary>
	public enum RecordsetOptionEnum
	{
		/// <summary>
		/// Values run from 0 to 7 and are not bits: dbInconsistent | dbConsistent equals
		/// dbSQLPassThrough.
		/// </summary>
		dbDenyWrite = 0, // 0x00000000

		dbInconsistent = 1,

		dbConsistent = 2,

		dbSQLPassThrough = 3,

		dbFailOnError = 4,

		dbSeeChanges = 5,

		dbRunAsync = 6,

		dbExecDirect = 7,
	}
}
