namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies the format in which a Recordset is saved.
	/// </summary>
	public enum PersistFormatEnum
	{
		/// <summary>
		/// None is the zero default; XML is the only save format listed.
		/// </summary>
		None = 0,
		adPersistXML = 1,
	}
}
