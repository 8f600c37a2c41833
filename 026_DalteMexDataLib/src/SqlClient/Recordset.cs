/*
 * SQL Server Recordset. It provides the connection, command, adapter, field and parameter
 * factories the base class uses. OpenCommand runs a command with key info. With a client cursor,
 * every result set is loaded into memory: the first goes into RecordsetData and the rest into
 * DataSetQueue. Otherwise a live reader is kept and only the schema is loaded. LinkTransaction
 * puts the recordset's commands into the connection's active transaction.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SqlClient
{
    [Serializable]
    public class Recordset : DalteMex.DataLib.Recordset<Recordset, Connection, Fields, Field>
    {
        public Recordset()
            : base()
        {
        }

        protected override void LinkTransaction(IEnumerable<IRecordsetCommand> commands, Connection connection)
        {
            // Transaction is found by reflection. When it is null, the commands keep whatever
            // transaction they already had.
            if (connection.Transaction != null)
            {
                var trans = (System.Data.SqlClient.SqlTransaction)connection.Transaction;

                foreach (var command in commands)
                    command.Command.Transaction = trans;
            }
        }

        public override DbParameter CreateParameterWithProviderDbType(string parameterName, int providerType, object value)
        {
            // providerType is cast straight to SqlDbType, so it must be a SqlDbType value, like
            // the schema table's ProviderType column.
            return new System.Data.SqlClient.SqlParameter() { ParameterName = parameterName, SqlDbType = (SqlDbType)providerType, Direction = ParameterDirection.Input, Value = value };
        }

        protected override Connection CreateConnection(string connectionString)
        {
            return new Connection(connectionString);
        }

        protected override Connection CreateConnection(DbCommand dbCommand)
        {
            return new Connection(dbCommand.Connection);
        }

        protected override Connection CreateConnection(DbConnection dbConnection)
        {
            return new Connection(dbConnection);
        }

        protected override Fields CreateFields()
        {
            return new Fields(this);
        }

        protected override DbCommand CreateProviderCommand()
        {
            return new System.Data.SqlClient.SqlCommand();
        }

        protected override DbDataAdapter CreateProviderDataAdapter()
        {
            return new System.Data.SqlClient.SqlDataAdapter();
        }

        public void InitializeConnection(string connectionString)
        {
            this.ActiveConnection = new Connection(connectionString);
        }

        public void InitializeConnection(object connection)
        {
            this.ActiveConnection = (Connection)connection;
        }

        public override void OpenCommand(DbCommand source)
        {
            // Result sets queued by an earlier open are cleared first.
            ResetDataSetQueue(DataSetQueue);

            // With no connection assigned, the command's own connection is wrapped.
            if (ActiveConnection == null)
                ActiveConnection = CreateConnection(source);

            if (ActiveConnection == null)
                throw new ArgumentException("An ActiveConnection is required to open a Recordset.");

            // The connection's CommandTimeout is applied to the command for this run.
            source.CommandTimeout = ActiveConnection.CommandTimeout;

            // The state check is on source.Connection. When that connection was closed,
            // _iOpenedConnection records that this recordset opened it.
            if (source.Connection.State != ConnectionState.Open)
            {
                source.Connection.Open();
                _iOpenedConnection = true;
            }

            // BOF is set before MoveNext moves to the first row.
            BOF = true;

            try
            {
                if (CursorLocation == CursorLocationEnum.adUseClient)
                {
                    DbDataReader dr = null;
                    try
                    {
                        // KeyInfo makes the schema carry key metadata such as IsKey, which
                        // UpdateStatementBuilder reads.
                        dr = source.ExecuteReader(CommandBehavior.KeyInfo);
                    }
                    catch (InvalidOperationException)
                    {
                        // On InvalidOperationException, resetDataReader supplies the reader
                        // instead.
                        dr = resetDataReader(source, dr);
                    }
                    // The first result set goes into RecordsetData.
                    LoadRecordsetData(RecordsetData, dr, ActiveConnection);

                    // Each further result set is loaded into its own DataSet and queued; the loop
                    // ends only once the loads have closed the reader.
                    while (!dr.IsClosed)
                    {
                        var dataSet = CreateAndLoadRecordsetData(dr, ActiveConnection);
                        DataSetQueue.Add(dataSet);
                    }
                }
                else
                {
                    try
                    {
                        // For a server-side cursor, the live reader is kept for row-by-row reads,
                        // and only its schema goes into a new DataSet.
                        DataReader = source.ExecuteReader(CommandBehavior.KeyInfo);
                    }
                    catch (InvalidOperationException)
                    {
                        DataReader = resetDataReader(source, DataReader);
                    }
                    RecordsetData = new DataSet();
                    AddSchemaTable(DataReader, RecordsetData, ActiveConnection);
                }
            }
            catch (DbException dbe)
            {
                // Provider errors are recorded on the connection before the exception reaches the
                // caller.
                ActiveConnection.AddError(dbe);
                throw dbe;
            }

            // A copy of the first row's values is made only when a live reader is present and
            // there is a row.
            MoveNext();
            if (!EOF && DataReader != null)
            {
                _firstRow = new object[DataReader.FieldCount];
                DataReader.GetValues(_firstRow);
            }

            // Command and the open state are set only after everything above succeeded, so a
            // failure leaves them as they were.
            Command = source;
            _isClosed = false;
        }

    protected override int getRecordCount()
        {
            return row_Count;
        }
    }
}
