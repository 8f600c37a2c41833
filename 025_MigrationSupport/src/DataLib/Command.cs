/*
 * Wraps an ADO.NET DbCommand held in _command behind a base class that is generic over a
 * connection wrapper type, and forwards text, type, timeout, transaction and execution calls to
 * it. A derived class must assign _command before any member is used, because nearly every member
 * dereferences it directly. The Connection setter keeps the wrapper and the DbCommand's own
 * connection in step. The implicit conversion back to DbCommand lets the wrapper itself be passed
 * to Execute overloads that take a DbCommand. The reader from the most recent reader call is kept
 * in _reader.
 */
using System;
using System.Data;
using System.Runtime.CompilerServices;
using System.Data.Common;

namespace MigrationSupport.DataLib
{
    public abstract class Command<ConnectionType> where ConnectionType : IConnection
    {
        /// <summary>
        /// The underlying provider command; the forwarding members depend on it being set, either
        /// by a derived constructor or through InternalCommand.
        /// </summary>
        protected DbCommand _command;
        protected ConnectionType _connection;
        /// <summary>
        /// Holds the reader from the most recent ExecuteReader or ExecuteDbDataReader call; nothing
        /// in this class closes it.
        /// </summary>
        protected DbDataReader _reader;
        protected ParameterCollection<DbParameter> _parameters;

        public Command()
        {
            // The base constructor runs before any derived constructor body, so _command is still
            // null here and _parameters starts null; EnsureParameters builds it later.
            _parameters = _command != null ? new ParameterCollection<DbParameter>(_command) : null;
        }

        /// <summary>
        /// Creates the parameter collection on first access once _command exists, and returns null
        /// while _command is unset. Parameters and DbParameterCollection both go through here, so
        /// they share one instance.
        /// </summary>
        private ParameterCollection<DbParameter> EnsureParameters()
        {
            if (_parameters == null && _command != null)
            {
                _parameters = new ParameterCollection<DbParameter>(_command);
            }
            return _parameters;
        }

        public virtual void Cancel()
        {
            _command.Cancel();
        }

        protected virtual DbParameter CreateDbParameter()
        {
            return _command.CreateParameter();
        }

        /// <summary>
        /// Creates a provider parameter from the command without adding it to any collection;
        /// callers add it themselves.
        /// </summary>
        public virtual DbParameter CreateParameter()
        {
            return _command.CreateParameter();
        }

        protected virtual DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            _reader = _command.ExecuteReader(behavior);
            return _reader;
        }

        public virtual int ExecuteNonQuery()
        {
            return _command.ExecuteNonQuery();
        }

        /// <summary>
        /// Delegates to the connection wrapper rather than _command, with RecordsAffected passed by
        /// reference straight through.
        /// </summary>
        public virtual IRecordset Execute(DbCommand cmd, ref int RecordsAffected, ExecuteOptionEnum Options)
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
        /// Passes only CommandText to the connection's string overload, so parameters and command
        /// type set on _command are not passed to this call.
        /// </summary>
        public IRecordset Execute()
        {
            IRecordset ret;
            ConnectionType c = this.Connection;
            string t = this.CommandText;
            ret = c.Execute(t);
            return ret;
        }

        protected DbDataReader DataReader
        {
            get
            {
                return _reader;
            }
        }

        /// <summary>
        /// Lets derived classes swap the wrapped command; an existing _parameters collection is not
        /// rebuilt when the command is replaced.
        /// </summary>
        protected DbCommand InternalCommand
        {
            get
            {
                return _command;
            }
            set
            {
                DbCommand value0 = value;
                _command = value0;
            }
        }

        public virtual string CommandText
        {
            get
            {
                return _command.CommandText;
            }
            set
            {
                _command.CommandText = value;
            }
        }

        public virtual ConnectionType Connection
        {
            get
            {
                return _connection;
            }
            set
            {
                ConnectionType value0 = value;
                _connection = value0;
                // The wrapper is stored first, then the DbCommand is pointed at the wrapper's
                // DbConnection, or cleared when the wrapper is null.
                bool b = !object.Equals(value, null);
                if(b)
                {
                    _command.Connection = _connection.DbConnection;
                }
                else
                {
                    _command.Connection = null;
                }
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
        /// Sets the DbCommand's connection directly and leaves _connection unchanged, so afterward
        /// the two can refer to different connections.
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
                return EnsureParameters();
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
                return EnsureParameters();
            }
        }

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

        /// <summary>
        /// Unwraps to the inner DbCommand, which is how a Command is passed to DbCommand parameters
        /// such as Execute(DbCommand, ...); a null comm throws NullReferenceException.
        /// </summary>
        public static implicit operator DbCommand(Command<ConnectionType> comm)
        {
            return comm.InternalCommand;
        }
    }
}
