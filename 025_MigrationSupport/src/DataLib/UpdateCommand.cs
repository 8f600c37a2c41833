/*
 * Runs a prepared update for a recordset and reports through its connection when the database
 * touched fewer rows than expected. ToString returns the base class's full query text.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;


namespace MigrationSupport.DataLib
{
    public class UpdateCommand : RecordsetCommand
    {
        public UpdateCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected)
        :base(recordset,affectedRows,command,expectedRecordsAffected)
        {
            
        }

        protected override void ExecuteCommandAndUpdateRecordset()
        {
            using (DbDataReader dataReader = this.Command.ExecuteReader())
            {
                // For example, expecting 1 row but getting 0 means the row could not be matched,
                // so an error is logged on the connection rather than thrown.
                if (dataReader.RecordsAffected < ExpectedRecordsAffected)
                {
                    this.Recordset.ActiveConnection.AddError("Row cannot be located for updating. Some values may have been changed since it was last read.", 0, "", 0, 0, "", "");
                }
            }
        }

        public override string ToString()
        {
            return GetFullQuery();
        }
    }
}
