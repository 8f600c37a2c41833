/*
 * Builds one DELETE statement for a single row, collecting one WHERE predicate for each column
 * that identifies the row.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    public class DeleteStatementBuilder : StatementBuilder
    {
        #region constructors

        public DeleteStatementBuilder(TableInfo tableInfo, DataRow row)
            : base(tableInfo, row)
        {
            WhereClause = new List<string>();
        }
        #endregion

        #region public properties

        public override bool IsValid
        {
            get
            {
                // A statement with no predicates is invalid, and ToString then returns an empty
                // string instead of a DELETE that has no WHERE clause.
                return WhereClause.Any();
            }
        }

        public IList<string> WhereClause { get; private set; }

        #endregion public properties

        #region public methods

        public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
        {
            var providerType = schemaRow[SchemaTableColumn.ProviderType].ToInt32OrDefault();

            // Reads the Original version because a deleted DataRow has no Current version to read.
            var value = this.Row[columnIndex, DataRowVersion.Original];

            // When the table has a primary key, only key columns join the WHERE clause. Without a
            // key, every column passed in does, so the row is matched on all of its original
            // values.
            if (!this.TableInfo.HasPrimaryKey || schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault())
            {
                parameterCount = this.AddToQueryClauseAndCreateParameterInfo(schemaRow, providerType, value, WhereClause, parameterCount, "[{0}]={1}");
            }
        }

        public override string ToString()
        {
            if (!IsValid)
                return String.Empty;

            // Predicates are joined with AND_DELIMITER after the fully qualified table name, and
            // the statement ends with a semicolon.
            return String.Format("DELETE FROM {0} WHERE {1};", this.TableInfo.FullyQualifiedTableName, String.Join(AND_DELIMITER, WhereClause));
        }

        #endregion public methods
    }
}
