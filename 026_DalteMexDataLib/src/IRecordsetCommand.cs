/*
 * Pairs a database command with its recordset, the rows it affects, and the expected record count.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
	public interface IRecordsetCommand
	{
		IEnumerable<DataRow> AffectedRows { get; }

		DbCommand Command { get; }

		int ExpectedRecordsAffected { get; }

		bool IsValid { get; }

		IRecordset Recordset { get; }

		void Execute();
	}
}
