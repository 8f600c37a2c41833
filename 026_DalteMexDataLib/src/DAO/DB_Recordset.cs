/*
 * Builds Recordset objects whose DataTable property holds rows read through the OpenDataTable
 * overloads, and writes a DataTable's changes back with UPDATE and DELETE statements. Each
 * OpenRecordset overload opens the Recordset on the connection and then fills its DataTable
 * separately, and each picks a different OpenDataTable overload. The five-argument overload
 * prefixes 'select * from', the one taking object[] binds those values as query parameters, and
 * the one taking a plain object runs the text as given.
 */
using System;
using System.Data;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO
{
    public static partial class DB
    {
        #region Recordset相关操作


        /// <summary>
        /// 打开数据库
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">Recordset的Source属性，可以是表名，此时返回表中全部记录</param>
        /// <param name="arg1"> 1-adOpenForwardOnly；2-adOpenKeyset；3-adOpenDynamic；4-adOpenStatic</param>
        /// <param name="agr2">1-adLockReadOnly;4-adLockOptimistic</param>
        /// <param name="agr3">None</param>
        /// <returns>Recordset实例</returns>
        public static Recordset OpenRecordset(OleDbConnection Database, string sqlString, object arg1, object agr2, object agr3) {

            String strConnString = "select * from " + sqlString;

            Recordset Recordset = new Recordset();
            // The Recordset gets the prefixed statement while OpenDataTable receives the bare name
            // and adds the same prefix itself, so both see 'select * from' plus the name.
            Recordset.Open(Database, strConnString, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            DataTable rs = OpenDataTable(Database, sqlString, arg1, agr2, agr3);
            Recordset.DataTable = rs;
            return Recordset;
        }

        /// <summary>
        /// 以只读方式打开数据库，设置LockTypeEnum.adLockOptimistic（或者adLockPessimistic）和CommandTypeEnum.adCmdTable则可创建更新dataTable变量。
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">Recordset的Source属性，可以是表名，此时返回表中全部记录</param>
        /// <param name="arg1"> 1-adOpenForwardOnly；2-adOpenKeyset；3-adOpenDynamic；4-adOpenStatic</param>
        /// <param name="agr2">1-adLockReadOnly;4-adLockOptimistic</param>
        /// <param name="agr3">None</param>
        /// <param name="arg4">4-CommandTypeEnum.adCmdTable</param>
        /// <returns>Recordset实例</returns>
        public static Recordset OpenRecordset(OleDbConnection Database, String sqlString, object[] arg1, object agr2, object agr3, object arg4) {

            // Passing an object[] or a bare null for arg1 selects this overload over the one
            // taking a plain object, because the array type is the more specific match. Here
            // sqlString goes to both calls as given, so it must be a full statement.
            Recordset Recordset = new Recordset();
            Recordset.Open(Database, sqlString, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            // With six arguments, this call resolves to the OpenDataTable that takes object[]
            // parameters, so the values in arg1 fill the statement's ? placeholders in order.
            DataTable rs = OpenDataTable(Database, sqlString, arg1, agr2, agr3, arg4);
            Recordset.DataTable = rs;
            return Recordset;
        }

        /// <summary>
        /// ADO.Net中多数控件的数据源都为DataTable，故增加Recordset的属性DataTable，该方法可以更新Recordset中DataTable对应的数据库操作。
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">Recordset的Source属性，可以是表名，此时返回表中全部记录</param>
        /// <param name="arg1"> 1-adOpenForwardOnly；2-adOpenKeyset；3-adOpenDynamic；4-adOpenStatic</param>
        /// <param name="agr2">1-adLockReadOnly;4-adLockOptimistic</param>
        /// <param name="agr3">None</param>
        /// <param name="arg4">None</param>
        /// <returns>Recordset实例</returns>
        public static Recordset OpenRecordset(OleDbConnection Database, String sqlString, Object arg1, Object agr2, Object agr3, Object arg4) {

            Recordset Recordset = new Recordset();
            Recordset.Open(Database, sqlString, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified);
            // A fresh object fills the seventh argument so the call matches the seven-argument
            // OpenDataTable, which runs sqlString unchanged.
            object arg5 = new object();
            DataTable rs = OpenDataTable(Database, sqlString, arg1, agr2, agr3, arg4, arg5);
            Recordset.DataTable = rs;
            return Recordset;
        }





        /// <summary>
        /// Writes rows back by position. For each Added or Modified row, every column becomes a
        /// 'name=?' assignment, and the row's index in dt.Rows serves as the ROWID. For example,
        /// table T with columns A and B and a modified row 2 gives 'UPDATE T SET A=?,B=? Where
        /// ROWID=2;' with that row's A and B values. Row states are not accepted afterwards, so a
        /// second call sends the same statements again.
        /// </summary>
        public static void SaveChanges(OleDbConnection Database, DataTable dt) {

            String sql_string;
            sql_string = "UPDATE " + dt.TableName + " SET ";
            for (int i = 0;i < dt.Rows.Count;i++) {
                if (dt.Rows[i].RowState == DataRowState.Added || dt.Rows[i].RowState == DataRowState.Modified) {
                    sql_string = "UPDATE " + dt.TableName + " SET ";
                    OleDbCommand command = new OleDbCommand();
                    command.Connection = Database;
                    foreach (DataColumn dc in dt.Columns) {
                        sql_string = sql_string + dc.ColumnName + "=?,";
                        // OLE DB binds ? placeholders by position, so the values must be added in
                        // the same column order as the assignments.
                        command.Parameters.Add(new OleDbParameter(dc.ColumnName, dt.Rows[i][dc]));
                    }
                    // Trim removes the comma left after the last assignment.
                    sql_string = sql_string.Trim(',');
                    sql_string = sql_string + " Where ROWID=" + i.ToString() + ";";
                    command.CommandText = sql_string;
                    command.ExecuteNonQuery();
                }

            }
            // Deleted rows stay in dt.Rows until their changes are accepted, so each one keeps the
            // index used as its ROWID here. This loop walks from the last row to the first.
            for (int i = dt.Rows.Count - 1;i >= 0;i += -1) {
                if (dt.Rows[i].RowState == DataRowState.Deleted) {
                    sql_string = "DELETE FROM " + dt.TableName;
                    sql_string = sql_string + " Where ROWID=" + i.ToString() + ";";
                    DB.Execute(Database, sql_string);
                }
            }
        }




        /// <summary>
        /// 创建一个OleDbDataAdapter实例，创建的实例直接与数据库中的表连接。
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">从数据库中查询语句</param>
        /// <param name="parameters">参数化查询变量</param>
        /// <param name="arg1"> 1-adOpenForwardOnly；2-adOpenKeyset；3-adOpenDynamic；4-adOpenStatic</param>
        /// <param name="agr2">1-adLockReadOnly;4-adLockOptimistic</param>
        /// <param name="agr3">None</param>
        /// <returns>DataTable实例</returns>
        public static DataTable OpenDataTable(OleDbConnection Database, String sqlString, object[] parameters, Object arg1, Object agr2, Object agr3) {

            OleDbCommand command = new OleDbCommand();
            DataTable DataTable = new DataTable();
            command.Connection = Database;
            command.CommandText = sqlString;

            // A null array adds no parameters. Values are named Field1, Field2 and so on, but
            // binding is positional, so the array order must match the order of the ? marks in
            // sqlString.
            if (parameters != null) {
                int i = 1;
                foreach (object param in parameters) {
                    command.Parameters.Add(new OleDbParameter("Field" + i.ToString(), param));
                    i++;
                }
            }

            OleDbDataAdapter DataAdapter = new OleDbDataAdapter(command);
            DataAdapter.Fill(DataTable);
            return DataTable;
        }

        #endregion
    }
}
