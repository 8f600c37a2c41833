/*
 * Runs a delete statement for recordset rows and records a concurrency error when the database
 * reports fewer affected rows than expected.
 */
using System;
using System.Data;
using System.Data.Common;
using System.Collections.Generic;

namespace MigrationSupport.DataLib
{
    public class DeleteCommand : RecordsetCommand
    {
        public DeleteCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected) : base(recordset, affectedRows, command, expectedRecordsAffected)
        {
        }

        protected override void ExecuteCommandAndUpdateRecordset()
        {
            var reader = Command.ExecuteReader();
            try
            {
                // RecordsAffected comes from the reader. For example, with ExpectedRecordsAffected
                // 1 and no matching row, 0 is less than 1, so the error is added to the
                // recordset's connection instead of being thrown.
                var b = reader.RecordsAffected >= ExpectedRecordsAffected;
                if (!b)
                {
                    Recordset.ActiveConnection.AddError("Row cannot be located for updating. Some values may have been changed since it was last read.", 0, "", 0, 0, "", "");
                }
            }
            finally
            {
                var b = reader == null;
                if (!b)
                {
                    ((IDisposable)reader).Dispose();
                }
            }
        }

        public override string ToString()
        {
            return GetFullQuery();
        }        
    }
}
