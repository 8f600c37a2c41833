/*
 * Base for commands that write recordset changes back to the database. Execute checks that a
 * command with non-blank text exists, then runs the subclass's ExecuteCommandAndUpdateRecordset
 * and rewraps any exception so its Data carries, under "Query", the command text with parameter
 * values substituted by GetFullQuery. Construction only stores the recordset, affected rows,
 * command and expected count.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;
using System.Linq;

namespace MigrationSupport.DataLib
{
    public abstract class RecordsetCommand : IRecordsetCommand
    {
        public IEnumerable<DataRow> AffectedRows { get; private set; }
        public DbCommand Command { get; private set; }
        public int ExpectedRecordsAffected { get; private set; }
        public bool IsValid
        {
            get
            {
                return Command != null && !string.IsNullOrWhiteSpace(Command.CommandText);
            }
        }
        public IRecordset Recordset { get; private set; }

        public void Execute()
        {
            if (!IsValid)
            {
                throw new InvalidOperationException();
            }
            try
            {
                ExecuteCommandAndUpdateRecordset();
            }
            catch (Exception ex)
            {
                throw ReportQueryInException(ex);
            }
        }

        public string GetFullQuery()
        {
            List<string> parameterNames = new List<string>();
            // Each parameter is cast to SqlParameter, so a command whose parameters are of another
            // type makes this throw InvalidCastException.
            foreach(SqlParameter param in Command.Parameters)
            {
                parameterNames.Add(param.ParameterName);
            }
            // Longest names are replaced first so that @p10 is substituted before @p1; otherwise
            // replacing @p1 with 5 would also turn @p10 into 50.
            parameterNames = parameterNames.OrderByDescending(n => n.Length).ToList();
            string commandFullQuery = Command.CommandText;
            foreach (string parameterName in parameterNames)
            {
                SqlParameter param = (SqlParameter)Command.Parameters[parameterName];
                // Strings and DateTime values are quoted, null and DBNull become NULL, booleans
                // become 0 or 1 and anything else uses its ToString, so a string abc shows as
                // 'abc' and true as 1.
                string myValue = param.Value == null ? string.Empty : param.Value.ToString();
                if (param.Value is string || param.Value is DateTime)
                {
                    myValue = "'" + myValue + "'";
                }
                if (param.Value == null || param.Value is DBNull)
                {
                    myValue = "NULL";
                }
                if (param.Value is bool)
                {
                    myValue = ((bool)param.Value) == false ? "0" : "1";
                }
                commandFullQuery = commandFullQuery.Replace(param.ParameterName, myValue);
            }
            return commandFullQuery;
        }

        public RecordsetCommand(IRecordset recordset, IEnumerable<DataRow> affectedRows, DbCommand command, int expectedRecordsAffected)
        {
            Command = command;
            ExpectedRecordsAffected = expectedRecordsAffected;
            Recordset = recordset;
            AffectedRows = affectedRows;
        }

        private Exception ReportQueryInException(Exception ex)
        {
            string exMessage = "";
            string fullQuery = GetFullQuery();
            exMessage = ex.Message + Environment.NewLine + "Check Exception Data";
            Exception newEx = new Exception(exMessage, ex);
            newEx.Data.Add("Query", fullQuery);
            return newEx;
        }

        protected abstract void ExecuteCommandAndUpdateRecordset();
    }
}
