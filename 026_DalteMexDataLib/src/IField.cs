namespace DalteMex.DataLib
{
	/// <summary>
	/// Represents a column of data with a common data type.
	/// </summary>
	public interface IField
	{
		///<summary>
		/// Gets the size of the data value in a field.
		///</summary>
		int ActualSize { get; }

		System.Type DataType { get; }

		int DefinedSize { get; }

		string Name { get; }

		/// <summary>
		/// NumericScale and Precision are bytes, so only 0 to 255 can be set.
		/// </summary>
		byte NumericScale { get; set; }

		int Ordinal { get; }

		/// <summary>
		/// The value read before any pending change; compare it with Value to see what was edited.
		/// </summary>
		object OriginalValue { get; }

		byte Precision { get; set; }

		/// <summary>
		/// The value currently stored in the database, which can differ from both Value and
		/// OriginalValue.
		/// </summary>
		object UnderlyingValue { get; }

		object Value { get; set; }
	}

	/// <summary>
	/// Represents a field that exposes its provider-specific database type.
	/// </summary>
	/// <typeparam name="TDbTypeEnum">The provider's database type enumeration.</typeparam>
	public interface IField<TDbTypeEnum> where TDbTypeEnum : struct
	{
		/// <summary>
		/// Gets the provider-specific database type of the field.
		/// </summary>
		TDbTypeEnum ProviderDbType { get; }
	}
}
