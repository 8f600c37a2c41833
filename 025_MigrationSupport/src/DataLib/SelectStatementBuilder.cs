/*
 * Builds a SELECT that re-reads one DataRow by its key. AddColumn is called once per column with
 * that column's schema row. It adds writable columns to the select list, and adds key columns,
 * with parameters made by the base class, to the WHERE list. ToString then joins both lists into
 * the statement.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;


namespace MigrationSupport.DataLib
{
    public class SelectStatementBuilder : StatementBuilder
    {
        public SelectStatementBuilder(TableInfo tableInfo = null, DataRow row = null)
            :base(tableInfo, row)
        {
            SelectClause = new List<string>();
            WhereClause = new List<string>();
        }

        /// <summary>
        /// A statement needs at least one selectable column and one key column; otherwise ToString
        /// yields an empty string.
        /// </summary>
        public override bool IsValid { get {
            return SelectClause.Any() && WhereClause.Any();
        }}

        public IList<string> SelectClause { get; private set; }
        public IList<string> WhereClause { get; private set; }

        public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
        {
            var colType = schemaRow[SchemaTableColumn.ProviderType].ToInt32OrDefault();
            // The original version is used so a key edited in memory still matches the row as it
            // is stored.
            var value = Row[columnIndex, DataRowVersion.Original];

            if (!schemaRow[SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault())
            {
                SelectClause.Add(string.Format("[{0}]", schemaRow[SchemaTableColumn.BaseColumnName]));
            }

            if (schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault())
            {
                parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, colType, value,
                    WhereClause, parameterCount, "[{0}]={1}");
            }
        }

        public override string ToString()
        {
            if (!IsValid) return string.Empty;

            return string.Format("SELECT {0} FROM {1} WHERE {2};",
                string.Join(COMMA_DELIMITER, SelectClause),
                TableInfo.FullyQualifiedTableName,
                string.Join(AND_DELIMITER, WhereClause));
        }
    }
}
