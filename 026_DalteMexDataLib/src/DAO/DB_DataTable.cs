/*
 * Loads query results into a new DataTable through an OleDbDataAdapter on the given connection.
 * The five-argument overload treats sqlString as a table or saved query name and reads every
 * column by prefixing 'select * from'. The seven-argument overload runs sqlString as a complete
 * statement. The adapter is not kept, so the returned table holds its own copy of the rows.
 */
using System;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO
{
    public static partial class DB
    {
        #region DataTable相关操作

        /// <summary>
        /// 创建一个OleDbDataAdapter实例，创建的实例直接与数据库中的表连接。
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">从数据库中查询语句</param>
        /// <param name="arg1"> 1-adOpenForwardOnly；2-adOpenKeyset；3-adOpenDynamic；4-adOpenStatic</param>
        /// <param name="agr2">1-adLockReadOnly;4-adLockOptimistic</param>
        /// <param name="agr3">None</param>
        /// <returns>DataTable实例</returns>
        public static DataTable OpenDataTable(OleDbConnection Database, String sqlString, Object arg1, Object agr2, Object agr3) {

            // For example, sqlString 'Orders' runs 'select * from Orders', so a full SELECT passed
            // here would become invalid SQL.
            string strConnString = "select * from " + sqlString;
            OleDbCommand command = new OleDbCommand();
            DataTable DataTable = new DataTable();
            command.Connection = Database;
            command.CommandText = strConnString;
            OleDbDataAdapter DataAdapter = new OleDbDataAdapter(command);
            // Fill opens the connection itself if it is closed and returns it to its earlier state
            // afterwards.
            DataAdapter.Fill(DataTable);
            return DataTable;
        }


        /// <summary>
        /// 创建一个OleDbDataAdapter实例，创建的实例直接与数据库中的表连接。
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">从数据库中查询语句</param>
        /// <param name="arg1"> 1-adOpenForwardOnly；2-adOpenKeyset；3-adOpenDynamic；4-adOpenStatic</param>
        /// <param name="agr2">1-adLockReadOnly;4-adLockOptimistic</param>
        /// <param name="agr3">None</param>
        /// <param name="agr4"></param>
        /// <param name="arg5"></param>
        /// <returns>DataTable实例</returns>
        public static DataTable OpenDataTable(OleDbConnection Database, String sqlString, Object arg1, Object agr2, Object agr3,Object agr4, Object arg5) {

            OleDbCommand command = new OleDbCommand();
            DataTable DataTable = new DataTable();
            command.Connection = Database;
            // Unlike the five-argument overload, the text is used unchanged, so it must be a
            // complete query.
            command.CommandText = sqlString;
            OleDbDataAdapter DataAdapter = new OleDbDataAdapter(command);
            DataAdapter.Fill(DataTable);
            return DataTable;
        }


        #endregion
    }
}
