/*
 * Supplies the SQL Server pieces of a generic recordset. The base class calls the protected
 * overrides here to build connections, fields, commands and data adapters, to attach a
 * connection's transaction to commands, and to add a default-value flag to schema rows.
 * ExtendSchema runs one sys.columns query per distinct base table, over the open active connection
 * and its transaction, and then marks each schema column. The class also exposes five change
 * events whose handlers live in private delegate fields updated without locks. It also offers two
 * ways to set the active connection and an explicit cast from a DataSet.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;
using System.Linq;

namespace MigrationSupport.DataLib.SqlClient
{
    /// <summary>
    /// Binds the generic base to this class and to the SqlClient Connection, Fields and Field
    /// types.
    /// </summary>
    [Serializable]
    public class Recordset : Recordset<Recordset, Connection, Fields, Field>
    {
        public Recordset() { }

        /// <summary>
        /// Builds the recordset from an existing DataSet through the base constructor; the explicit
        /// cast at the end of the class calls this.
        /// </summary>
        public Recordset(DataSet dataSet)
            : base(dataSet)
        {
        }

        /// <summary>
        /// Sets HasDefaultValue on schema rows only while the active connection is open; with a
        /// closed connection the schema is left untouched. Works in three passes: collect the
        /// distinct base table names, fetch each table's column defaults, then match schema rows by
        /// base column name.
        /// </summary>
        protected override void ExtendSchema(Recordset<Recordset, Connection, Fields, Field> recordSet,
            DataTable schema)
        {
            if (recordSet.ActiveConnectionIsOpen)
            {
                SqlCommand command = new SqlCommand();
                command.Connection = (SqlConnection)recordSet.ActiveConnection.DbConnection;

                // A SqlCommand on a connection with a pending local transaction must carry that
                // transaction, so the default lookups run inside it.
                if (recordSet.ActiveConnection.Transaction != null)
                {
                    command.Transaction = recordSet.ActiveConnection.Transaction;
                }

                // Distinct names mean one query per table, e.g. three schema rows from Orders and
                // two from Customers give two queries.
                List<string> baseTableNames = new List<string>();

                foreach (DataRow row in schema.Rows)
                {
                    string baseTableName = row[SchemaTableColumn.BaseTableName].ToString();

                    if (!baseTableNames.Contains(baseTableName))
                    {
                        baseTableNames.Add(baseTableName);
                    }
                }

                SqlDataAdapter dataAdapter = new SqlDataAdapter();
                Dictionary<string, DataTable> defaultValues = new Dictionary<string, DataTable>();

                foreach (string baseTableName in baseTableNames)
                {
                    // object_definition returns the text of a column's default, or NULL when the
                    // column has none, which the last pass turns into true or false.
                    command.CommandText = ("SELECT name, object_definition(default_object_id) AS definition FROM  " +
                        " sys.columns WHERE    object_id = object_id(@tableName)");
                    // One command is reused for every table, so the previous table's parameter
                    // must be cleared or a second @tableName would be added.
                    command.Parameters.Clear();
                    command.Parameters.AddWithValue("@tableName", baseTableName);
                    dataAdapter.SelectCommand = command;
                    DataTable dataTable = new DataTable();
                    dataAdapter.Fill(dataTable);
                    // Names are distinct after the first pass, so Add never meets a duplicate key.
                    defaultValues.Add(baseTableName, dataTable);
                }

                foreach (DataRow row in schema.Rows)
                {
                    string baseColumnName = row[SchemaTableColumn.BaseColumnName].ToString();
                    string baseTableName = row[SchemaTableColumn.BaseTableName].ToString();

                    // Linear search of the fetched columns by name; a schema column with no match
                    // keeps whatever HasDefaultValue it already had.
                    for (int i = 0; i < defaultValues[baseTableName].Rows.Count; i++)
                    {
                        if (defaultValues[baseTableName].Rows[i]["name"].ToString() == baseColumnName)
                        {
                            object defaultValue = defaultValues[baseTableName].Rows[i]["definition"];

                            if (!Convert.IsDBNull(defaultValue))
                            {
                                row[SchemaTableColumnExtended.HasDefaultValue] = true;
                            }
                            else
                            {
                                row[SchemaTableColumnExtended.HasDefaultValue] = false;
                            }

                            // Removing the matched row shortens later searches and lets each
                            // fetched column satisfy one schema row only; if the same base column
                            // appears twice in the schema, the second finds no match and is left
                            // as is.
                            defaultValues[baseTableName].Rows.RemoveAt(i);

                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Copies the connection's transaction onto every command so they run inside it; without a
        /// transaction the commands are left unchanged.
        /// </summary>
        protected override void LinkTransaction(
            IEnumerable<IRecordsetCommand> commands,
            Connection connection)
        {
            if (connection.Transaction != null)
            {
                SqlTransaction transaction = connection.Transaction;

                foreach (IRecordsetCommand recordsetCommand in commands)
                {
                    recordsetCommand.Command.Transaction = transaction;
                }
            }
        }

        /// <summary>
        /// Builds an input SqlParameter; providerType is cast straight to SqlDbType, so callers
        /// pass SqlDbType values as integers.
        /// </summary>
        public override DbParameter CreateParameterWithProviderDbType(
           string parameterName,
           int providerType,
           object value
           )
        {
            DbParameter dbParameter = new SqlParameter
            {
                ParameterName = parameterName,
                SqlDbType = (SqlDbType)providerType,
                Direction = ParameterDirection.Input,
                Value = value
            };

            return dbParameter;
        }

        /// <summary>
        /// Wraps a new Connection around a connection string; the next two overloads wrap a
        /// command's connection or an existing connection object instead.
        /// </summary>
        protected override Connection CreateConnection(string connectionString)
        {
            Connection connection = new Connection(connectionString);

            return connection;
        }

        protected override Connection CreateConnection(DbCommand dbCommand)
        {
            Connection connection = new Connection(dbCommand.Connection);

            return connection;
        }

        protected override Connection CreateConnection(DbConnection dbConnection)
        {
            Connection connection = new Connection(dbConnection);

            return connection;
        }

        protected override Fields CreateFields()
        {
            Fields fields = new Fields(this);

            return fields;
        }

        /// <summary>
        /// Provider factories through which the base class gets SqlClient command and adapter
        /// objects.
        /// </summary>
        protected override DbCommand CreateProviderCommand()
        {
            DbCommand sqlCommand = new SqlCommand();

            return sqlCommand;
        }

        protected override DbDataAdapter CreateProviderDataAdapter()
        {
            DbDataAdapter sqlDataAdapter = new SqlDataAdapter();

            return sqlDataAdapter;
        }

        /// <summary>
        /// A null or empty string closes an open connection; any other string makes a new
        /// Connection that replaces the current one and is opened.
        /// </summary>
        public void InitializeConnection(string connectionString)
        {
            if (ActiveConnectionIsOpen && string.IsNullOrEmpty(connectionString))
            {
                ActiveConnection.Close();
            }
            else if (!string.IsNullOrEmpty(connectionString))
            {
                ActiveConnection = new Connection(connectionString);

                // Open is called only when the new connection is not already open.
                if (ActiveConnection.State != ConnectionState.Open)
                {
                    ActiveConnection.Open();
                }
            }
        }

        /// <summary>
        /// Unlike the string overload, a null argument with a closed connection reaches the else
        /// branch and sets ActiveConnection to null. A non-null argument that is not a Connection
        /// makes the cast throw InvalidCastException.
        /// </summary>
        public void InitializeConnection(object connection)
        {
            if (ActiveConnectionIsOpen && connection == null)
            {
                ActiveConnection.Close();
            }
            else
            {
                ActiveConnection = (Connection)connection;

                // The null check covers that null assignment, so Open is only called on an actual
                // connection.
                if (ActiveConnection != null && ActiveConnection.State != ConnectionState.Open)
                {
                    ActiveConnection.Open();
                }
            }
        }

        /// <summary>
        /// Backing delegate for WillChangeField; the accessors below update it with
        /// compare-and-swap instead of a lock.
        /// </summary>
        private WillChangeFieldEventHandler willChangeField;

        public event WillChangeFieldEventHandler WillChangeField
        {
            add
            {
                WillChangeFieldEventHandler handler = willChangeField;
                WillChangeFieldEventHandler compare;

                // Builds the combined delegate from the value last read and stores it only if the
                // field still holds that value. If another thread changed it meanwhile,
                // CompareExchange returns the newer delegate and the loop retries with it.
                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<WillChangeFieldEventHandler>(
                        ref willChangeField, (WillChangeFieldEventHandler)Delegate.Combine(
                        compare, value), compare);
                }
                while (handler != compare);
            }

            remove
            {
                WillChangeFieldEventHandler handler = willChangeField;
                WillChangeFieldEventHandler compare;

                // Same retry loop as add, using Delegate.Remove; removing a handler that was never
                // added leaves the delegate as it was.
                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<WillChangeFieldEventHandler>(
                        ref willChangeField, (WillChangeFieldEventHandler)Delegate.Remove(
                        compare, value), compare);
                }
                while (handler != compare);
            }
        }

        /// <summary>
        /// The remaining four events repeat the WillChangeField pattern, each over its own backing
        /// field.
        /// </summary>
        private FieldChangeCompleteEventHandler fieldChangeComplete;

        public event FieldChangeCompleteEventHandler FieldChangeComplete
        {
            add
            {
                FieldChangeCompleteEventHandler handler = fieldChangeComplete;
                FieldChangeCompleteEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<FieldChangeCompleteEventHandler>(
                        ref fieldChangeComplete, (FieldChangeCompleteEventHandler)Delegate.Combine(
                       compare, value), compare);
                }
                while (handler != compare);
            }

            remove
            {
                FieldChangeCompleteEventHandler handler = fieldChangeComplete;
                FieldChangeCompleteEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<FieldChangeCompleteEventHandler>(
                        ref fieldChangeComplete, (FieldChangeCompleteEventHandler)Delegate.Remove(
                        compare, value), compare);
                }
                while (handler != compare);
            }
        }

        private WillChangeRecordEventHandler willChangeRecord;

        public event WillChangeRecordEventHandler WillChangeRecord
        {
            add
            {
                WillChangeRecordEventHandler handler = willChangeRecord;
                WillChangeRecordEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<WillChangeRecordEventHandler>(
                        ref willChangeRecord, (WillChangeRecordEventHandler)Delegate.Combine(
                        compare, value), compare);
                }
                while (handler != compare);
            }

            remove
            {
                WillChangeRecordEventHandler handler = willChangeRecord;
                WillChangeRecordEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<WillChangeRecordEventHandler>(
                        ref willChangeRecord, (WillChangeRecordEventHandler)Delegate.Remove(
                        compare, value), compare);
                }
                while (handler != compare);
            }
        }

        private RecordChangeCompleteEventHandler recordChangeComplete;

        public event RecordChangeCompleteEventHandler RecordChangeComplete
        {
            add
            {
                RecordChangeCompleteEventHandler handler = recordChangeComplete;
                RecordChangeCompleteEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<RecordChangeCompleteEventHandler>(
                        ref recordChangeComplete, (RecordChangeCompleteEventHandler)Delegate.Combine(
                       compare, value), compare);
                }
                while (handler != compare);
            }

            remove
            {
                RecordChangeCompleteEventHandler handler = recordChangeComplete;
                RecordChangeCompleteEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<RecordChangeCompleteEventHandler>(
                        ref recordChangeComplete, (RecordChangeCompleteEventHandler)Delegate.Remove(
                        compare, value), compare);
                }
                while (handler != compare);
            }
        }

        private RecordsetChangeCompleteEventHandler recordsetChangeComplete;

        public event RecordsetChangeCompleteEventHandler RecordsetChangeComplete
        {
            add
            {
                RecordsetChangeCompleteEventHandler handler = recordsetChangeComplete;
                RecordsetChangeCompleteEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<RecordsetChangeCompleteEventHandler>(
                        ref recordsetChangeComplete, (RecordsetChangeCompleteEventHandler)Delegate.Combine(
                       compare, value), compare);
                }
                while (handler != compare);
            }

            remove
            {
                RecordsetChangeCompleteEventHandler handler = recordsetChangeComplete;
                RecordsetChangeCompleteEventHandler compare;

                do
                {
                    compare = handler;
                    handler = System.Threading.Interlocked.CompareExchange<RecordsetChangeCompleteEventHandler>(
                        ref recordsetChangeComplete, (RecordsetChangeCompleteEventHandler)Delegate.Remove(
                        compare, value), compare);
                }
                while (handler != compare);
            }
        }

        /// <summary>
        /// Explicit, so a DataSet becomes a Recordset only through a cast, and each cast builds a
        /// new Recordset.
        /// </summary>
        public static explicit operator Recordset(DataSet data)
        {
            return new Recordset(data);
        }
    }
}
