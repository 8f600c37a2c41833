/*
 * Wraps an ADO.NET DbConnection behind a recordset-style connection API, with derived classes
 * supplying the provider's connection string builder and its connection. Settings collect in the
 * Properties builder, and the DbConnection property creates the connection lazily and copies the
 * builder's string into it while it is closed, so Open, Close, CreateCommand and the transaction
 * methods all reach the connection through that property. Execute overloads create a new
 * TRecordset, let it open itself against this connection and report its UpdatedCount as the
 * affected-row count. Errors gathers Error entries added by callers or by the derived
 * AddError(DbException), and Dispose releases the connection once.
 */
using System;
using System.Data.Common;
using System.Data.SqlClient;
using System.Diagnostics.CodeAnalysis;
using System.Linq;

namespace DalteMex.DataLib
{
    public abstract class Connection<TRecordset> : IConnection<TRecordset>
        where TRecordset : class, IRecordset, new()
    {
        /// <summary>
        /// Key under which ConnectionTimeout is stored in the Properties builder rather than in a
        /// field.
        /// </summary>
        private const string CONNECT_TIMEOUT = "Connect Timeout";
        private const int DEFAULT_COMMAND_TIMEOUT = 120;
        private const int DEFAULT_CONNECTION_TIMEOUT = 15;

        private DbConnection _dbConnection;
        private bool _disposed;
        /// <summary>
        /// Set by BeginTrans and cleared by CommitTrans or RollbackTrans through
        /// DisposeTransaction.
        /// </summary>
        private DbTransaction _transaction;
        private ConnectModeEnum _mode;

        /// <summary>
        /// The builder must exist before the timeouts are assigned, because ConnectionTimeout
        /// writes into it under the Connect Timeout key.
        /// </summary>
        public Connection()
        {
            Properties = CreateConnectionStringBuilder();
            CommandTimeout = DEFAULT_COMMAND_TIMEOUT;
            ConnectionTimeout = DEFAULT_CONNECTION_TIMEOUT;
            Errors = new Errors();
        }

        public Connection(string connectionString) : this()
        {
            Properties.ConnectionString = connectionString;
        }

        /// <summary>
        /// this(connection.ConnectionString) runs first, so Properties already holds the supplied
        /// connection's string before the connection itself is kept; a null connection throws
        /// before either happens.
        /// </summary>
        public Connection(DbConnection connection) : this(connection.ConnectionString)
        {
            _dbConnection = connection;
        }

        #region Public Properties

        public int CommandTimeout { get; set; }
        
        public string ConnectionString
        {
            get => Properties.ConnectionString;
            set => Properties.ConnectionString = value;
        }

        public int ConnectionTimeout
        {
            // The value lives in the builder, so assigning ConnectionString or replacing
            // Properties can change what this returns.
            get => (int) Properties[CONNECT_TIMEOUT];
            set => Properties[CONNECT_TIMEOUT] = value;
        }

        public ConnectModeEnum Mode
        {
            get => _mode;
            set => _mode = value;
        }

        /// <summary>
        /// Created lazily by CreateDbConnection on first access. While closed, it takes the connection
        /// string again from Properties, so edits made between opens apply on the next Open. An
        /// open connection is left alone because its string cannot be changed while open.
        /// </summary>
        public DbConnection DbConnection
        {
            get
            {
                if(_dbConnection == null)
                    _dbConnection = CreateDbConnection();
                else if (_dbConnection.State == System.Data.ConnectionState.Closed)
                    _dbConnection.ConnectionString = ConnectionString;

                return _dbConnection;
            }
        }

        public Errors Errors { get; private set; }

        public bool HasErrors => Errors.Any();

        public DbConnectionStringBuilder Properties { get; set; }

        public System.Data.ConnectionState State => DbConnection.State;

        public CursorLocationEnum CursorLocation { get; set; }
        
        /// <summary>
        /// Gives string access to any builder key: values go in through Convert.ToString and come
        /// out through ToString.
        /// </summary>
        public string this[string key]
        {
            get => Properties[key].ToString();
            set => Properties[key] = Convert.ToString(value);
        }

        #endregion Public properties

        #region Public methods

        /// <summary>
        /// Derived classes turn a provider exception into Error entries; the string overload below
        /// adds a single entry directly, with every optional field defaulting to zero or empty.
        /// </summary>
        public abstract void AddError(DbException dbException);

        public void AddError(string description, int helpContextId = 0, string helpFile = "", int nativeError = 0, int number = 0, string source = "", string sqlState = "")
        {
            Errors.Add(new Error(description, helpContextId, helpFile, nativeError, number, source, sqlState));
        }
        
        /// <summary>
        /// The transaction is kept in _transaction so CommitTrans or RollbackTrans can end it
        /// later; a second call before either overwrites the stored one.
        /// </summary>
        public int BeginTrans()
        {
            if (DbConnection != null)
                _transaction = DbConnection.BeginTransaction();

            return 0;
        }

        /// <summary>
        /// Skips the call when already closed, so repeat calls do nothing.
        /// </summary>
        public void Close()
        {
            if (DbConnection.State != System.Data.ConnectionState.Closed)
                DbConnection.Close();
        }

        /// <summary>
        /// Commits only when a transaction was begun, then disposes and clears it so a later
        /// BeginTrans starts fresh.
        /// </summary>
        public void CommitTrans()
        {
            if (DbConnection != null)
            {
                if (_transaction != null)
                    _transaction.Commit();

                DisposeTransaction();
            }
        }
        
        /// <summary>
        /// Commands come from the provider connection, so their Connection is already set to it.
        /// </summary>
        public DbCommand CreateCommand()
        {
            return DbConnection.CreateCommand();
        }

        /// <summary>
        /// Dispose method to remove the object from memory
        /// </summary>
        public void Dispose()
        {
            // Passes true so the connection is released; SuppressFinalize then skips finalization
            // of this object.
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Executes an SQL command and returns the resulting recordset.
        /// </summary>
        /// <param name="commandText">The SQL statement to be executed.</param>
        public TRecordset Execute(string commandText)
        {
            // recordsAffected is a local here, so the count is discarded.
            int recordsAffected = 0;
            return Execute(commandText, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
        }

        /// <summary>
        /// Executes an SQL command and returns the resulting recordset.
        /// The number of records affected is set within the records affected variable.
        /// </summary>
        /// <param name="commandText">The SQL statement to be executed.</param>
        /// <param name="recordsAffected">Receives the number of records affected.</param>
        public TRecordset Execute(string commandText, ref int recordsAffected)
        {
            return Execute(commandText, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
        }

        public TRecordset Execute(string commandText, ref int recordsAffected, ExecuteOptionEnum options)
        {
            // Each call builds a fresh TRecordset through the new() constraint and hands the text
            // and this connection to its Open with unspecified cursor and lock types; the
            // recordset does the work, and its UpdatedCount becomes recordsAffected.
            var recordset = new TRecordset();
            recordset.Open(commandText, this, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            recordsAffected = recordset.UpdatedCount;
            return recordset;
        }

        public TRecordset Execute(string commandText, ref int recordsAffected, int options)
        {
            // Same steps as the ExecuteOptionEnum overload above.
            var recordset = new TRecordset();
            recordset.Open(commandText, this, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            recordsAffected = recordset.UpdatedCount;
            return recordset;
        }

        public TRecordset Execute(DbCommand command, ref int recordsAffected, ExecuteOptionEnum options)
        {
            // Takes a prepared DbCommand instead of text; otherwise the same steps as the text
            // overloads.
            var recordset = new TRecordset();
            recordset.Open(command, this, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            recordsAffected = recordset.UpdatedCount;
            return recordset;
        }

        /// <summary>
        /// Opens a database connection to the given data source with the given credentials.
        /// </summary>
        /// <param name="dbName">The name of the database.</param>
        /// <param name="uid">The User I.D.</param>
        /// <param name="pwd">The password.</param>
        public virtual void Open(string dbName, string uid, string pwd)
        {
            // Starts from a fresh builder, so keys set earlier, including the Connect Timeout from
            // the constructor, are not carried over; only user, password and data source go into
            // the new string.
            Properties = CreateConnectionStringBuilder();

            Properties["User Id"] = uid;
            Properties["Password"] = pwd;
            Properties["Data Source"] = dbName;

            Open(Properties.ConnectionString);
        }

        public void Open(string connStr)
        {
            // Writes the string to both the builder and the connection, so ConnectionString and
            // the opened connection agree.
            Properties.ConnectionString = connStr;
            DbConnection.ConnectionString = connStr;
            DbConnection.Open();
        }

        public void Open()
        {
            // Only a null string is rejected here; any other string goes to the provider
            // unchecked.
            if (Properties.ConnectionString == null)
                throw new Exception("You must specify a connection string");

            DbConnection.ConnectionString = Properties.ConnectionString;
            DbConnection.Open();
        }

        private void SetArithAbort()
        {
            var cmd = DbConnection.CreateCommand();
            cmd.CommandText = "SET ARITHABORT ON";
            cmd.CommandType = System.Data.CommandType.Text;
            cmd.Connection = DbConnection;
        }

        public void RollbackTrans()
        {
            // Disposes the stored transaction and clears the field; nothing happens when no
            // transaction is stored.
            if (_transaction != null)
            {
                DisposeTransaction();
                _transaction = null;
            }
        }

        #endregion

        #region Interface Member
        
        /// <summary>
        /// Explicit IConnection members forward to the typed overloads, so callers holding only the
        /// interface get the same TRecordset, typed as IRecordset.
        /// </summary>
        IRecordset IConnection.Execute(string commandText)
        {
            return Execute(commandText);
        }

        IRecordset IConnection.Execute(string commandText, ref int recordsAffected)
        {
            return Execute(commandText, ref recordsAffected);
        }

        IRecordset IConnection.Execute(string commandText, ref int recordsAffected, ExecuteOptionEnum options)
        {
            return Execute(commandText, ref recordsAffected, options);
        }

        IRecordset IConnection.Execute(DbCommand command, ref int recordsAffected, ExecuteOptionEnum options)
        {
            return Execute(command, ref recordsAffected, options);
        }

        #endregion

        #region Private / Protected Methods

        protected virtual void Dispose(bool disposing)
        {
            // _disposed turns repeat calls into no-ops, while a false disposing argument only
            // marks the object disposed.
            if (_disposed) 
                return;

            // Cleanup goes through the DbConnection property, which creates a connection first if
            // none was made yet.
            if (disposing)
            {
                //Dispose of managed resources
                DbConnection.Dispose();
            }

            _disposed = true;
        }

        private void DisposeTransaction()
        {
            // Null-safe, so CommitTrans can call it even when no transaction was begun.
            _transaction?.Dispose();
            _transaction = null;
        }

        /// <summary>
        /// Called from the base constructor, so a derived override runs before the derived
        /// constructor body.
        /// </summary>
        protected abstract DbConnectionStringBuilder CreateConnectionStringBuilder();

        /// <summary>
        /// Called by the DbConnection getter on first access; the returned connection is reused
        /// afterwards.
        /// </summary>
        protected abstract DbConnection CreateDbConnection();

        #endregion Private / Protected Methods

        #region Properties

        public string DefaultDatabase { get; set; }

        public string Version { get; set; }

        #endregion
    }
}
