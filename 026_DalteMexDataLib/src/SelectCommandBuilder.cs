/*
 * Builder subclass that produces SelectCommand objects. While columns are added, it records which
 * recordset columns are not read-only and so appear in the SELECT list.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
	public class SelectCommandBuilder : RecordsetCommandBuilder
	{
		public SelectCommandBuilder()
		{
			ColumnIndexMap = new List<int>();
		}

		public IList<int> ColumnIndexMap { get; private set; }

		/// <summary>
		/// The map grows on every AddColumn call and uses the same IsReadOnly test that decides
		/// whether SelectStatementBuilder lists the column.
		/// </summary>
		protected override void AddColumn(IRecordset recordset, int columnIdx, Dictionary<string, IStatementBuilder> tableStatementBuilders, Dictionary<string, IList<IStatementBuilder>> batchStatementBuilders)
		{
			base.AddColumn(recordset, columnIdx, tableStatementBuilders, batchStatementBuilders);
			if (!recordset.SchemaTable.Rows[columnIdx][SchemaTableColumnExtended.IsReadOnly].ToBooleanOrDefault(false))
			{
				ColumnIndexMap.Add(columnIdx);
			}
		}

		/// <summary>
		/// The expected record count is the number of statements in this table's batch.
		/// </summary>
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
