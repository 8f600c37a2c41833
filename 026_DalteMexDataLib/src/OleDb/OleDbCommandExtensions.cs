/*
 * Extension that builds an OleDbParameter with name, type, direction, size and value set in one
 * call.
 */
using System.Data;
using System.Diagnostics.CodeAnalysis;
using System.Data.OleDb;

namespace DalteMex.DataLib.OleDb
{
    [ExcludeFromCodeCoverage]
    public static class OleDbCommandExtensions
    {
        public static OleDbParameter CreateParameter(this OleDbCommand cmd, string name, OleDbType type, ParameterDirection direction, int size, object value)
        {
            // The command's own factory creates the parameter, but it is not added to
            // cmd.Parameters; the caller must add it.
            OleDbParameter prm = cmd.CreateParameter();
            prm.ParameterName = name;
            prm.OleDbType = type;
            prm.Direction = direction;
            prm.Size = size;
            prm.Value = value;
            return prm;
        }
    }
}
