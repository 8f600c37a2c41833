/*
 * SQL Server version of the generic connection: it supplies a SqlConnectionStringBuilder, exposes
 * the SqlConnection underneath, and turns SqlException details into Error entries. Its
 * ConnectionString setter adds MultipleActiveResultSets unless the string already names it.
 */
using System.Data.SqlClient;
using System.Data.Common;
using System.Data;
using System.Windows.Forms;
using System.Reflection;

namespace MigrationSupport.DataLib.SqlClient
{
	public class Connection : Connection<Recordset>
	{
		public static int LastRecordCount = 0;

		public Connection()
			: base(new SqlConnection())
		{ }

		public Connection(DbConnection connection)
			:base(connection)
		{ }

		/// <summary>
		/// Only the string is copied, so this object gets its own SqlConnection and none of the
		/// source's transaction state.
		/// </summary>
		public Connection(Connection connection)
			:base(connection.ConnectionString)
		{ }

		public Connection(string connectionString)
			: base(connectionString)
		{ }

		public override void AddError(DbException dbException)
		{
			// The cast throws for a DbException that is not a SqlException; the call then binds to
			// the private SqlException overload.
			AddError((SqlException)dbException);
		}

		protected override DbConnectionStringBuilder CreateConnectionStringBuilder()
		{
			return new SqlConnectionStringBuilder();
		}

		protected override DbConnection CreateDbConnection()
		{
			return new SqlConnection(ConnectionString);
		}

 
		protected new SqlConnection DbConnection
		{
			get
			{
				return base.DbConnection as SqlConnection;
			}
		}

		public static explicit operator SqlConnection(Connection conn)
		{
			return conn.DbConnection;
		}

		public SqlTransaction Transaction
		{
			get
			{
				var connection = DbConnection;
				if (connection == null)
					return null;
				
				var connType = connection.GetType();
				// Reads the non-public SqlClient members InnerConnection,
				// AvailableInternalTransaction and Parent to find the SqlTransaction active on the
				// connection, including one begun elsewhere. Returns null when that member is
				// missing or no transaction is active.
				var internalConn = connType.GetProperty("InnerConnection", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(connection, null);
				var internalConnProperty = internalConn.GetType().GetProperty("AvailableInternalTransaction", BindingFlags.Instance | BindingFlags.NonPublic);
				if (internalConnProperty == null)
					return null;

				var availInternalTrans = internalConnProperty.GetValue(internalConn, null);

				if (null != availInternalTrans)
				{
					
					return (SqlTransaction)availInternalTrans.GetType().GetProperty("Parent", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(availInternalTrans, null);
				}
				else
					return null;
			}
		}

		private void AddError(SqlException dbException)
		{
			foreach (SqlError error in dbException.Errors)
			{
				// One Error per SqlError, with the error number as the native error and the
				// exception's ErrorCode as the number.
				this.AddError(error.Message, 0, dbException.HelpLink, error.Number, dbException.ErrorCode, error.Source, error.State.ToString());
			}
		}

		public virtual int ExecuteNonQuery(string sql)
		{
			int rowCount = 0;
			Execute(sql, ref rowCount, ExecuteOptionEnum.adOptionUnspecified);
			return rowCount;
		}

		public virtual int ExecuteNonQuery(string sql, ExecuteOptionEnum option)
		{
			int rowCount = 0;
			Execute(sql, ref rowCount, option);
			return rowCount;
		}

		public override string ToString()
		{
			return DbConnection == null ? "" : this.Properties.ConnectionString;
		}


		public new string ConnectionString
		{
			get { return this.Properties.ConnectionString; }
			set 
			{
				var builder = new DbConnectionStringBuilder();
				builder.ConnectionString = value;
				// A string without the key gains MultipleActiveResultSets=True; one that already
				// sets it, even to False, is kept. Base constructors set Properties directly and
				// skip this.
				if (!builder.ContainsKey("MultipleActiveResultSets"))
				{
					builder.Add("MultipleActiveResultSets", true);
				}

				this.Properties.ConnectionString = builder.ConnectionString;
			}
		}
	}
}
