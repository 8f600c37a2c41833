/*
 * Specializes the generic command wrapper for SQL Server by constructing a SqlCommand and keeping
 * a separate parameter collection, which the new Parameters and DbParameterCollection members
 * return instead of the base ones. The Connection setter copies the wrapper's transaction onto the
 * command before handing off to the base setter. Setting CommandText or CommandType refreshes
 * parameters once the command is a stored procedure with text. The Execute overloads route through
 * the connection wrapper and cast the result to Recordset.
 */
using System;
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;

namespace MigrationSupport.DataLib.SqlClient
{
    public class Command : Command<Connection>
    {
        private ParameterCollection _parameterCol;
        private bool _prepared;

        public Command()
        {
            _command = new SqlCommand();
            // This collection is separate from the base class's lazily built one; code reaching
            // Parameters through a Command<Connection> reference gets the base collection.
            _parameterCol = new ParameterCollection(_command as SqlCommand);
        }

        public override Connection Connection
        {
            get
            {
                return base.Connection;
            }
            set
            {
                Connection value0 = value;
                bool b = !object.Equals(value0, null);
                if(b)
                {
                    // The transaction is taken from the connection wrapper and assigned before
                    // base.Connection attaches the DbConnection; a null wrapper clears the
                    // transaction.
                    InternalCommand.Transaction = (DbTransaction)value.Transaction;
                }
                else
                {
                    InternalCommand.Transaction = null;
                }
                base.Connection = value0;
            }
        }

		/// <summary>
		/// Builds a fully described SqlParameter but does not add it to Parameters.
		/// </summary>
		public SqlParameter CreateParameter(string name, SqlDbType type, ParameterDirection direction, int size, object value)
		{
			var parameter = (SqlParameter)CreateParameter();
			parameter.ParameterName = name;
			parameter.SqlDbType = type;
			parameter.Direction = direction;
			parameter.Size = size;
			parameter.Value = value;

			return parameter;
		}

		public ParameterCollection Parameters
		{
			get
			{
				return _parameterCol;
			}
		}

		protected ParameterCollection DbParameterCollection
		{
			get
			{
				return _parameterCol;
			}
		}

		public Recordset Execute()
		{
			int RecordsAffected = 0;
			// this is passed as a DbCommand through the base class's implicit conversion; the cast
			// throws InvalidCastException if the connection returns some other IRecordset type.
			return (Recordset)Execute(this, ref RecordsAffected, ExecuteOptionEnum.adOptionUnspecified);
		}

		public Recordset Execute(string commandText)
		{
			int recordsAffected = 0;
			this.CommandText = commandText;
			return (Recordset)Execute(this, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
		}

		public Recordset Execute(string commandText, ref int recordsAffected)
		{
			this.CommandText = commandText;
			return (Recordset)Execute(this, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
		}

		public Recordset Execute(string commandText, ref int recordsAffected, ExecuteOptionEnum options)
		{
			this.CommandText = commandText;
			return (Recordset)_connection.Execute(this, ref recordsAffected, options);
		}

		public override string CommandText
		{
			get
			{
				return base.CommandText;
			}
			set
			{
				string value0 = value;
				base.CommandText = value0;
				// Refreshes only for stored procedures, so text set while CommandType is still
				// Text triggers nothing until CommandType is switched.
				bool b = this.CommandType == CommandType.StoredProcedure;
				if(b)
				{
					this.Parameters.Refresh();
				}
			}
		}

		public bool ConnectionIsOpen
		{		
			get 
			{
				bool ret;
        
				// Checks for null first, so a command with no connection reports false instead of
				// throwing.
				ret = ((!object.Equals(this.Connection, null)) && this.Connection.State == ConnectionState.Open);
				return ret;
			}
		}

		public void InitializeConnection(string connectionString)
		{
			// b is false only for an empty string while a connection is open, and then that
			// connection is closed. A non-empty string replaces the connection with a new one and
			// opens it. An empty string with no open connection does nothing.
			var b = string.IsNullOrEmpty(connectionString) ? !this.ConnectionIsOpen : true;
			if(!b)
			{
				this.Connection.Close();
			}
			else if(!string.IsNullOrEmpty(connectionString))
			{
				this.Connection = new Connection(connectionString);
				b = this.Connection.State == ConnectionState.Open;
				if(!b)
				{
					this.Connection.Open();
				}
			}
		}

		public void InitializeConnection(object connection)
		{
			var b1 = object.Equals(connection, null) ? !this.ConnectionIsOpen : true;
			if(!b1)
			{
				this.Connection.Close();
			}
			else if(!object.Equals(connection, null))
			{
				// Non-null arguments must be Connection instances; anything else throws
				// InvalidCastException.
				this.Connection = (Connection)connection;
				var b2 = this.Connection.State == ConnectionState.Open;
				if(!b2)
				{
					this.Connection.Open();
				}
			}
		}

		public override CommandType CommandType
		{
			get
			{
				return base.CommandType;
			}
			set
			{
				CommandType value0 = value;
				base.CommandType = value0;
				var b = (this.CommandType == CommandType.StoredProcedure) ? string.IsNullOrEmpty(CommandText) : true;
				if(!b)
				{
					this.Parameters.Refresh();
				}
			}
		}

		/// <summary>
		/// Only records a flag; it does not call Prepare on the command.
		/// </summary>
		public bool Prepared
		{
			get 
			{ 
				return _prepared;
			}
			set 
			{
				bool value0 = value;
				_prepared = value0;
			}
		}
        
        public static implicit operator Command(DbCommand comm)
        {
            Command ret = new Command();
            ret.InternalCommand = comm;
            // Starts from a fresh SqlCommand and then swaps in comm. The parameter collection is
            // rebuilt only when comm is a SqlCommand, and the new instance has no connection
            // wrapper.
            if (comm is SqlCommand) ret._parameterCol = new ParameterCollection((SqlCommand)comm);
            return ret;
        }
    }
}
