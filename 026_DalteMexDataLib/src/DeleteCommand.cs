/*
 * Runs a delete statement batch for a recordset and checks the affected-row count against the
 * count the constructor received. A mismatch does not throw. It records an error on the
 * recordset's active connection, with one message for too many rows and another for too few.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
    public class DeleteCommand : RecordsetCommand
    {
        #region Constructors

        public DeleteCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected)
            : base(recordset, affectedRows, command, expectedRecordsAffected)
        {
        }
        #endregion

        #region protected methods

        /// <summary>
        /// The reader is used only for RecordsAffected and is disposed by the using block. For
        /// example, with 3 rows expected and 2 reported, the second check adds the "cannot be
        /// located" error; with exactly 3, neither check fires.
        /// </summary>
        protected override void ExecuteCommandAndUpdateRecordset()
        {
            using (var reader = this.Command.ExecuteReader())
            {
                if (reader.RecordsAffected > this.ExpectedRecordsAffected)
                {
                    this.Recordset.ActiveConnection.AddError(
                        "Key column information is insufficient or incorrect. Too many rows were affected by update.",
                        0,
                        "",
                        0,
                        0,
                        "",
                        ""
                        );
                }

                if (reader.RecordsAffected < this.ExpectedRecordsAffected)
                {
                    this.Recordset.ActiveConnection.AddError(
                        "Row cannot be located for updating. Some values may have been changed since it was last read.", 
                        0,
                        "",
                        0,
                        0,
                        "",
                        ""
                        );
                }
            }
        }

        #endregion protected methods
    }
}
