namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies how a provider should execute a command.
	/// </summary>
	public enum ExecuteOptionEnum
	{
		/// <summary>
		/// -1 has every bit set, so OR-ing it with other options gives -1 again.
		/// </summary>
		adOptionUnspecified = -1,
		adAsyncExecute = 16,
		adAsyncFetch = 32,
		adAsyncFetchNonBlocking = 64,
		adExecuteNoRecords = 128,
		adExecuteStream = 1024,
		adExecuteRecord = 2048,
	}
}
