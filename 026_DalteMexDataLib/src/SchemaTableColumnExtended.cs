/*
 * Column-name constants for reading schema-table rows by name. Each value equals its field name,
 * so a lookup such as row[IsReadOnly] uses exactly that column name.
 */
using System.Data.Common;

namespace DalteMex.DataLib
{
	public static class SchemaTableColumnExtended
	{
		public static readonly string BaseCatalogName = "BaseCatalogName";
		public static readonly string IsAutoIncrement = "IsAutoIncrement";
		public static readonly string IsHidden = "IsHidden";
		public static readonly string IsReadOnly = "IsReadOnly";
		public static readonly string AllowDBNull = "AllowDBNull";
		public static readonly string HasDefaultValue = "HasDefaultValue";
	}
}
