/*
 * SQL Server command built on the generic Command base. It wraps a SqlCommand and keeps a
 * ParameterCollection bound to that same command. Assigning Connection also copies the
 * connection's current transaction onto the inner command. When the command is a stored procedure
 * and has a name, changing CommandText or CommandType asks the server for its parameters. The
 * Execute overloads set CommandText and return the result as this namespace's Recordset.
 */
using System.Data;
using System.Data.Common;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SqlClient
{
    public class Command : DalteMex.DataLib.Command<Connection>
    {
        /// <summary>
        /// The collection must wrap the same SqlCommand as _command, which is why the implicit
        /// conversion rebuilds it.
        /// </summary>
        private ParameterCollection _parameterCol;

        public Command()
        {
            _command = new System.Data.SqlClient.SqlCommand();
            _parameterCol = new ParameterCollection(_command as System.Data.SqlClient.SqlCommand);
        }

        public override Connection Connection
        {
            get
            {
                return base.Connection;
            }
            set
            {
                // The transaction is read only at assignment time. A transaction started later on
                // the connection is not picked up until Connection is assigned again; null clears
                // it.
                if (value != null)
                    InternalCommand.Transaction = value.Transaction;
                else
                    InternalCommand.Transaction = null;

                base.Connection = value;
            }
        }

        public System.Data.SqlClient.SqlParameter CreateParameter(string name, System.Data.SqlDbType type, 
        ParameterDirection direction, int size, object value)
        {
            // The cast assumes the factory yields a SqlParameter; the new parameter is not added
            // to Parameters.
            var prm = (System.Data.SqlClient.SqlParameter)CreateParameter();
            prm.ParameterName = name;
            prm.SqlDbType = type;
            prm.Direction = direction;
            prm.Size = size;
            prm.Value = value;
            return prm;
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

        /// <summary>
        /// The affected-record count is collected but thrown away.
        /// </summary>
        public new Recordset Execute()
        {
            int recAff = 0;
            // Casting through object lets the base's result be converted; at run time it fails
            // unless the object is this namespace's Recordset.
            return (Recordset)(object)base.Execute(this, ref recAff, ExecuteOptionEnum.adOptionUnspecified);
        }

        public new Recordset Execute(string commandText)
        {
            int recAff = 0;
            CommandText = commandText;
            return (Recordset)(object)base.Execute(this, ref recAff, ExecuteOptionEnum.adOptionUnspecified);
        }

        public new Recordset Execute(string commandText, ref int recordsAffected)
        {
            CommandText = commandText;
            return (Recordset)(object)base.Execute(this, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified);
        }

        /// <summary>
        /// Unlike the other overloads, this one calls the connection's Execute directly, so it
        /// throws NullReferenceException if no connection was assigned.
        /// </summary>
        public new Recordset Execute(string commandText, ref int recordsAffected, ExecuteOptionEnum options)
        {
            CommandText = commandText;
            return _connection.Execute(this, ref recordsAffected, options);
        }

        public override string CommandText
        {
            get
            {
                return base.CommandText;
            }
            set
            {
                // The new text is stored first, so Refresh derives parameters for the new
                // procedure name.
                base.CommandText = value;

                // For a stored procedure, each assignment runs SqlCommandBuilder.DeriveParameters,
                // which replaces any parameters already on the command.
                if (CommandType == CommandType.StoredProcedure)
                    Parameters.Refresh();
            }
        }

        public void InitializeConnection(string connectionString)
        {
            this.Connection = new Connection(connectionString);
        }

        public void InitializeConnection(object connection)
        {
            // A non-Connection argument throws InvalidCastException; null is passed through and
            // clears the transaction.
            this.Connection = (Connection)connection;
        }

        public override CommandType CommandType
        {
            get
            {
                return base.CommandType;
            }
            set
            {
                base.CommandType = value;

                // The text check means either setting order refreshes once. If the type is set
                // first, the text setter refreshes; if the text is set first under Text type, this
                // setter refreshes.
                if (CommandType == CommandType.StoredProcedure && !string.IsNullOrEmpty(CommandText))
                {
                    Parameters.Refresh();
                }
            }
        }

        public bool Prepared { get; set; }

        /// <summary>
        /// Wraps an existing provider command; the parameter collection is rebuilt over the
        /// wrapped command.
        /// </summary>
        public static implicit operator Command(DbCommand comm)
        {
            // The object initializer first runs the parameterless constructor, so the SqlCommand
            // and collection it builds are then replaced.
            var cmd = new Command { InternalCommand = comm };
            // With a command that is not a SqlCommand, the as-cast gives null, and the collection
            // is built over null.
            cmd._parameterCol = new ParameterCollection(comm as System.Data.SqlClient.SqlCommand);
            return cmd;
        }

    }
}
