/*
 * Opens Microsoft Jet 4.0 OLE DB connections to a database file and runs SQL statements that
 * return no rows on them. Both OpenDatabase overloads build the provider string from the file path
 * and a password taken from Connect. The second overload can also add a workgroup system database
 * with its user and password. Each overload returns the connection already open, and Execute and
 * the other methods of this partial class take that connection as their first argument. The enums
 * hold DAO numeric codes, and the member names of DataTypeEnum become the column type names in the
 * table statements built in DB_TableDef.
 */
using System;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO {
    /// <summary>
    /// 数据库操作类
    /// </summary>
    public static partial class  DB {

        #region 数据库共有属性


        public static String pwd ;
  


        #endregion

        #region 数据库相关操作


  
         /// <summary>
        /// 打开数据库
        /// </summary>
        /// <param name="Name">数据库路径</param>
        /// <param name="Options">打开Excel数据库时，必须设置Options参数</param>
        /// <param name="ReadOnly"></param>
        /// <param name="Connect"></param>
        /// <returns></returns>
        public static OleDbConnection OpenDatabase(string Name, Boolean Options, Boolean ReadOnly, Object  Connect) {
            string connect_string;
            String pwd_string = "";
      
            // Connect must be a string: another type throws InvalidCastException, and null throws
            // at IndexOf. If it already holds the Jet password keyword, it is appended whole.
            // Otherwise the text after its last '=' through the next ';' becomes the password, so
            // ';pwd=abc;' gives ';Jet OLEDB:Database Password=abc;'. Text with no '=', or with no
            // ';' after the last '=', adds nothing.
            if (((string)Connect).IndexOf("Jet OLEDB:Database Password") == -1) {
                int arg1 = ((string)Connect).LastIndexOf("=");
                int arg2 = arg1 == -1 ? -1 : ((string)Connect).IndexOf(";", arg1);
                if (arg2 != -1) pwd_string = ";Jet OLEDB:Database Password=" + ((string)Connect).Substring(arg1 + 1, arg2 - arg1);

            } else {
                pwd_string = (string)Connect;

            }
            // The path goes in as given, so 'a.mdb' with no password gives
            // 'Provider=Microsoft.Jet.OLEDB.4.0;Data Source=a.mdb'.
            connect_string = @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Name + pwd_string ; 
            OleDbConnection Database = new OleDbConnection(connect_string);
            // Open throws if the provider cannot open the file; on success the caller owns the
            // open connection and must close it.
            Database.Open();
            return Database;
        }

        /// <summary>
        /// 匹配Jet.OleDb.4.0数据库
        /// </summary>
        /// <param name="Name">数据库路径</param>
        /// <param name="Options">打开Excel数据库时，必须设置Options参数</param>
        /// <param name="ReadOnly">以只读方式打开数据库</param>
        /// <param name="Connect">Excel数据库打开传递“Excel 11.0;HDR=NO” HDR:HDR指第一行是否作为列名，IMEX=1 如果列中的数据类型不一致，使用"IMEX=1" 可必免类型的自动判断导致转换失败的问题  迫不得已才用</param>
        /// <param name="wsDatabase">系统数据库路径</param>
        /// <param name="wsUser">数据库用户名</param>
        /// <param name="wsPwd">数据库密码</param>
        /// <returns>OleDbConnection实例</returns>
        public static OleDbConnection OpenDatabase(string Name, Boolean Options, Boolean ReadOnly, Object  Connect, String wsDatabase, String wsUser, String wsPwd) {
            string connect_string;
            String pwd_string = "";
            string strConn = "";
            // This is the same password extraction as in the shorter overload, with the same
            // requirement that Connect be a string.
            if (((string)Connect).IndexOf("Jet OLEDB:Database Password") == -1) {
                int wvIntpos = ((string)Connect).LastIndexOf("=");
                int wvIntutill = wvIntpos == -1 ? -1 : ((string)Connect).IndexOf(";", wvIntpos);
                if (wvIntutill != -1) pwd_string = ";Jet OLEDB:Database Password=" + ((string)Connect).Substring(wvIntpos + 1, wvIntutill - wvIntpos);
            } else {
                pwd_string = (string)Connect;
            }
            connect_string = @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Name + pwd_string;
            // The workgroup part is always built but is appended only when wsDatabase differs from
            // the empty string, and a null wsDatabase also passes that test. For example,
            // wsDatabase 'sys.mdw', wsUser 'u1' and wsPwd 'p' add ';Jet OLEDB:System
            // Database=sys.mdw;User ID=u1;Password=p'.
            strConn = String.Format(";Jet OLEDB:System Database={0};User ID={1};Password={2}", wsDatabase, wsUser, wsPwd);
            if (wsDatabase != "") {
                connect_string = connect_string + strConn;
            }
            OleDbConnection Database = new OleDbConnection(connect_string);
            Database.Open();
            return Database;
        }

        /// <summary>
        /// 执行SQL语句
        /// </summary>
        /// <param name="Database">OleDbConnection实例</param>
        /// <param name="sqlString">SQL语句</param>
        public static void Execute(OleDbConnection Database, string sqlString) {
            // The statement runs on the connection as given, so the connection must already be
            // open, as OpenDatabase leaves it. The affected-row count is discarded, and provider
            // errors surface as OleDbException.
            OleDbCommand command = new OleDbCommand();
            command.Connection = Database;
            command.CommandText = sqlString;
            command.ExecuteNonQuery();
        }


        #endregion

        #region 枚举

        /// <summary>
        /// The version and encryption codes are distinct powers of two, while the three
        /// table-opening modes use 0, -1 and -2.
        /// </summary>
        public enum DataTableTypeEnum : int {
            dbDecrypt = 4,
            dbEncrypt = 2,
            dbVersion10 = 1,
            dbVersion11 = 8,
            dbVersion120 = 128,
            dbVersion20 = 16,
            dbVersion30 = 32,
            dbVersion40 = 64,
            dbOpenTable = 0,
            dbOpenDynaset = -1,
            dbOpenSnapshot = -2,
        }

        /// <summary>
        /// These are column type codes. CreateTableDef and AppendColumn turn a value into SQL by
        /// dropping the first two characters of its member name, so dbLong (4) becomes Long and
        /// dbText (10) becomes Text. A number with no member here prints as digits and loses its
        /// first two.
        /// </summary>
        public enum DataTypeEnum : int {
            dbAttachment = 101,
            dbBigInt = 16,
            dbBinary = 9,
            dbBoolean = 1,
            dbByte = 2,
            dbChar = 18,
            dbComplexByte = 102,
            dbComplexDecimal = 108,
            dbComplexDouble = 106,
            dbComplexGUID = 107,
            dbComplexInteger = 103,
            dbComplexLong = 104,
            dbComplexSingle = 105,
            dbComplexText = 109,
            dbCurrency = 5,
            dbDate = 8,
            dbDecimal = 20,
            dbDouble = 7,
            dbFloat = 21,
            dbGUID = 15,
            dbInteger = 3,
            dbLong = 4,
            dbLongBinary = 11,
            dbMemo = 12,
            dbNumeric = 19,
            dbSingle = 6,
            dbText = 10,
            dbTime = 22,
            dbTimeStamp = 23,
            dbVarBinary = 17,
        }

        /// <summary>
        /// Each recordset type is a distinct bit, from 1 to 16.
        /// </summary>
        public enum RecordsetTypeEnum : int {
            dbOpenTable = 1,
            dbOpenDynaset = 2,
            dbOpenSnapshot = 4,
            dbOpenForwardOnly = 8,
            dbOpenDynamic = 16,
        }

        #endregion
    }
}
