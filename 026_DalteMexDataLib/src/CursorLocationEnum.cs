namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies the location of the cursor service.
	/// </summary>
	public enum CursorLocationEnum
	{
		/// <summary>
		/// None is the zero default; no member has the value 1.
		/// </summary>
		None = 0,
		adUseServer = 2,
		adUseClient = 3,
	}
}
