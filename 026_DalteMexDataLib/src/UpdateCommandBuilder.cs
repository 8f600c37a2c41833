/*
 * Builder subclass that makes an UpdateStatementBuilder for each table and row. It wraps each
 * table's batch in an UpdateCommand expecting one affected record per statement.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
	public class UpdateCommandBuilder : RecordsetCommandBuilder
	{
		protected override IRecordsetCommand CreateRecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand dbCommand, IList<IStatementBuilder> statementBuilderList)
		{
			return new UpdateCommand(recordset, affectedRows, dbCommand, statementBuilderList.Count);
		}

		protected override IStatementBuilder CreateStatementBuilder(TableInfo tableInfo, DataRow row)
		{
			return new UpdateStatementBuilder(tableInfo, row);
		}
	}
}
