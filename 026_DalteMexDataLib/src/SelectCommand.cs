/*
 * Runs a batch of SELECT statements and copies the returned values back into the affected rows,
 * one result row per affected row. Results are read across result sets in order, and
 * ColumnIndexMap gives the row column for each reader ordinal.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
	public class SelectCommand : RecordsetCommand
	{
		public SelectCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected, IList<int> columnIndexMap)
			: base(recordset, affectedRows, command, expectedRecordsAffected)
		{
			ColumnIndexMap = columnIndexMap;
		}

		public IList<int> ColumnIndexMap { get; private set; }

		protected override void ExecuteCommandAndUpdateRecordset()
		{
			using (DbDataReader reader = Command.ExecuteReader())
			{
				if (reader.RecordsAffected > ExpectedRecordsAffected)
				{
					Recordset.ActiveConnection.AddError("Key column information is insufficient or incorrect. Too many rows were selected.", 0, "", 0, 0, "", "");
				}

				foreach (DataRow row in AffectedRows)
				{
					// When the current result set is exhausted, it moves to the next; if none
					// remains, the remaining rows are left untouched.
					if (!reader.Read() && !(reader.NextResult() && reader.Read()))
					{
						break;
					}

					for (int colIndex = 0; colIndex < ColumnIndexMap.Count; colIndex++)
					{
						if (row[ColumnIndexMap[colIndex]] != reader.GetValue(colIndex))
						{
							row[ColumnIndexMap[colIndex]] = reader.GetValue(colIndex);
						}
					}
				}
			}
		}
	}
}
