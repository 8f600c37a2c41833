namespace DalteMex.DataLib
{
	/// <summary>
	/// Contains details about a data access error.
	/// </summary>
	public interface IError
	{
		/// <summary>
		/// Each property matches one AddError parameter; HelpContext comes from helpContextId.
		/// </summary>
		string Description { get; }

		int HelpContext { get; }

		string HelpFile { get; }

		int NativeError { get; }

		int Number { get; }

		string Source { get; }

		string SQLState { get; }
	}
}
