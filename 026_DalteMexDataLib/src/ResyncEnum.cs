namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies whether underlying values are overwritten during a resync.
	/// </summary>
	public enum ResyncEnum
	{
		/// <summary>
		/// There is no zero member, so the default value matches neither option.
		/// </summary>
		adResyncUnderlyingValues = 1,
		adResyncAllValues = 2,
	}
}
