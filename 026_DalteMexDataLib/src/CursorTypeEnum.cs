namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies the type of cursor used in a Recordset object.
	/// </summary>
	public enum CursorTypeEnum
	{
		/// <summary>
		/// -1 means no cursor type was chosen; 0, forward-only, is the default.
		/// </summary>
		adOpenUnspecified = -1,
		adOpenForwardOnly = 0,
		adOpenKeyset = 1,
		adOpenDynamic = 2,
		adOpenStatic = 3,
	}
}
