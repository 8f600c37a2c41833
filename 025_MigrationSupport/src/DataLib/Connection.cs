/*
 * Wraps an ADO.NET DbConnection whose settings live in a connection string builder that the
 * derived class supplies through CreateConnectionStringBuilder. The builder in Properties is the
 * source of the connection string. The DbConnection getter creates a SqlConnection on first use
 * and copies the builder's string into it whenever it is closed, so edits apply at the next Open.
 * Each Open overload runs SET ARITHABORT ON once connected. Execute opens a new TRecordset against
 * this connection, and CreateCommand attaches the transaction that BeginTrans and CommitTrans keep
 * in _transaction.
 */
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;
using System.Linq;
using System;

namespace MigrationSupport.DataLib
{
	public abstract class Connection<TRecordset> 
		: IConnection<TRecordset>
		where TRecordset : class, IRecordset, new()
	{
		private const string CONNECT_TIMEOUT = "Connect Timeout";
		private const int DEFAULT_COMMAND_TIMEOUT = 120; // seconds
		private const int DEFAULT_CONNECTION_TIMEOUT = 15; // seconds

		private DbConnection _dbConnection = null;
		private bool _disposed = false;
		private DbTransaction _transaction = null;
		private int _commandTimeout = 0; // seconds
		private Errors _errors;
		private DbConnectionStringBuilder _connectionStringBuilder = null;
		private CursorLocationEnum _cursorLocation;
		private string __defaultDatabase = null;
		private string __version = null;
		private IsolationLevelEnum __isolationLevel;

		public Connection()
		{
			// Must run first because the ConnectionTimeout setter writes into Properties. The
			// abstract factory is called here, before any derived constructor body has run.
			Properties = CreateConnectionStringBuilder();

			CommandTimeout = DEFAULT_COMMAND_TIMEOUT;
			ConnectionTimeout = DEFAULT_CONNECTION_TIMEOUT;
			Errors = new Errors();
		}

		public Connection(string connectionString)
			:this()
		{
			Properties.ConnectionString = connectionString;
		}

		public Connection(DbConnection connection)
			:this(connection.ConnectionString)
		{
			// The chained constructor already copied this connection's string into Properties;
			// storing the instance stops the DbConnection getter from creating its own.
			_dbConnection = connection;
		}

		public int CommandTimeout
		{
			get { return _commandTimeout; }
			set { _commandTimeout = value; }
		}

		public string ConnectionString
		{
			get { return Properties.ConnectionString; }
			set { Properties.ConnectionString = value; }
		}
		
		public int ConnectionTimeout
		{
			// Kept in the builder under the Connect Timeout keyword, in seconds, and unboxed to
			// int on read.
			get { return (int)Properties[CONNECT_TIMEOUT]; }
			set { Properties[CONNECT_TIMEOUT] = value; }
		}
		public DbConnection DbConnection
		{
			get
			{
				// Created from the current builder string the first time any member needs the
				// connection.
				if (_dbConnection == null)
				{
					_dbConnection = new SqlConnection(ConnectionString);
				}
				else if (_dbConnection.State == ConnectionState.Closed)
				{
					// A closed connection takes up later edits to Properties. An open one keeps
					// its string, since ADO.NET does not allow ConnectionString to change while
					// the connection is open.
					_dbConnection.ConnectionString = ConnectionString;
				}
				return _dbConnection;
			}
		}

		public Errors Errors
		{
			get { return _errors; }
			private set { _errors = value; }
		}

		public bool HasErrors
		{
			get { return Errors.Any(); }
		}

		public DbConnectionStringBuilder Properties
		{
			get { return _connectionStringBuilder; }
			set { _connectionStringBuilder = value; }
		}

		public ConnectionState State
		{
			get { return DbConnection.State; }
		}

		public CursorLocationEnum CursorLocation
		{
			get { return _cursorLocation; }
			set { _cursorLocation = value; }
		}

		public string this[string key]
		{
			get { return Properties[key].ToString(); }
			set { Properties[key] = Convert.ToString(value); }
		}

		public void AddError(string description, int helpContextId = 0, string helpFile = "", int nativeError = 0, int number = 0, string source = "", string sqlState = "")
		{
			Errors.Add(new Error(description, helpContextId, helpFile, nativeError, number, source, sqlState));
		}

		public int BeginTrans()
		{
			if (DbConnection != null)
			{
				// BeginTransaction needs an open connection; the method returns 0 in every case.
				_transaction = DbConnection.BeginTransaction(System.Data.IsolationLevel.Unspecified);
			}
			return 0;
		}

		public void Close()
		{
			// Skipping an already closed connection lets Close be called more than once.
			if (DbConnection.State != ConnectionState.Closed)
			{
				DbConnection.Close();
			}
		}

		public void CommitTrans()
		{
			if (DbConnection != null)
			{
				if (_transaction != null)
				{
					_transaction.Commit();
				}
				DisposeTransaction();
			}
		}

		public DbCommand CreateCommand()
		{
			DbCommand command = DbConnection.CreateCommand();
			// SqlClient rejects commands on a connection with a pending local transaction unless
			// Transaction is set, so the current one is attached.
			if (_transaction != null)
				command.Transaction = _transaction;
			return command;
		}

		public void Dispose()
		{
			Dispose(true);
			GC.SuppressFinalize(this);
		}

		public TRecordset Execute(string commandText)
		{
			int recordsAffected = 0;
			return Execute(commandText, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
		}

		public TRecordset Execute(string commandText, ref int recordsAffected)
		{
			return Execute(commandText, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
		}

		public TRecordset Execute(string commandText, ref int recordsAffected, ExecuteOptionEnum options)
		{
			// Cursor and lock types are left unspecified. After the recordset opens, its
			// UpdatedCount becomes recordsAffected, which the one-argument overload discards.
			TRecordset recordset = new TRecordset();
			recordset.Open(commandText, this, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified, options);
			recordsAffected = recordset.UpdatedCount;
			return recordset;
		}

		public TRecordset Execute(DbCommand command, ref int recordsAffected, ExecuteOptionEnum options)
		{
			TRecordset recordset = new TRecordset();

			
			recordset.Open(command, this, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified, options);
			recordsAffected = recordset.UpdatedCount;

			return recordset;
		}

		public virtual void Open(string dbName, string uid, string pwd)
		{
			// A fresh builder replaces the old one, so keys set earlier, such as a changed Connect
			// Timeout, are dropped; dbName becomes the Data Source.
			Properties = CreateConnectionStringBuilder();
			Properties["User Id"] = uid;
			Properties["Password"] = pwd;
			Properties["Data Source"] = dbName;
			
			Open(Properties.ConnectionString);
		}

		public void Open(string connStr)
		{
			Properties.ConnectionString = connStr;
			DbConnection.ConnectionString = connStr;
			DbConnection.Open();
			SetArithAbort();
		}

		public void Open()
		{
			if (Properties.ConnectionString == null)
			{
				throw new Exception("You must specify a connection string");
			}

			DbConnection.ConnectionString = Properties.ConnectionString;
			DbConnection.Open();
			
			SetArithAbort();
		}

		private void SetArithAbort()
		{
			// Runs on the connection just opened, so the setting applies to that session.
			DbCommand command = DbConnection.CreateCommand();
			command.CommandText = "SET ARITHABORT ON";
			command.CommandType = CommandType.Text;
			command.Connection = DbConnection;
			command.ExecuteNonQuery();
		}

		public void RollbackTrans()
		{
			if (_transaction != null)
			{
				DisposeTransaction();
				_transaction = null;
			}
		}

		public abstract void AddError(DbException dbException);

		#region IConnection Members

		IRecordset IConnection.Execute(string commandText)
		{
			// The non-generic interface members forward to the typed overloads and return the
			// TRecordset as an IRecordset.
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

		protected virtual void Dispose(bool disposing)
		{
			// A second Dispose returns here. With disposing false the connection is left alone and
			// the object is only marked disposed.
			if (_disposed)
			{
				return;
			}
			else if (disposing)
			{
				DbConnection.Dispose();
			}

			_disposed = true;
		}

		protected abstract DbConnectionStringBuilder CreateConnectionStringBuilder();
		protected abstract DbConnection CreateDbConnection();

		private void DisposeTransaction()
		{
			_transaction.Dispose();
			// Clearing the field makes CreateCommand stop attaching the finished transaction; a
			// current transaction must exist before this is called.
			_transaction = null;
		}
		public string DefaultDatabase
		{
			get { return __defaultDatabase; }
			set { __defaultDatabase = value; }
		}

		public string Version
		{
			get { return __version; }
			set { __version = value; }
		}

		public IsolationLevelEnum IsolationLevel
		{
			get { return __isolationLevel; }
			set { __isolationLevel = value; }
		}
	}
}
