/*
 * Extension helpers for SqlCommand: InitializeConnection swaps in a new open connection, Fill
 * loads a DataSet through a SqlDataAdapter, and Execute returns a new DataSet filled on the
 * command's own connection.
 */
using System.Data;
using System.Data.SqlClient;

namespace MigrationSupport
{
    public static class DataHelpers
    {
        public static void InitializeConnection(this SqlCommand comm, string connectionString)
        {
            var needToOpen = comm.Connection == null ||
                comm.Connection.State != ConnectionState.Open;

            // An already-open connection is closed before being replaced; a closed or missing one
            // is simply overwritten.
            if (!needToOpen) comm.Connection.Close();

            comm.Connection = new SqlConnection(connectionString);
            comm.Connection.Open();
        }

        public static void Fill(this DataSet dataset, SqlCommand command, SqlConnection connection = null)
        {
            if (connection != null && command.Connection != connection)
            {
                // Cloning leaves the caller's command bound to its original connection.
                command = command.Clone();
                command.Connection = connection;
            }

            using (var adapter = new SqlDataAdapter(command))
            {
                adapter.Fill(dataset);
            }
        }

        public static DataSet Execute(this SqlCommand command)
        {
            var returnedData = new DataSet();
            returnedData.Fill(command);
            return returnedData;
        }
    }
}
