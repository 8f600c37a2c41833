/*
 * OleDb version of the library's generic connection. The constructors and factory overrides hand
 * the base class an OleDbConnection and an OleDbConnectionStringBuilder. Provider exceptions are
 * turned into the base class's error records, one record per OleDbError.
 */
using System.Data.Common;
using System.Data.OleDb;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.OleDb
{
    [ExcludeFromCodeCoverage]
    public class Connection : DalteMex.DataLib.Connection<Recordset>, IConnection
    {
        public Connection()
            : base(new System.Data.OleDb.OleDbConnection())
        {
        }

        public Connection(DbConnection connection)
            : base(connection)
        {
        }

        /// <summary>
        /// Only the other instance's ConnectionString is passed to the base, not its DbConnection
        /// object.
        /// </summary>
        public Connection(Connection connection)
            : base(connection.ConnectionString)
        {
        }

        public Connection(string connectionString)
            : base(connectionString)
        {
        }

        public override void AddError(DbException dbException)
        {
            // The cast throws InvalidCastException if the exception comes from any provider other
            // than OleDb.
            AddError((OleDbException)dbException);
        }

        protected override DbConnectionStringBuilder CreateConnectionStringBuilder()
        {
            return new System.Data.OleDb.OleDbConnectionStringBuilder();
        }

        protected override DbConnection CreateDbConnection()
        {
            return new System.Data.OleDb.OleDbConnection(ConnectionString);
        }

        protected System.Data.OleDb.OleDbConnection DbConnection
        {
            // This hides the base property with an OleDb-typed one; the cast throws if the base
            // holds a different provider's connection.
            get { return (System.Data.OleDb.OleDbConnection)base.DbConnection; }
        }

        private void AddError(OleDbException dbException)
        {
            foreach (OleDbError e in dbException.Errors)
            {
                // The second argument is always 0, and HelpLink and ErrorCode come from the outer
                // exception, so those values repeat in every entry made from one exception.
                AddError(e.Message, 0, dbException.HelpLink, e.NativeError, dbException.ErrorCode, e.Source, e.SQLState);
            }
        }
    }

}
