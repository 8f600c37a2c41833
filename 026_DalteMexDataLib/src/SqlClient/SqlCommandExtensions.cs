/*
 * Extension that builds a SqlParameter for a wrapper Command with name, type, direction, size and
 * value set in one call.
 */
using System.Data;
using System.Data.SqlClient;

namespace DalteMex.DataLib.SqlClient
{
    public static class SqlCommandExtensions
    {
        /// <summary>
        /// Command has an instance method with the same parameter list, and instance methods win in
        /// C#, so this is reached only by a static-style call. The parameter is not added to any
        /// collection.
        /// </summary>
        public static SqlParameter CreateParameter(this Command cmd, string name, SqlDbType type, ParameterDirection direction, int size, object value)
        {
            var prm = (SqlParameter)cmd.CreateParameter();
            prm.ParameterName = name;
            prm.SqlDbType = type;
            prm.Direction = direction;
            prm.Size = size;
            prm.Value = value;
            return prm;
        }
    }
}
