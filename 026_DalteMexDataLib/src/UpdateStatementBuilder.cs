/*
 * Builds a parameterized UPDATE for one DataRow from its current and original versions. Each
 * column passed to AddColumn can add a SET term with the current value and a WHERE term with the
 * original value. The WHERE gets changed columns, key columns, or every column when the table has
 * no primary key. ToString yields a statement only when both lists have terms.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    public class UpdateStatementBuilder : StatementBuilder
    {
        public UpdateStatementBuilder(TableInfo tableInfo = null, System.Data.DataRow row = null)
            : base(tableInfo, row)
        {
            SetClause = new List<string>();
            WhereClause = new List<string>();
        }

        public override bool IsValid
        {
            // With no changed column or no WHERE term, the builder is invalid, and ToString
            // returns an empty string.
            get { return SetClause.Any() && WhereClause.Any(); }
        }
        public IList<string> SetClause { get; private set; }
        public IList<string> WhereClause { get; private set; }

        public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
        {
            var providerType = schemaRow[SchemaTableColumn.ProviderType].ToInt32OrDefault(0);
            var addToUpdateSetClause = false;
            // Reading the Original version throws VersionNotFoundException for a row that has
            // none, such as a newly added row.
            var currentValue = Row[columnIndex, DataRowVersion.Current];
            var originalValue = Row[columnIndex, DataRowVersion.Original];
            // != on boxed objects compares references, so Equals is the real value test. For
            // example, original 5 and current 7 give a SET term, and so does DBNull changing to 7.
            // A read-only column or a null original gets no SET term.
            if (!schemaRow[SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault(false)
                && currentValue != originalValue
                && originalValue != null && !originalValue.Equals(currentValue))
            {
                addToUpdateSetClause = true;
                // The count returned here is passed on to the WHERE step.
                parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, providerType, currentValue, SetClause,
                    parameterCount, "[{0}]={1}");
            }

            // For example, with key Id and a changed Name, the WHERE gets [Name] with its original
            // value and [Id]. Without a primary key, every column passed in is matched on its
            // original value.
            if (addToUpdateSetClause || !TableInfo.HasPrimaryKey || schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault(false))
                parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, providerType, originalValue, WhereClause, parameterCount, "[{0}]={1}");
        }

        public override string ToString()
        {
            // SET terms are joined with COMMA_DELIMITER and WHERE terms with AND_DELIMITER, both
            // from the base class.
            return IsValid ? string.Format("UPDATE {0} SET {1} WHERE {2};", TableInfo.FullyQualifiedTableName, string.Join(COMMA_DELIMITER, SetClause), string.Join(AND_DELIMITER, WhereClause)) : string.Empty;
        }
    }
}
