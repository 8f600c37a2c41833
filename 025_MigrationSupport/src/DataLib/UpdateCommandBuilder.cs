/*
 * Specialises the recordset command builder for updates: each affected row gets an
 * UpdateStatementBuilder for its table, and the UpdateCommand is created with the number of
 * statement builders collected.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace MigrationSupport.DataLib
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
