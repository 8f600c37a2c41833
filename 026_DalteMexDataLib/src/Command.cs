/*
 * Wraps a provider DbCommand held in the protected _command field and forwards most properties and
 * execution calls to it, so a subclass must assign InternalCommand before the forwarding members
 * are used. Setting Connection keeps the typed connection and the wrapped command's DbConnection
 * in step. The reader-producing calls remember the last reader in _reader for the DataReader
 * property. The implicit conversion lets a wrapper be passed wherever a DbCommand is expected,
 * while the two Execute methods go through the typed connection's own Execute instead.
 */
using System.Data;
using System.Data.Common;

namespace DalteMex.DataLib
{
    public abstract class Command<ConnectionType> where ConnectionType : IConnection
    {
        #region Constructors

        public Command()
        {
            // The parameter collection is built once, from whatever _command holds at this moment;
            // replacing InternalCommand later does not rebuild it.
            _parameters = new ParameterCollection<DbParameter>(_command);
        }
        #endregion
        
        #region Methods

        public virtual void Cancel()
        {
            _command.Cancel();
        }

        /// <summary>
        /// CreateDbParameter and CreateParameter both return a new parameter made by the wrapped
        /// command; neither one adds it to Parameters.
        /// </summary>
        protected virtual DbParameter CreateDbParameter()
        {
            return _command.CreateParameter();
        }

        public virtual DbParameter CreateParameter()
        {
            return _command.CreateParameter();
        }

        protected virtual DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            // Overwrites _reader, so DataReader returns the reader most recently opened by any of
            // the three reader methods.
            _reader = _command.ExecuteReader(behavior);

            return _reader;
        }

        public virtual int ExecuteNonQuery()
        {
            return _command.ExecuteNonQuery();
        }
        
        /// <summary>
        /// Bypasses the wrapped command and hands the caller's cmd to the typed connection; the ref
        /// argument lets the connection pass a row count back to the caller.
        /// </summary>
        public virtual IRecordset Execute(System.Data.Common.DbCommand cmd, ref int RecordsAffected, ExecuteOptionEnum Options)
        {
            return _connection.Execute(cmd, ref RecordsAffected, Options);
        }

        public virtual DbDataReader ExecuteReader()
        {
            _reader = _command.ExecuteReader();

            return _reader;
        }

        public virtual DbDataReader ExecuteReader(CommandBehavior behavior)
        {
            _reader = _command.ExecuteReader(behavior);

            return _reader;
        }

        public virtual object ExecuteScalar()
        {
            return _command.ExecuteScalar();
        }

        public virtual void Prepare()
        {
            _command.Prepare();
        }

        /// <summary>
        /// Sends only CommandText to the connection's Execute, so parameters, timeout and
        /// transaction set on the wrapped command are not part of this call. Connection must be
        /// non-null.
        /// </summary>
        public IRecordset Execute()
        {
            return this.Connection.Execute(this.CommandText);
        }

        #region Protected Methods

        protected DbDataReader DataReader 
        {
            get { return _reader; }
        }
        #endregion
		#endregion
		
        #region Properties

        protected DbCommand InternalCommand
        {
            get { return _command; }
            set { _command = value; }
        }

        public virtual string CommandText
        {
            get { return _command.CommandText; }
            set { _command.CommandText = value; }
        }

        public virtual ConnectionType Connection
        {
            get
            {
                return _connection;
            }
            set
            {
                // The typed connection is stored first, and then its DbConnection is copied into
                // the wrapped command. Assigning null clears both, so the command does not keep
                // pointing at the old connection.
                _connection = value;
                if (value != null)
                    _command.Connection = _connection.DbConnection;
                else
                    _command.Connection = null;
            }
        }

        public virtual int CommandTimeout
        {
            get
            {
                return _command.CommandTimeout;
            }
            set
            {
                _command.CommandTimeout = value;
            }
        }

        public virtual CommandType CommandType
        {
            get
            {
                return _command.CommandType;
            }
            set
            {
                _command.CommandType = value;
            }
        }

        /// <summary>
        /// Reads and writes the wrapped command's connection directly without touching _connection,
        /// so a set here can leave Connection and the command on different connections.
        /// </summary>
        protected virtual DbConnection DbConnection
        {
            get
            {
                return _command.Connection;
            }
            set
            {
                _command.Connection = value;
            }
        }

        protected virtual ParameterCollection<DbParameter> DbParameterCollection
        {
            get
            {
                return _parameters;
            }
        }

        protected virtual DbTransaction DbTransaction
        {
            get
            {
                return _command.Transaction;
            }
            set
            {
                _command.Transaction = value;
            }
        }

        /// <summary>
        /// Always reports false, and any assignment is discarded.
        /// </summary>
        public virtual bool DesignTimeVisible
        {
            get
            {
                return false;
            }
            set
            {
            }
        }

        public virtual ParameterCollection<DbParameter> Parameters
        {
            get
            {
                return _parameters;
            }
        }

        /// <summary>
        /// Transaction and DbTransaction both read and write the same transaction on the wrapped
        /// command.
        /// </summary>
        public virtual DbTransaction Transaction
        {
            get
            {
                return _command.Transaction;
            }
            set
            {
                _command.Transaction = value;
            }
        }

        public virtual UpdateRowSource UpdatedRowSource
        {
            get
            {
                return _command.UpdatedRowSource;
            }
            set
            {
                _command.UpdatedRowSource = value;
            }
        }
		
        #endregion

        #region Operators
 
        /// <summary>
        /// Returns the wrapped command itself, so changes made through the DbCommand also affect
        /// this wrapper. Converting a null wrapper throws NullReferenceException.
        /// </summary>
        public static implicit operator DbCommand(Command<ConnectionType> comm)
        {
            return comm.InternalCommand;
        }     
		
        #endregion



        #region Protected Fields

        /// <summary>
        /// This is the wrapped provider command, and subclasses set it either directly or through
        /// InternalCommand.
        /// </summary>
        protected DbCommand _command;
        protected ConnectionType _connection;
        protected DbDataReader _reader;
        protected ParameterCollection<DbParameter> _parameters;
        #endregion
    }
}
