/*
 * Runs a batched INSERT command and copies generated identity values back into the in-memory rows
 * it inserted. It then records a connection error when fewer rows were confirmed than expected.
 */
using System.Collections.Generic;
using System.Data.Common;
using System.Linq;
using System.Data;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib
{
    public class InsertCommand : RecordsetCommand
    {
        public InsertCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected)
            : base(recordset, affectedRows, command, expectedRecordsAffected) { }

        protected override void ExecuteCommandAndUpdateRecordset()
        {
            using (var dataReader = this.Command.ExecuteReader())
            {
                if (this.AffectedRows.Any())
                {
                    int j;
                    bool hasAutoIncrement = false;

                    // After the loop, j is the index of the first auto-increment column, or equals
                    // the column count when there is none; the flag tells which case applies.
                    for (j = 0; j < this.Recordset.Table.Columns.Count; ++j)
                    {
                        if (this.Recordset.SchemaTable.Rows[j][SchemaTableColumnExtended.IsAutoIncrement].ToBooleanOrDefault())
                        {
                            hasAutoIncrement = true;
                            break;
                        }
                    }

                    int totalRows = 0;
                    if (hasAutoIncrement)
                    {
                        // Each affected row consumes one result set, whose first record's first
                        // value is written into column j. Reading stops early when there is no
                        // further result set, and later rows are neither updated nor counted.
                        foreach (var row in this.AffectedRows)
                        {
                            if (dataReader.Read())
                            {
                                row[j] = dataReader.GetValue(0);
                                ++totalRows;
                            }
                            if (!dataReader.NextResult())
                                break;
                        }
                    }
                    else
                    {
                        // Without an identity column, the count is the reader's RecordsAffected
                        // total.
                        totalRows = dataReader.RecordsAffected;
                    }
                    // For example, an expected count of 3 with only two identities read adds an
                    // error to the connection instead of throwing.
                    if (totalRows < this.ExpectedRecordsAffected)
                    {
                        this.Recordset.ActiveConnection.AddError("There was an error inserting new rows into the database.", 0, "", 0, 0, "", "");
                    }
                }
            }
        }
    }
}
