/*
 * Runs an insert command and checks its outcome against the expected row count. When the
 * recordset's schema marks a column as auto-increment, each result set from the reader is expected
 * to carry one generated value, copied into the matching affected row in order; otherwise the
 * reader's RecordsAffected count is used. A shortfall is added as an error on the recordset's
 * connection rather than thrown, and ToString gives the query with parameter values inlined.
 */
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Linq;

namespace MigrationSupport.DataLib
{
    public class InsertCommand : RecordsetCommand
    {
        public InsertCommand(IRecordset recordset, 
            IEnumerable<DataRow> affectedRows,
            DbCommand command,
            int expectedRecordsAffected) :
            base(recordset, affectedRows, command, expectedRecordsAffected)
        { }

        protected override void ExecuteCommandAndUpdateRecordset()
        {
            List<DataRow> failedInserts = new List<DataRow>();
            DbDataReader reader = Command.ExecuteReader();

            try
            {
                if (AffectedRows.Any())
                {
                    // The position among schema rows is used as the DataRow column index, so this
                    // relies on the schema table listing columns in the same order as the row.
                    int autoIncrementColumnIndex = AutoIncrementColumn(Recordset);
                    int recordsInserted = 0;
                    if (autoIncrementColumnIndex > -1)
                    {
                        foreach (DataRow affectedRow in AffectedRows)
                        {
                            if (reader.Read())
                            {
                                object autoIncrementValue = reader.GetValue(0);
                                affectedRow[autoIncrementColumnIndex] = autoIncrementValue;
                                recordsInserted++;
                            }
                            // Moves to the next result set for the next row; when none remain,
                            // later rows keep their values and are not counted.
                            if (!reader.NextResult())
                            {
                                break;
                            }
                        }
                    }
                    else
                    {
                        recordsInserted = reader.RecordsAffected;
                    }
                    if (recordsInserted < ExpectedRecordsAffected)
                    {
                        Recordset.ActiveConnection.AddError("There was an error inserting new rows into the database.", 0, "", 0, 0, "", "");
                    }
                }
            }
            finally
            {
                if (reader != null)
                {
                    reader.Dispose();
                }
            }
        }

        internal int AutoIncrementColumn(IRecordset recordset)
        {
            int index = 0;
            foreach (DataRow colRow in recordset.SchemaTable.Rows)
            {
                if (colRow[SchemaTableColumnExtended.IsAutoIncrement].ToBooleanOrDefault(false))
                {
                    return index;
                }
                index++;
            }
            return -1;
        }

        public override string ToString()
        {
            return GetFullQuery();
        }
    }
}
