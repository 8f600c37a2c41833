namespace DalteMex.DataLib.DAO
{
	/// <summary>
	/// The values are separate bits meant to be ORed, though the type has no Flags attribute.
	/// dbSystemObject is negative because bit 31 is set: 0x80000002 read as an int is -2147483646.
	/// Combined with dbHiddenObject, it gives 0x80000003.
	/// </summary>
	public enum TableDefAttributeEnum
	{
		/// <summary>
		/// Microsoft Jet workspaces only: The table is a linked table from an ODBC data source. This constant cannot be changed after the table object is appended.
		/// </summary>
		dbAttachedODBC = 536870912, // 0x20000000

		/// <summary>
		/// Microsoft Jet workspaces only: The table is a linked table; this includes linked ODBC tables. This constant cannot be changed after the table object is appended.
		/// </summary>
		dbAttachedTable = 1073741824, // 0x40000000

		/// <summary>
		/// Microsoft Jet workspaces only: When used with dbAttachSavePWD, the connection for the table is read-write and the workspace user ID (UID) and password (PWD) are used to connect.
		/// </summary>
		dbAttachExclusive = 65536, // 0x00010000

		/// <summary>
		/// Microsoft Jet workspaces only: Saves the password with the linked table definition. This constant cannot be changed after the table object is appended.
		/// </summary>
		dbAttachSavePWD = 131072, // 0x00020000

		/// <summary>
		/// The table is hidden in the user interface. This constant can only be used in conjunction with dbSystemObject.
		/// </summary>
		dbHiddenObject = 1, // 0x00000001

		/// <summary>
		/// The table is a system table. To create a hidden system table, combine dbHiddenObject and dbSystemObject.
		/// </summary>
		dbSystemObject = -2147483646, // 0x80000002
	}
}
