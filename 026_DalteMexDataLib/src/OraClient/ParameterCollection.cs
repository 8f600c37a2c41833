/*
 * Oracle parameter collection tied to one OracleCommand; Refresh fills the parameters from the
 * database's definition of that command.
 */
using System.Data;
using System.Data.Common;
using Oracle.DataAccess.Client;

namespace DalteMex.DataLib.OraClient
{
    public class ParameterCollection : DataLib.ParameterCollection<OracleParameter>
    {
        private OracleCommand _command;

        public ParameterCollection(OracleCommand command)
            : base(command)
        {
            _command = command;
        }

        public override void Refresh()
        {
            if ( _command.Connection == null )
            {
                // Without a connection, Refresh returns quietly and the parameters stay as they
                // are.
                return;
            }

            if ( _command.Connection.State == ConnectionState.Closed )
            {
                // Only a Closed connection is opened, because DeriveParameters queries the
                // database; it is left open afterwards.
                _command.Connection.Open();
            }

            OracleCommandBuilder.DeriveParameters(_command);
        }
    }
}
