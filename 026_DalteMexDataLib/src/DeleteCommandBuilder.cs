/*
 * Gives RecordsetCommandBuilder its delete-specific parts: one DeleteStatementBuilder per row and
 * a DeleteCommand that runs them.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
    public class DeleteCommandBuilder : RecordsetCommandBuilder
    {
        #region protected methods

        protected override IRecordsetCommand CreateRecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand dbCommand, IList<IStatementBuilder> statementBuilderList)
        {
            // The expected row count equals the number of statement builders, so each statement is
            // expected to remove exactly one row.
            return new DeleteCommand(recordset, affectedRows, dbCommand, statementBuilderList.Count);
        }

        protected override IStatementBuilder CreateStatementBuilder(TableInfo tableInfo, DataRow row)
        {
            return new DeleteStatementBuilder(tableInfo, row);
        }

        #endregion protected methods
    }
}
