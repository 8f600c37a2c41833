namespace DalteMex.DataLib.DAO
{
	/// <summary>
	/// Constants specifying the type of Recordset object to create and the valid field types.
	/// </summary>
	public enum RecordsetTypeEnum
	{
		/// <summary>
		/// Table-type Recordset object (Microsoft Jet workspaces only)
		/// </summary>
		dbOpenTable = 1,

		/// <summary>
		/// Dynaset-type Recordset object.
		/// </summary>
		dbOpenDynaset = 2,

		/// <summary>
		/// Snapshot-type Recordset object
		/// </summary>
		dbOpenSnapshot = 4,

		/// <summary>
		/// Forward-only-type Recordset object (ODBCDirect workspaces and other data sources only)
		/// </summary>
		dbOpenForwardOnly = 8,

		/// <summary>
		/// Dynamic-type Recordset object (ODBCDirect workspaces and other data sources only)
		/// </summary>
		dbOpenDynamic = 16, // 0x00000010
	}
}
