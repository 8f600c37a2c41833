namespace DalteMex.DataLib.DAO
{
	/// <summary>
	/// Represents the version of the database engine used to manipulate Jet databases.
	/// </summary>
	public enum DatabaseTypeEnum
	{
		/// <summary>
		/// This is the only version constant listed; the default 0 matches no member.
		/// </summary>
		dbVersion40 = 64, // 0x00000040
	}
}
