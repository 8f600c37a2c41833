/*
 * Parameter collection over a SqlCommand; Refresh fills it from the server's definition of the
 * stored procedure named in CommandText.
 */
using System.Data.SqlClient;

namespace DalteMex.DataLib.SqlClient
{
    public class ParameterCollection : DalteMex.DataLib.ParameterCollection<SqlParameter>
    {
        private SqlCommand _command;

        public ParameterCollection(SqlCommand command)
            : base(command)
        {
            _command = command;
        }

        public override void Refresh()
        {
            // Without a connection there is no server to ask, so the existing parameters are kept.
            if (_command.Connection == null) return;

            // DeriveParameters needs an open connection. A closed one is opened here and left open
            // afterwards.
            if (_command.Connection.State == System.Data.ConnectionState.Closed)
                _command.Connection.Open();

            // This asks the server for the procedure's parameter list and replaces the command's
            // Parameters with it.
            SqlCommandBuilder.DeriveParameters(_command);
        }
    }
}
