/*
 * Extension that builds an OracleParameter from a name, type, direction, size and value, in the
 * same steps as Command's own five-argument CreateParameter.
 */
using System.Data;
using Oracle.DataAccess.Client;

namespace DalteMex.DataLib.OraClient
{
    public static class OracleCommandExtensions
    {
        /// <summary>
        /// An instance method with the same signature takes precedence, so cmd.CreateParameter(...)
        /// binds to Command's method; this one runs when called as a static method.
        /// </summary>
        public static OracleParameter CreateParameter( this Command cmd, string name, OracleDbType type, ParameterDirection direction, int size, object value )
        {
            // The cast requires the command to create OracleParameter objects; the parameter is
            // not added to any collection here.
            var param = (OracleParameter) cmd.CreateParameter();
            param.ParameterName = name;
            param.OracleDbType = type;
            param.Direction = direction;
            param.Size = size;
            param.Value = value;
            return param;
        }
    }
}
