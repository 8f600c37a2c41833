/*
 * Describes one base table from a schema row: its bracketed catalog, schema and table names, and
 * whether the columns seen so far include a key or auto-increment column. The qualified name is
 * the plain concatenation of those parts. It serves as the dictionary key that links schema rows,
 * table infos and statement builders, so the instance and static forms must compute it
 * identically.
 */
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
	public class TableInfo
	{
		private TableInfo()
		{
			CatalogName = string.Empty;
			SchemaName = string.Empty;
			TableName = string.Empty;
			HasPrimaryKey = false;
			HasAutoIncrementColumn = false;
		}

		public TableInfo(DataRow schemaRow) : this()
		{
			CatalogName = GetSchemaValue(schemaRow, SchemaTableColumnExtended.BaseCatalogName, ".");
			SchemaName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseSchemaName, ".");
			TableName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseTableName);

			// With a catalog but no schema, a bare dot is added, so catalog db and table T give
			// [db]..[T].
			if(!string.IsNullOrWhiteSpace(CatalogName) && string.IsNullOrWhiteSpace(SchemaName))
			{
				SchemaName = ".";
			}

			// These flags reflect this one column only; RecordsetCommandBuilder merges them across
			// a table's columns through the internal setters.
			if(schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault(false))
			{
				HasPrimaryKey = true;
			}

			if(schemaRow[SchemaTableColumnExtended.IsAutoIncrement].ToBooleanOrDefault(false))
			{
				HasAutoIncrementColumn = true;
			}
		}

		public string CatalogName { get; private set; }

		public string FullyQualifiedTableName
		{
			get { return GetFullyQualifiedTableName(CatalogName, SchemaName, TableName); }
		}

		public bool HasAutoIncrementColumn { get; private set; }

		public bool HasPrimaryKey { get; private set; }

		public string SchemaName { get; private set; }

		public string TableName { get; private set; }

		public static string GetFullyQualifiedTableName(DataRow schemaRow)
		{
			string fullyQualifiedTableName = string.Empty;

			string catalogName = string.Empty;
			string schemaName = string.Empty;
			string tableName = string.Empty;

			catalogName = GetSchemaValue(schemaRow, SchemaTableColumnExtended.BaseCatalogName, ".");
			schemaName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseSchemaName, ".");
			tableName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseTableName);

			if (!string.IsNullOrWhiteSpace(catalogName) && string.IsNullOrWhiteSpace(schemaName))
			{
				schemaName = ".";
			}

			return GetFullyQualifiedTableName(catalogName, schemaName, tableName);
		}

		internal void SetHasAutoIncrementColumn(bool value)
		{
			HasAutoIncrementColumn = value;
		}

		internal void SetHasPrimaryKey(bool value)
		{
			HasPrimaryKey = value;
		}

		private static string GetFullyQualifiedTableName(string catalogName, string schemaName, string tableName)
		{
			return string.Format("{0}{1}{2}", catalogName, schemaName, tableName);
		}

		/// <summary>
		/// Blank values become empty strings; others are bracketed and followed by the separator,
		/// so dbo with a dot gives [dbo].
		/// </summary>
		private static string GetSchemaValue(DataRow schemaRow, string columnName, string seperator = "")
		{
			return string.IsNullOrWhiteSpace(schemaRow[columnName].ToString()) ?
				string.Empty : string.Format("[{0}]{1}", schemaRow[columnName], seperator);
		}
	}
}
