/*
 * Builds batched SELECT commands for a recordset's affected rows by supplying select statement
 * builders to the base command pipeline. Besides the base column handling, it records the index of
 * each column whose schema row is not marked read-only, then hands that index list and the batch's
 * statement count to every SelectCommand it creates.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;
using System;
namespace MigrationSupport.DataLib
{
    public class SelectCommandBuilder : RecordsetCommandBuilder
    {
        #region Fields

        #endregion

        #region Constructor

        public SelectCommandBuilder()
        {
            ColumnIndexMap = new List<int>();
        }

        #endregion

        #region Properties

        /// <summary>
        /// Grows on every AddColumn call and is never cleared, so two affected rows with writable
        /// columns 0 and 2 give 0, 2, 0, 2; every SelectCommand from this builder gets this same
        /// list.
        /// </summary>
        public IList<int> ColumnIndexMap { get; private set; }

        #endregion

        protected override void AddColumn(IRecordset recordset, int columnIdx, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
        {
            base.AddColumn(recordset, columnIdx, tableStatementBuilders, batchStatementBuilders);

            //Collect column indexes used for select queries (other ones may be empty unless they are truly read/write)
            if (!recordset.SchemaTable.Rows[columnIdx][SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault(false)) ColumnIndexMap.Add(columnIdx);
        }

        protected override IRecordsetCommand CreateRecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand dbCommand, IList<IStatementBuilder> statementBuilderList)
        {
            return new SelectCommand(recordset, affectedRows, dbCommand, statementBuilderList.Count, ColumnIndexMap);
        }

        protected override IStatementBuilder CreateStatementBuilder(TableInfo tableInfo, DataRow row)
        {
            return new SelectStatementBuilder(tableInfo, row);
        }
    }
}
