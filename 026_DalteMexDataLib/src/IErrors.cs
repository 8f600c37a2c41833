namespace DalteMex.DataLib
{
	/// <summary>
	/// Represents the collection of Error objects created by the most recent failed DAO operation.
	/// </summary>
	public interface IErrors
	{
		/// <summary>
		/// Returns the number of Error objects in an Errors collection.
		/// </summary>
		int Count { get; }

		/// <summary>
		/// Gets an Error object defined in the Errors collection.
		/// </summary>
		/// <param name="index">Identifies which object in the Errors collection is referenced.</param>
		/// <returns>Any Error object in the Errors collection. Read-only.</returns>
		IError this[int index] { get; }

		/// <summary>
		/// Appends one error to the collection.
		/// </summary>
		void Add(IError item);

		/// <summary>
		/// Empties the collection so Count starts again from zero.
		/// </summary>
		void Clear();
	}
}
