namespace DalteMex.DataLib.SQLClinet.DAO
{
	/// <summary>
	/// This type has the same name and value as LanguageConstants in the DAO namespace, but it is a
	/// separate type.
	/// </summary>
	public enum LanguageConstants
	{
		/// <summary>
		/// Japanese
		/// </summary>
		dbLangJapanese = 1, // 0x00000001
	}
}
