/*
 * Supplies the insert-specific pieces to the shared command builder: an InsertStatementBuilder for
 * each row. It also supplies an InsertCommand whose expected affected-row count equals the number
 * of statement builders, so each built statement must confirm one row.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;


namespace DalteMex.DataLib
{
    /// <summary>
    /// Creates an IRecordsetCommand for use in performing INSERT operations.
    /// </summary>
    public class InsertCommandBuilder : RecordsetCommandBuilder
    {
        protected override IRecordsetCommand CreateRecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand dbCommand, IList<IStatementBuilder> statementBuilderList)
        {
            return new InsertCommand(recordset, affectedRows, dbCommand, statementBuilderList.Count);
        }

        protected override IStatementBuilder CreateStatementBuilder(TableInfo tableInfo, DataRow row)
        {
            return new InsertStatementBuilder(tableInfo, row);
        }
    }
}
