/*
 * Wraps an OracleCommand together with a parameter collection bound to it, and keeps the command's
 * transaction in step with the Connection assigned to it. When the command is a stored procedure,
 * its parameters are derived from the database once both CommandText and CommandType are set, in
 * either order. Three Execute overloads run through the three-argument Execute taking this
 * command; the overload that takes options goes straight to the connection.
 */
using System.Data;
using System.Data.Common;
using Oracle.DataAccess.Client;

namespace DalteMex.DataLib.OraClient
{
    public class Command : DataLib.Command<Connection>
    {
        /// <summary>
        /// Bound to the same OracleCommand as _command; the implicit conversion rebuilds it when
        /// the inner command is swapped.
        /// </summary>
        private ParameterCollection _parameterCol;

        public Command()
        {
            _command = new OracleCommand();
            _parameterCol = new ParameterCollection(_command as OracleCommand);
        }

        public override Connection Connection
        {
            get { return base.Connection; }
            set
            {
                // The connection's current transaction is captured at assignment time. A
                // transaction begun afterwards is not picked up unless Connection is set again.
                if (value != null)
                {
                    InternalCommand.Transaction = value.Transaction;
                }
                else
                {
                    // A null connection also clears the command's transaction, so the command does
                    // not keep a stale one.
                    InternalCommand.Transaction = null;
                }
                base.Connection = value;
            }
        }

        /// <summary>
        /// Builds and fills in one parameter; nothing in this method adds it to Parameters.
        /// </summary>
        public OracleParameter CreateParameter(
            string name,
            OracleDbType type,
            ParameterDirection direction,
            int size,
            object value)
        {
            // The cast requires the inner command to produce OracleParameter objects.
            var param = (OracleParameter) CreateParameter();
            param.ParameterName = name;
            param.OracleDbType = type;
            param.Direction = direction;
            param.Size = size;
            param.Value = value;
            return param;
        }

        public ParameterCollection Parameters => _parameterCol;

        protected ParameterCollection DbParameterCollection => _parameterCol;

        public Recordset Execute()
        {
	        // The affected-row count is discarded by this overload.
	        var recordsAffected = 0;

	        return (Recordset) this.Execute( this, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified );
        }
		
        public Recordset Execute(string commandText)
        {
            var recordsAffected = 0;
            CommandText = commandText;
            return (Recordset) this.Execute( this, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified );
        }

        public Recordset Execute(string commandText, ref int recordsAffected)
        {
            CommandText = commandText;
            return (Recordset) this.Execute( this, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified );
        }

        public Recordset Execute(
            string commandText,
            ref int recordsAffected,
            ExecuteOptionEnum options)
        {
            CommandText = commandText;
            // Unlike the other overloads, this one calls _connection directly, so a connection
            // must already be set.
            return _connection.Execute( this, ref recordsAffected, options );
        }

        public override string CommandText
        {
            get { return base.CommandText; }
            set
            {
                base.CommandText = value;
                // Setting the text of a stored procedure re-derives its parameters from the
                // database; see ParameterCollection.Refresh.
                if (CommandType == CommandType.StoredProcedure)
                {
                    Parameters.Refresh();
                }
            }
        }

        public void InitializeConnection(string connectionString)
        {
            Connection = new Connection(connectionString);
        }

        public void InitializeConnection(object connection)
        {
            // Any other type throws InvalidCastException; null passes through the setter and
            // clears the transaction.
            Connection = (Connection) connection;
        }

        public override CommandType CommandType
        {
            get { return base.CommandType; }
            set
            {
                base.CommandType = value;
                // Parameters are refreshed only when text is present. Example: setting CommandType
                // first with empty text skips the refresh, and the later CommandText assignment
                // performs it.
                if (CommandType == CommandType.StoredProcedure && !string.IsNullOrEmpty(CommandText))
                {
                    Parameters.Refresh();
                }
            }
        }

        /// <summary>
        /// A stored flag; nothing in this class reads it.
        /// </summary>
        public bool Prepared { get; set; }

        /// <summary>
        /// Wraps a provider command; the _parameterCol field is rebuilt around it on this path.
        /// </summary>
        public static implicit operator Command( DbCommand comm )
        {
            // The object initializer runs the parameterless constructor first, which builds a
            // throwaway OracleCommand and collection, and then swaps in comm.
            var command = new Command { InternalCommand = comm } ;
            // If comm is not an OracleCommand, the as-cast hands the collection null.
            command._parameterCol = new ParameterCollection(comm as OracleCommand);
            return command;
        }
    }
}
