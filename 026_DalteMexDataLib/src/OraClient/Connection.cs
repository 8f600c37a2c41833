/*
 * Oracle form of the library's connection. It can be built around a fresh OracleConnection, an
 * existing provider connection, a copy of another connection's string, or a raw connection string.
 * Transaction finds the connection's active OracleTransaction by reflection over nonpublic
 * members; Command and Recordset use it to enlist commands. Provider exceptions are split into one
 * AddError entry per OracleError. ExecuteNonQuery wraps Execute and returns the affected-row
 * count.
 */
using System;
using System.Collections;
using System.Data.Common;
using Oracle.DataAccess.Client;

namespace DalteMex.DataLib.OraClient
{
    public class Connection : DataLib.Connection<Recordset>
    {
        /// <summary>
        /// Static, so one value is shared by every instance; nothing in this class reads or writes
        /// it.
        /// </summary>
        public static int LastRecordCount;

        public Connection() : base( new OracleConnection() )
        {
        }

        public Connection(DbConnection connection)
            : base(connection)
        {
        }

        /// <summary>
        /// Copies only the connection string; the new object shares neither the provider connection
        /// nor its transaction.
        /// </summary>
        public Connection(Connection connection)
            : base(connection.ConnectionString)
        {
        }

        public Connection(string connectionString)
            : base(connectionString)
        {
        }

        /// <summary>
        /// A DbException that is not an OracleException makes this cast throw InvalidCastException.
        /// </summary>
        public override void AddError( DbException dbException ) => AddError( (OracleException) dbException );

        protected override DbConnectionStringBuilder CreateConnectionStringBuilder() => new OracleConnectionStringBuilder();

        protected override DbConnection CreateDbConnection() => new OracleConnection(ConnectionString);

        /// <summary>
        /// Hides the base property with an Oracle-typed view; it is null when the wrapped
        /// connection is not an OracleConnection.
        /// </summary>
        protected OracleConnection DbConnection => base.DbConnection as OracleConnection;

        public static explicit operator OracleConnection( Connection conn ) => conn.DbConnection;

        public OracleTransaction Transaction
        {
            get
            {
                
                var dbConnection = DbConnection;
                if ( dbConnection == null )
                {
                    return null;
                }

                // Walks nonpublic members by reflection: InnerConnection, then
                // AvailableInternalTransaction, then Parent, which is cast to OracleTransaction.
                var innerConnection = dbConnection.GetType().GetProperty( "InnerConnection", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic ).GetValue( dbConnection, null );
                var property = innerConnection.GetType().GetProperty( "AvailableInternalTransaction", 
                                                                      System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic );

                // If the provider type has no such property, there is no transaction to report.
                if (property == null) return null;

                var availableInternalTransaction = property.GetValue( innerConnection, null );

                if ( availableInternalTransaction != null )
                {
                    return (OracleTransaction) availableInternalTransaction.GetType().GetProperty( "Parent", 
                                                                                                   System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic ).GetValue( availableInternalTransaction, null );
                }

                return null;
            }
        }

        /// <summary>
        /// Makes one AddError call per entry in Errors; an exception holding two errors adds two
        /// entries, each with the error's own message, number and source and the exception's help
        /// link and ErrorCode.
        /// </summary>
        private void AddError( OracleException dbException )
        {
            foreach ( OracleError error in (ArrayList) dbException.Errors )
            {
                AddError( error.Message,
                          0,
                          dbException.HelpLink,
                          error.Number,
                          dbException.ErrorCode,
                          error.Source,
                          "State Not Available" );
            }
        }

        public virtual int ExecuteNonQuery( string sql )
        {
	        var recordsAffected = 0;

	        // Whatever Execute returns is discarded; only the ref count is kept.
	        Execute( sql, ref recordsAffected, ExecuteOptionEnum.adOptionUnspecified );
	        return recordsAffected;
        }

		public virtual int ExecuteNonQuery( string sql, ExecuteOptionEnum option )
		{
			var recordsAffected = 0;

			Execute( sql, ref recordsAffected, option );
			return recordsAffected;
		}

        public override string ToString()
        {
            // Gives an empty string when no Oracle connection is wrapped, rather than throwing.
            if ( DbConnection == null )
            {
                return String.Empty;
            }

            return DbConnection.ConnectionString;
        }
    }
}
