using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SQLClinet.DAO

{
    /// <summary>
    /// DAO-style helper functions over SqlConnection for legacy code that called database functions
    /// directly.
    /// </summary>
    public static class DB
    {
        
        /// <summary>
        ///  DBのパスワード
        /// </summary>
        public static string pwd;

        /// <summary>
        /// SqlConnection を使用してデータベースを開く
        /// </summary>
        /// <param name="Name">接続するデータベース</param>
        /// <param name="Options"></param>
        /// <param name="ReadOnly"></param>
        /// <param name="Connect">パラメータを含む文字列値。パラメータはセミコロンで区切ります。パラメータは、データベースにログインするのに十分であり、データベース製品ごとに異なります。</param>
        /// <returns>SqlConnection</returns>
        [SuppressMessage("Possible Code Quality Issues", "S1186:メソッドを空にしないでください", Justification = "<保留中>")]
        public static SqlConnection OpenDatabase(string Name, bool Options, bool ReadOnly, object Connect)
        {
            
            // Connect is appended as it stands, so it must begin with a ";" separator.
            string connectionstring = "Data Source=" + Name + ";Persist Security Info=False" + Connect?.ToString();
            // The string carries only keywords that SqlConnection accepts.
            SqlConnection conn = new SqlConnection
            {
                ConnectionString = connectionstring
            };

            // Returns an open connection, which the caller owns and must close.
            conn.Open();
            return conn;
        }

        /// <summary>
        /// Reads the whole table. The name is bracket-quoted, so it must be a single table name,
        /// not SQL. arg1 to agr3 are ignored.
        /// </summary>
        [SuppressMessage("Possible Code Quality Issues", "S1172:未使用のメソッド パラメーターを使用しないでください", Justification = "<保留中>")]
        public static DataTable OpenRecordset(SqlConnection Database, string sqlString, object arg1, object agr2, object agr3)
        {
            // QuoteIdentifier wraps the name in brackets: "Order" becomes "[Order]".
            string strsql = "select * from " + QuoteIdentifier(sqlString);
            SqlCommand command = new SqlCommand();
            DataTable dataTable = new DataTable();
            command.Connection = Database;
            command.CommandText = strsql;
            SqlDataAdapter adapter = new SqlDataAdapter(command);
            adapter.Fill(dataTable);
            return dataTable;
        }

        /// <summary>
        /// select文をDataTableに入れて返す
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="sqlString"></param>
        /// <param name="parameters">パラメータ</param>
        /// <param name="arg1"></param>
        /// <param name="agr2"></param>
        /// <param name="agr3"></param>
        /// <returns>結果を格納したDataTable</returns>
        public static DataTable OpenRecordset(SqlConnection Database, string sqlString, object[] parameters, object arg1, object agr2, object agr3)
        {
            SqlCommand command = new SqlCommand();
            DataTable dataTable = new DataTable();
            command.Connection = Database;
            command.CommandText = sqlString;

            if (parameters != null)
            {
                // Names run Field1, Field2 and so on, so the SQL must use @Field1, @Field2 in that
                // order.
                int i = 1;
                foreach (var cell in parameters)
                {
                    // Each value's type is inferred from the object. A null entry sets no value.
                    command.Parameters.Add(new SqlParameter("Field" + i.ToString(), cell));
                    i++;
                }
                
            }

            SqlDataAdapter adapter = new SqlDataAdapter(command);
            adapter.Fill(dataTable);
            return dataTable;
        }

        /// <summary>
        /// テーブル名の一覧を返す
        /// </summary>
        /// <param name="Database"></param>
        /// <returns></returns>        
        public static DataTable TableDefs(SqlConnection Database)
        {
            // Returns the provider's Tables schema collection.
            return (DataTable)Database.GetSchema("Tables");
        }

        /// <summary>
        /// テーブル定義の一覧を表す、GetSchema メソッドの指定したサブセットを返す
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="collectionName">スキーマのタイプを表す文字列</param>
        /// <returns></returns>        
        public static DataTable TableDefs(SqlConnection Database, string collectionName)
        {
            return (DataTable)Database.GetSchema(collectionName);
        }

        /// <summary>
        /// テーブル定義の一覧を表す、GetSchema メソッドの指定したサブセットを返す
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="collectionName">要求するスキーマ情報のタイプを表す文字列</param>
        /// <param name="filter">各項目に条件を付与したリスト</param>
        /// <returns></returns>
        public static System.Data.DataTable TableDefs(SqlConnection Database, string collectionName, string filter)
        {
            // The filter fills the third restriction slot, which in the Tables collection is the
            // table name.
            string[] restrictions = { null, null, filter, null };
            return Database.GetSchema(collectionName, restrictions);
        }

        /// <summary>
        /// 変更をﾃｰﾌﾞﾙにSAVEする
        /// </summary>
        /// <param name="Database">対象DB</param>
        /// <param name="dt"></param>

        public static void SaveChanges(SqlConnection Database, DataTable dt)
        {
            // Starts the UPDATE for the DataTable's own TableName, which must match the database
            // table.
            string sql = "UPDATE " + QuoteIdentifier(dt.TableName) + " SET ";
            string delSql = "DELETE FROM " + QuoteIdentifier(dt.TableName) + "  ";

            // The loop covers every row, the last included.
            for (int i = 0; i < dt.Rows.Count; i++)
            {
                if (dt.Rows[i].RowState == DataRowState.Added || dt.Rows[i].RowState == DataRowState.Modified)
                {
                    sql = "UPDATE " + QuoteIdentifier(dt.TableName) + " SET ";
                    SqlCommand command = new SqlCommand { Connection = Database };
                    foreach (DataColumn column in dt.Columns)
                    {
                        // The row's value is passed as a parameter named after the column's
                        // position.
                        sql = sql + QuoteIdentifier(column.ColumnName) + "=@Col" + column.Ordinal + ",";
                        command.Parameters.AddWithValue("@Col" + column.Ordinal, dt.Rows[i][column]);
                    }

                    // Trim removes the trailing comma after the last column.
                    sql = sql.Trim(',');
                    // sql starts afresh for each changed row.
                    sql = sql + " Where ROWID=" + i + ";";
                    command.CommandText = sql;
                    command.ExecuteNonQuery();
                }
            }

            // Runs from the end, so deleting one row does not shift the positions of the rows
            // still to check.
            for (int i = dt.Rows.Count - 1; i >= 0; i -= 1)
            {
                if (dt.Rows[i].RowState == DataRowState.Deleted)
                {
                    // The row's position in the DataTable is used as the ROWID value.
                    Execute(Database, delSql + " Where ROWID=" + i + ";");
                }
            }
        }

        [SuppressMessage("Possible Code Quality Issues", "S3966:破棄可能性があるオブジェクトに対してメソッドが 1 回呼び出される", Justification = "<保留中>")]
        public static void Execute(SqlConnection Database, string sqlString)
        {
            SqlCommand command = new SqlCommand
            {
                Connection = Database,
                CommandText = sqlString
            };

            command.ExecuteNonQuery();
        }

        /// <summary>
        /// DBのファイル名を返す。
        /// </summary>
        /// <param name="Database">参照するDB</param>
        /// <returns>DBのファイル名</returns>
        public static string DatabaseName(SqlConnection Database)
        {
            return System.IO.Path.GetFileName(Database.DataSource);
        }

        /// <summary>
        /// 参照するDBのﾌﾙﾊﾟｽを返す
        /// </summary>
        /// <param name="Database">参照するDB</param>
        /// <returns> 参照するDBのﾌﾙﾊﾟｽ</returns>
        public static string DatabasePath(SqlConnection Database)
        {
            return System.IO.Path.GetDirectoryName(Database.DataSource);
        }

        /// <summary>
        /// 指定したテーブルを複製する
        /// </summary>
        /// <param name="sourceDatabase">複製対象のDB</param>
        /// <param name="targetDatabase">複製先のDB</param>
        /// <param name="sourceTableName">複製対象のテーブル</param>
        /// <param name="targetTableName">複製で使用するテーブル名。ブランクの場合は複製対象のテーブル名</param>
        /// <param name="requiredData">データありで複製するかのフラグ</param>
        [SuppressMessage("Possible Code Quality Issues", "S1066:ネストされた if の崩壊可能性を下げる", Justification = "<保留中>")]
        [SuppressMessage("Possible Code Quality Issues", "S4586:非同期メソッド戻りの型を結果が型を無視するよりも void か Task にすべきでない", Justification = "<保留中>")]
        public static void CopyTable(SqlConnection sourceDatabase, SqlConnection targetDatabase, string sourceTableName, string targetTableName, bool requiredData = false)
        {
            string strSql = "";
            System.Data.DataTable indexes = null;

            // Reads the source's index schema first, because the copy runs on the target
            // connection.
            indexes = TableDefs(sourceDatabase, "Indexes");
            // Only an empty string means reuse the source name, and null does not.
            if (targetTableName == "")
            {
                targetTableName = sourceTableName;
            }

            if (!requiredData)
            {
                // "where 1=2" matches no row, so only the columns are created.
                strSql = "Select * into " + QuoteIdentifier(targetTableName) + " from " + sourceDatabase.Database + "." + QuoteIdentifier(sourceTableName) + " where 1=2 ;";
            }
            else
            {
                strSql = "Select * into " + QuoteIdentifier(targetTableName) + " from " + sourceDatabase.Database + "." + QuoteIdentifier(sourceTableName) + ";";
            }

            // The target table must not exist yet, or SELECT INTO fails.
            Execute(targetDatabase, strSql);
            
            foreach (DataRow indexrow in indexes.Select("TABLE_NAME = '" + EscapeFilterValue(sourceTableName) + "'"))
            {
                string strIndex = "";
                string indextype = "";
                string nulls = "";
                string keyName = "";
                string fields = "";
                keyName = indexrow["INDEX_NAME"].ToString();
                // The row's PRIMARY_KEY value must be a bool, or the cast throws.
                if ((bool)indexrow["PRIMARY_KEY"])
                {
                    nulls = "WITH PRIMARY ";
                }
                else
                {
                    nulls = "";
                }

                if ((bool)indexrow["UNIQUE"])
                {
                    indextype = "UNIQUE";
                }
                else
                {
                    indextype = "";
                }

                // This compares the NULLS value as text.
                if (indexrow["NULLS"].ToString() == "0")
                {
                    if (nulls != "")
                    {
                        // This replaces indextype, so UNIQUE is lost when this branch runs.
                        indextype = " WITH IGNORE NULL  ";
                    }
                }
                else
                {
                    indextype = "";
                }

                // Gathers every column of the same index in schema order, producing a list such as
                // "[A],[B]".
                foreach (DataRow indeContentRow in indexes.Select("TABLE_NAME = '" + EscapeFilterValue(sourceTableName) + "' AND INDEX_NAME = '" + EscapeFilterValue(keyName) + "'"))
                {
                    fields = fields + QuoteIdentifier(indeContentRow["COLUMN_NAME"].ToString()) + ",";
                }

                fields = fields.Trim(',');
                // The copy's index name becomes "M" + name + "3": index IX gives [MIX3].
                strIndex = string.Format(" CREATE {0}  INDEX {1} ON {2} ( {3} )  {4}  ; ", indextype, QuoteIdentifier("M" + keyName + "3"), QuoteIdentifier(targetTableName), fields, nulls);
                Execute(targetDatabase, strIndex);
            }
        }

        /// <summary>
        /// A new builder per call. Brackets are quoted by doubling, so "a]b" becomes "[a]]b]".
        /// </summary>
        private static string QuoteIdentifier(string name)
        {
            return new SqlCommandBuilder().QuoteIdentifier(name);
        }

        /// <summary>
        /// Doubles single quotes for DataTable.Select literals: "O'Neil" becomes "O''Neil". Null
        /// stays null.
        /// </summary>
        private static string EscapeFilterValue(string value)
        {
            return value?.Replace("'", "''");
        }
        [SuppressMessage("Possible Code Quality Issues", "S1192:リテラルを定数として定義して再利用して下さい", Justification = "<保留中>")]
        [SuppressMessage("Possible Code Quality Issues", "S3469:「public static」メンバーを修正するには、同じ型のインスタンスが必要です", Justification = "<保留中>")]
        public static void MdbCompactDatabase(string OldDb, string NewDb, object pwd)
        {
            JRO.JetEngine jet = new JRO.JetEngine();
            string strOldSource = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + OldDb;
            string strNewSource = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + NewDb;
            // pwd.GetType() is called before any null check, so a null pwd throws here. Only
            // non-empty strings are appended.
            if (pwd.GetType() == typeof(string) && pwd.ToString().Length > 0)
            {
                // The password text is appended after the Jet password keyword.
                strOldSource += ";Jet OLEDB:Database Password=" + pwd?.ToString();
                strNewSource += ";Jet OLEDB:Database Password=" + pwd?.ToString();
            }

            jet.CompactDatabase(strOldSource, strNewSource);
        }

        /// <summary>
        /// データセットが変更するオプションを指します。
        /// </summary>
        public enum DataTableTypeEnum : int
        {
            /// <summary>
            /// dbDecrypt: 0x04データベースが復号化される。
            /// </summary>
            dbDecrypt = 4,
            /// <summary>
            /// dbEncrypt: 0x02データベースが暗号化される。
            /// </summary>
            dbEncrypt = 2,
            /// <summary>
            /// data base verstion = 1.0
            /// </summary>
            dbVersion10 = 1,
            /// <summary>
            /// data base verstion =1.1 
            /// </summary>
            dbVersion11 = 8,
            /// <summary>
            /// data base verstion = 12.0
            /// </summary>
            dbVersion120 = 128,
            /// <summary>
            /// data base verstion = 2.0
            /// </summary>
            dbVersion20 = 16,
            /// <summary>
            /// data base verstion =3.0 
            /// </summary>
            dbVersion30 = 32,
            /// <summary>
            /// data base verstion = 4.0
            /// </summary>
            dbVersion40 = 64,
            /// <summary>
            /// 新しいレコードの追加と、既存レコードの表示および編集機能を持つ 1 つのテーブルを開きます。
            /// </summary>
            dbOpenTable = 0,
            /// <summary>
            /// （既定値）の変更と、テーブルからのフィールドを持つ動的なレコードセットを作成します。
            /// </summary>
            dbOpenDynaset = -1,
            /// <summary>
            /// 元の基になっているデータの不適切な変更を可能にする静的なレコードセットを作成します。新しい DataSet は常に最新バージョンのデータを反映します。
            /// </summary>
            dbOpenSnapshot = -2
        }

        /// <summary>
        /// データセットの型を表します
        /// </summary>
        public enum DataTypeEnum : int
        {
            /// <summary>
            /// The data is attachment type
            /// </summary>
            dbAttachment = 101,
            /// <summary>
            /// The data is int64 bit  type
            /// </summary>
            dbBigInt = 16,
            /// <summary>
            /// The data is binary type
            /// </summary>
            dbBinary = 9,
            /// <summary>
            /// The data is boolean type
            /// </summary>
            dbBoolean = 1,
            /// <summary>
            /// The data is byte type
            /// </summary>
            dbByte = 2,
            /// <summary>
            /// The data is char type
            /// </summary>
            dbChar = 18,
            /// <summary>
            /// The data is dbComplexByte type
            /// </summary>
            dbComplexByte = 102,
            /// <summary>
            /// The data is dbComplexDecimal type
            /// </summary>
            dbComplexDecimal = 108,
            /// <summary>
            /// The data is dbComplexDouble type
            /// </summary>
            dbComplexDouble = 106,
            /// <summary>
            /// The data is  GUID type
            /// </summary>
            dbComplexGUID = 107,
            /// <summary>
            /// The data is dbComplexInteger type
            /// </summary>
            dbComplexInteger = 103,
            /// <summary>
            /// The data is  long integer type
            /// </summary>
            dbComplexLong = 104,
            /// <summary>
            /// The data is dbComplexSingle type
            /// </summary>
            dbComplexSingle = 105,
            /// <summary>
            /// The data is dbComplexText type
            /// </summary>
            dbComplexText = 109,
            /// <summary>
            /// The data is Currency type
            /// </summary>
            dbCurrency = 5,
            /// <summary>
            /// The data is Date type
            /// </summary>
            dbDate = 8,
            /// <summary>
            /// The data is Decimal type
            /// </summary>
            dbDecimal = 20,
            /// <summary>
            /// The data is double Precision type
            /// </summary>
            dbDouble = 7,
            /// <summary>
            /// The data is Float type
            /// </summary>
            dbFloat = 21,
            /// <summary>
            /// The data is GUID type
            /// </summary>
            dbGUID = 15,
            /// <summary>
            /// The data is integer(16bit) type
            /// </summary>
            dbInteger = 3,
            /// <summary>
            /// The data is Long integer(32Bit) type
            /// </summary>
            dbLong = 4,
            /// <summary>
            /// The data is binary object (OLE object) type
            /// </summary>
            dbLongBinary = 11,
            /// <summary>
            /// The data is Memo type
            /// </summary>
            dbMemo = 12,
            /// <summary>
            /// The data is dbNumeric type
            /// </summary>
            dbNumeric = 19,
            /// <summary>
            /// The data is dbSingle type
            /// </summary>
            dbSingle = 6,
            /// <summary>
            /// The data is Variable-length text type
            /// </summary>
            dbText = 10,
            /// <summary>
            /// The data is Time type
            /// </summary>
            dbTime = 22,
            /// <summary>
            /// The data is dbTimeStamp type
            /// </summary>
            dbTimeStamp = 23,
            /// <summary>
            /// The data is dbVarBinary type
            /// </summary>
            dbVarBinary=17
        }

        /// <summary>
        /// ﾃｰﾌﾞﾙの型を表します
        /// </summary>
        public enum RecordsetTypeEnum : int
        {
            /// <summary>
            /// 新しいレコードの追加と、既存レコードの表示および編集機能を持つ 1 つのテーブルを開きます。
            /// </summary>
            dbOpenTable = 1,
            /// <summary>
            /// （既定値）の変更と、テーブルからのフィールドを持つ動的なレコードセットを作成します。
            /// </summary>
            dbOpenDynaset = 2,
            /// <summary>
            /// 元の基になっているデータの不適切な変更を可能にする静的なレコードセットを作成します。新しい DataSet は常に最新バージョンのデータを反映します。
            /// </summary>
            dbOpenSnapshot = 4,
            /// <summary>
            /// データの任意の方向に移動することができない、さらに、追加、変更が変更が不可能な、静的なレコードセットムを作成.
            /// </summary>
            dbOpenForwardOnly = 8,
            /// <summary>
            /// このレコードセットで、データベース操作はオープン中に変更または追加された新しいまたは更新レコードを参照することができる .
            /// </summary>
            dbOpenDynamic = 16
        }
    }
}
