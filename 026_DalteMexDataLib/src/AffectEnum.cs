namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies which records are affected by an operation.
	/// </summary>
	public enum AffectEnum
	{
		/// <summary>
		/// Values start at 1, so a default zero matches no member.
		/// </summary>
		adAffectCurrent = 1,
		adAffectGroup = 2,
		adAffectAll = 3,
		adAffectAllChapters = 4,
	}
}
