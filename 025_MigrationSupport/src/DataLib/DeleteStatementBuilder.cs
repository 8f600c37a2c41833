/*
 * Builds a single-row SQL DELETE statement. AddColumn adds an equality condition on the row's
 * original value for each key column, or for every column when the table has no primary key.
 * ToString joins these conditions with AND_DELIMITER, and returns an empty string when no
 * condition was added.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;

namespace MigrationSupport.DataLib
{
    public class DeleteStatementBuilder : StatementBuilder
    {
        public DeleteStatementBuilder(TableInfo tableInfo, DataRow row)
            : base(tableInfo, row)
        {
            WhereClause = new List<string>();
        }

        public override bool IsValid
        {
            get
            {
                return WhereClause.Any();
            }
        }

        public IList<string> WhereClause { get;  private set; }

        public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
        {
            var paramType = schemaRow[SchemaTableColumn.ProviderType].ToInt32OrDefault();
            // The Original version stays readable even after the row has been marked deleted, so
            // the match is on the values as loaded.
            var paramValue = Row[columnIndex, DataRowVersion.Original];
            // Without a primary key, every column counts as a key, so the row is matched on all of
            // its original values.
            var isKey = !TableInfo.HasPrimaryKey || schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault();

            if (isKey)
            {
                parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, paramType, paramValue, WhereClause, parameterCount, "[{0}]={1}");
            }
        }

        public override string ToString()
        {
            if (!IsValid) return string.Empty;
            return string.Format("DELETE FROM {0} WHERE {1};", TableInfo.FullyQualifiedTableName, string.Join(AND_DELIMITER, WhereClause));
        }
    }
}
