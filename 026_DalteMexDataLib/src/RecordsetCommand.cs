/*
 * Base for commands that run one prepared DbCommand against a recordset and then apply the outcome
 * to the affected rows. Subclasses supply the execution step, and Execute first checks that a
 * command with non-blank text exists.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib 
{
	public abstract class RecordsetCommand : IRecordsetCommand
	{
		protected abstract void ExecuteCommandAndUpdateRecordset();

		public RecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected)
		{
			Command = command;
			ExpectedRecordsAffected = expectedRecordsAffected;
			Recordset = recordset;
			AffectedRows = affectedRows;
		}

		public IEnumerable<DataRow> AffectedRows { get; private set; }

		public DbCommand Command { get; private set; }

		public int ExpectedRecordsAffected { get; private set; }

		public bool IsValid
		{
			get
			{
				return
					Command != null &&
					!String.IsNullOrWhiteSpace(Command.CommandText);
			}
		}

		public IRecordset Recordset { get; private set; }

		public void Execute()
		{
			// A missing command or blank command text throws InvalidOperationException, so a
			// subclass never runs an empty statement.
			if (!IsValid)
			{
				throw new InvalidOperationException();
			}
			ExecuteCommandAndUpdateRecordset();
		}
	}
}
