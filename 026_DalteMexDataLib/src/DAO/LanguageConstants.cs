namespace DalteMex.DataLib.DAO
{
	/// <summary>
	/// The single member has the value 1, so the default 0 matches none.
	/// </summary>
	public enum LanguageConstants
	{
		/// <summary>
		/// Japanese
		/// </summary>
		dbLangJapanese = 1, // 0x00000001
	}
}
