namespace DalteMex.DataLib
{
	/// <summary>
	/// Represents the collection of all Field objects in a TableDef, Recordset, QueryDef, or Index object.
	/// </summary>
	public interface IFields
	{
		int Count { get; }

		/// <summary>
		/// These indexers are for a field known to exist; use TryGet when the field may be absent.
		/// </summary>
		IField this[int ordinal] { get; }

		IField this[string columnName] { get; }

		/// <summary>
		/// The enumeration value names the column, as it does for TryGet(System.Enum).
		/// </summary>
		IField this[System.Enum columnEnum] { get; }

		/// <summary>
		/// Adds a field with its name, CLR type, defined size and starting value.
		/// </summary>
		void Append(string name, System.Type type, int definedSize, object val);

		/// <summary>
		/// Gets the field with the specified column name, if present.
		/// </summary>
		IField TryGet(string columnName);

		/// <summary>
		/// Gets the field at the specified ordinal position, if present.
		/// </summary>
		IField TryGet(int ordinal);

		/// <summary>
		/// Gets the field named by the specified enumeration value, if present.
		/// </summary>
		IField TryGet(System.Enum columnEnum);
	}

	/// <summary>
	/// Represents a typed collection of fields.
	/// </summary>
	/// <typeparam name="TField">The field type.</typeparam>
	public interface IFields<TField> where TField : IField
	{
		/// <summary>
		/// Typed counterparts of the IFields indexers, returning TField so callers need no cast.
		/// </summary>
		TField this[int ordinal] { get; }

		TField this[string columnName] { get; }

		TField this[System.Enum columnEnum] { get; }
	}
}
