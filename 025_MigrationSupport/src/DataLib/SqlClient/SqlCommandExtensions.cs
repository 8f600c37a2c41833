/*
 * Adds a CreateParameter overload that gets a parameter from the command, casts it to SqlParameter
 * and sets its name, type, direction, size and value. The cast throws if the command yields a
 * different parameter type.
 */
using System.Data;
using System.Data.SqlClient;

namespace MigrationSupport.DataLib.SqlClient
{
    public static class SqlCommandExtensions
    {
        public static SqlParameter CreateParameter(this Command cmd, string name, SqlDbType type, ParameterDirection direction, int size, object value)
        {
            var p = (SqlParameter)cmd.CreateParameter();
            p.ParameterName = name;
            p.SqlDbType = type;
            p.Direction = direction;
            p.Size = size;
            p.Value = value;

            return p;
        }
    }
}
