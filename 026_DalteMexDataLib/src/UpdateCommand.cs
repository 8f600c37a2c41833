/*
 * Executes a batch of update statements and reports row-count mismatches through the connection's
 * error list instead of throwing. More rows than expected means the key did not single out rows.
 * Fewer means a row changed or vanished since it was read.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
	public class UpdateCommand : RecordsetCommand
	{
		public UpdateCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected)
			: base(recordset, affectedRows, command, expectedRecordsAffected)
		{ }

		protected override void ExecuteCommandAndUpdateRecordset()
		{
			using (DbDataReader reader = Command.ExecuteReader())
			{
				if (reader.RecordsAffected > ExpectedRecordsAffected)
				{
					Recordset.ActiveConnection.AddError("Key column information is insufficient or incorrect. Too many rows were affected by update.", 0, "", 0, 0, "", "");
				}

				if (reader.RecordsAffected < ExpectedRecordsAffected)
				{
					Recordset.ActiveConnection.AddError("Row cannot be located for updating. Some values may have been changed since it was last read.", 0, "", 0, 0, "", "");
				}
			}
		}
	}
}
