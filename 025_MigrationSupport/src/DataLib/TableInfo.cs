/*
 * Describes the base table behind a schema-table row: catalog, schema and table names as bracketed
 * parts, and whether that row is a key or auto-increment column. Each part comes from
 * GetSchemaValue with its trailing dot already attached, so the fully qualified name is plain
 * concatenation of the three. The static overload builds the same name straight from a row without
 * creating an instance.
 */
using System;
using System.Data;
using System.Data.Common;

namespace MigrationSupport.DataLib
{
    public class TableInfo
    {
        string _catalogName;
        public string CatalogName 
        {
            get { return _catalogName; }
            private set { _catalogName = value; }
        }

        public string FullyQualifiedTableName 
        {
            get { return GetFullyQualifiedTableName(CatalogName, SchemaName, TableName); }
        }

        public bool HasAutoIncrementColumn { get; private set; }

        public bool HasPrimaryKey { get; private set; }

        string _schemaName;
        public string SchemaName 
        {
            get { return _schemaName; }
            private set { _schemaName = value; }
        }

        string _tableName;
        public string TableName 
        {
            get { return _tableName; }
            private set { _tableName = value; }
        }

        public static string GetFullyQualifiedTableName(DataRow schemaRow)
        {
            string catalogName = string.Empty;
            string schemaName = string.Empty;
            string tableName = string.Empty;

            // Get all three values for fully qualified parts.
            catalogName = GetSchemaValue(schemaRow, SchemaTableColumnExtended.BaseCatalogName, ".");
            schemaName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseSchemaName, ".");
            tableName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseTableName, string.Empty);
            // When the catalog is present but the schema is missing, the schema part becomes a
            // bare "." so the catalog still joins the table name, e.g. "[db]." + "." + "[t]" gives
            // "[db]..[t]".
            if (!string.IsNullOrWhiteSpace(catalogName) && string.IsNullOrWhiteSpace(schemaName))
            {
                schemaName = ".";
            }

            return GetFullyQualifiedTableName(catalogName, schemaName, tableName);
        }

        public TableInfo(DataRow schemaRow)
            : this()
        {
            // Catalog db, schema dbo and table t give "[db].", "[dbo]." and "[t]", which
            // concatenate to "[db].[dbo].[t]"; the table part takes no separator because it ends
            // the name.
            CatalogName = GetSchemaValue(schemaRow, SchemaTableColumnExtended.BaseCatalogName, ".");
            SchemaName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseSchemaName, ".");
            TableName = GetSchemaValue(schemaRow, SchemaTableColumn.BaseTableName, String.Empty);
            if (!string.IsNullOrWhiteSpace(CatalogName) && string.IsNullOrWhiteSpace(SchemaName))
            {
                SchemaName = ".";
            }
            // The flags come from this one row only and can only be raised here; SetHasPrimaryKey
            // and SetHasAutoIncrementColumn can later overwrite them either way.
            if (schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault(false))
            {
                HasPrimaryKey = true;
            }
            if (schemaRow[SchemaTableColumnExtended.IsAutoIncrement].ToBooleanOrDefault(false))
            {
                HasAutoIncrementColumn = true;
            }
        }

        /// <summary>
        /// Chained first by the public constructor so every property starts as an empty string or
        /// false before the row is read.
        /// </summary>
        private TableInfo()
        {
            CatalogName = string.Empty;
            SchemaName = string.Empty;
            TableName = string.Empty;
            HasPrimaryKey = false;
            HasAutoIncrementColumn = false;
        }

        internal void SetHasAutoIncrementColumn(bool value)
        {
            this.HasAutoIncrementColumn = value;
        }

        internal void SetHasPrimaryKey(bool value)
        {
            this.HasPrimaryKey = value;
        }

        private static string GetFullyQualifiedTableName(string catalogName, string schemaName, string tableName)
        {
            return string.Format("{0}{1}{2}", catalogName, schemaName, tableName);
        }

        private static string GetSchemaValue(DataRow schemaRow, string columnName, string seperator)
        {
            // A blank or whitespace cell, including DBNull whose string form is empty, yields an
            // empty string with no brackets or separator, which drops that part from the name.
            if (!string.IsNullOrWhiteSpace(schemaRow[columnName].ToString()))
            {
                return string.Format("[{0}]{1}", schemaRow[columnName], seperator);
            }
            return string.Empty;
        }
    }
}
