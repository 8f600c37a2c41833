/*
 * SQL Server version of the generic connection. It supplies SqlConnection and
 * SqlConnectionStringBuilder through the factory overrides and turns SqlException errors into base
 * error records. Through reflection it finds the SqlTransaction currently active on the
 * connection; Command and Recordset use it to enlist their commands. It also adds ExecuteNonQuery
 * helpers that return the affected-record count.
 */
using System.Data;
using System.Data.Common;
using System.Reflection;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib.SqlClient
{
    public class Connection : DalteMex.DataLib.Connection<Recordset>
    {

        /// <summary>
        /// Static, so one value is shared by every Connection instance.
        /// </summary>
        public static int LastRecordCount = 0;

        public Connection()
            : base(new System.Data.SqlClient.SqlConnection())
        {
        }

        public Connection(DbConnection connection)
            : base(connection)
        {
        }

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
            AddError((System.Data.SqlClient.SqlException)dbException);
        }

        protected override DbConnectionStringBuilder CreateConnectionStringBuilder()
        {
            return new System.Data.SqlClient.SqlConnectionStringBuilder();
        }

        protected override DbConnection CreateDbConnection()
        {
            return new System.Data.SqlClient.SqlConnection(ConnectionString);
        }

        protected System.Data.SqlClient.SqlConnection DbConnection
        {
            // The as-cast yields null when the base wraps another provider's connection;
            // Transaction and ToString check for that.
            get { return base.DbConnection as System.Data.SqlClient.SqlConnection; }
        }

        public static explicit operator System.Data.SqlClient.SqlConnection(Connection conn)
        {
            // This throws NullReferenceException when conn is null, and returns null when no
            // SqlConnection is wrapped.
            return conn.DbConnection;
        }

        public System.Data.SqlClient.SqlTransaction Transaction
        {
            // SqlConnection has no public member for its current transaction. This getter walks
            // the non-public members InnerConnection, then AvailableInternalTransaction, then
            // Parent through reflection, so it depends on those internal names in SqlClient.
            get
            {
                var conn = DbConnection;
                if (conn == null) return null;

                object innerConnection = conn.GetType().GetProperty("InnerConnection", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(conn, null);

                PropertyInfo transProp = innerConnection.GetType().GetProperty("AvailableInternalTransaction", BindingFlags.Instance | BindingFlags.NonPublic);
                // If the inner connection's type has no such property, the result is null.
                if (transProp == null) return null;
                object trans = transProp.GetValue(innerConnection, null);
                // Parent is the public SqlTransaction that owns the internal transaction; the
                // result is null when none is active.
                return trans != null ? (System.Data.SqlClient.SqlTransaction)trans.GetType().GetProperty("Parent", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(trans, null) : null;
            }
        }

        private void AddError(System.Data.SqlClient.SqlException dbException)
        {
            foreach (System.Data.SqlClient.SqlError e in dbException.Errors)
            {
                // SqlError.Number takes the native-error slot and State, as text, takes the
                // SQL-state slot. HelpLink and ErrorCode repeat from the outer exception for every
                // error.
                AddError(e.Message, 0, dbException.HelpLink, e.Number, dbException.ErrorCode, e.Source, e.State.ToString());
            }
        }

        /// <summary>
        /// The Recordset that Execute returns is discarded; only the count it writes through the
        /// ref argument is returned.
        /// </summary>
        public virtual int ExecuteNonQuery(string sql)
        {
            int recAff = 0;
            Execute(sql, ref recAff, ExecuteOptionEnum.adOptionUnspecified);
            return recAff;
        }

        public virtual int ExecuteNonQuery(string sql, ExecuteOptionEnum option)
        {
            int recAff = 0;
            Execute(sql, ref recAff, option);
            return recAff;
        }

        /// <summary>
        /// just return connection string.
        /// Override and do something useful if you want.
        /// </summary>
        /// <returns></returns>
        public override string ToString()
        {
            // Returns an empty string, not null, when no SqlConnection is wrapped.
            return DbConnection == null ? "" : DbConnection.ConnectionString;
        }
    }
}
