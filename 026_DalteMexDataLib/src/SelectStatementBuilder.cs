/*
 * Builds a SELECT for one table and one row. Non-read-only columns form the select list, and key
 * columns become WHERE equality tests bound to the row's original values. The builder is valid and
 * produces text only when it has both a select list and a key condition.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
	public class SelectStatementBuilder : StatementBuilder
	{
		public SelectStatementBuilder(TableInfo tableInfo = null, DataRow row = null)
			: base(tableInfo, row)
		{
			SelectClause = new List<string>();
			WhereClause = new List<string>();
		}

		public override bool IsValid
		{
			get { return SelectClause.Any() && WhereClause.Any(); }
		}

		public IList<string> SelectClause { get; private set; }

		public IList<string> WhereClause { get; private set; }

		public override void AddColumn(int columnIndex, DataRow schemaRow, int parameterCount)
		{
			int columnProviderType = schemaRow[SchemaTableColumn.ProviderType].ToInt32OrDefault(0);
			// The original version locates the row by its key as last read, even if the current
			// key value was edited.
			object originalValue = Row[columnIndex, DataRowVersion.Original];

			if (!schemaRow[SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault(false))
			{
				SelectClause.Add(string.Format("[{0}]", schemaRow[SchemaTableColumn.BaseColumnName].ToString()));
			}

			if (schemaRow[SchemaTableColumn.IsKey].ToBooleanOrDefault(false))
			{
				parameterCount = AddToQueryClauseAndCreateParameterInfo(schemaRow, columnProviderType, originalValue, WhereClause, parameterCount);
			}
		}

		public override string ToString()
		{
			if (!IsValid)
			{
				return string.Empty;
			}

			// Example: key Id and column Name, both writable, in table [dbo].[T] with starting
			// count 0 give SELECT [Id], [Name] FROM [dbo].[T] WHERE [Id]=@P0;
			return string.Format("SELECT {0} FROM {1} WHERE {2};",
				string.Join(COMMA_DELIMITER, SelectClause),
				TableInfo.FullyQualifiedTableName,
				string.Join(AND_DELIMITER, WhereClause));
		}
	}
}
