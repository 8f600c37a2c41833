/*
 * Reads schema information from a connection and changes table structure by building Jet SQL text
 * and running it through Execute. TableDefs wraps GetSchema. In the source's Indexes collection,
 * an index over several columns appears as one row per column. CopyTable and CopyIndexes handle
 * each INDEX_NAME once, join its COLUMN_NAME values into one list and send a CREATE INDEX
 * statement to the target connection. ReCreateIndexes drops and then recopies the indexes, while
 * UpdateIndexes creates only the indexes whose names the target table lacks.
 */
using System;
using System.Collections;
using System.Data;
using System.Data.OleDb;

namespace DalteMex.DataLib.DAO {
    public static partial class DB {
        #region TableDef相关操作

        /// <summary>
        /// 此函数通过OleDb Schema获取数据库架构信息
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="collectionName"></param>
        /// <returns></returns>
        public static System.Data.DataTable TableDefs(OleDbConnection Database, string collectionName) {
            // collectionName must be a collection the OLE DB provider reports, such as Tables,
            // Columns or Indexes, and GetSchema throws for an unknown name.
            return Database.GetSchema(collectionName);
        }

        /// <summary>
        /// 此函数可对OleDb Schema例程架构进行部分筛选
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="collectionName"></param>
        /// <param name="filter"></param>
        /// <returns></returns>
        public static System.Data.DataTable TableDefs(OleDbConnection Database, String collectionName, String filter) {
            System.Data.DataTable table = null;
            String[] restrictions;
            // filter fills the third of four restriction slots, and null leaves a slot
            // unrestricted. Which schema column the third slot matches depends on the collection's
            // restriction list.
            restrictions = new String[] { null, null, filter, null };
            table = Database.GetSchema(collectionName, restrictions);
            return table;
        }

        /// <summary>
        /// TableDef集合中Count属性的替代操作
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="tbName"></param>
        /// <returns></returns>
        public static int TableDef_RecordCount(OleDbConnection Database, string tbName) {
            // The five-argument OpenDataTable prefixes 'select * from', so every row of the table
            // is loaded just to be counted, and an empty table gives 0.
            return DB.OpenDataTable(Database, tbName, null, null, null).Rows.Count;
        }

        /// <summary>
        /// QueryDef集合中Count属性的替代操作
        /// </summary>
        /// <param name="Database"></param>
        /// <param name="queryName"></param>
        /// <returns></returns>
        public static int QueryDef_RecordCount(OleDbConnection Database, string queryName) {
            // A saved query name is read the same way, as 'select * from' followed by the name.
            return DB.OpenDataTable(Database, queryName, null, null, null).Rows.Count;
        }
        public static void CreateTableDef(OleDbConnection dbName, string tbName) {
            String sqlString;
            // This produces 'CREATE TABLE name;' with no column list.
            sqlString = string.Format("CREATE TABLE {0};", tbName);
            DB.Execute(dbName, sqlString);
        }

        /// <summary>
        /// 配合Field数组创建新表,数据类型为数字的Field需要手动修改size大小
        /// </summary>
        /// <param name="dbName">OleDbConnection实例</param>
        /// <param name="tbName">表名</param>
        /// <param name="fldName">Field数组</param>
        /// <param name="fldType">Field类型数组</param>
        /// <param name="fldSize">Field大小数组，长度为0时传递一个长度为0的空数组</param>
        public static void CreateTableDef (OleDbConnection dbName, string tbName, string[] fldName, int[] fldType, int[] fldSize) {
            string sqlString = "";
            string strFldName = "";
            // fldType and fldSize are read at every index of fldName, so both need at least as
            // many entries. For example, names {ID, Nm}, types {4, 10} and sizes {0, 50} give
            // 'CREATE TABLE T ( ID Long,Nm Text(50) ) ;'.
            for (int index = 0; index <= fldName.Length - 1; index++) {
                String sizeString="";
                // A size of 0 leaves the type without parentheses.
                if (fldSize[index] ==0) {
                    sizeString = "";

                }
                else {
                    sizeString = "(" + fldSize[index].ToString() + ")";
                }

                DataTypeEnum dtField = (DataTypeEnum)(fldType[index]);
                strFldName = strFldName + String.Format("{0} {1}{2}",fldName[index], dtField.ToString().Substring(2),sizeString) + ",";
            }
            // Trim removes the comma after the last column definition.
            strFldName = strFldName.Trim(',');
            sqlString = String.Format("CREATE TABLE {0} ( {1} ) ;",tbName, strFldName);
            DB.Execute(dbName, sqlString);
        }



        /// <summary>
        /// 拷贝表
        /// </summary>
        /// <param name="sourceDatabase">源OleDbConnection实例</param>
        /// <param name="targetDatabase">目标OleDbConnection实例</param>
        /// <param name="sourceTableName">源数据库表名</param>
        /// <param name="targetTableName">目标数据库表名</param>
        /// <param name="requiredData">是否拷贝数据，为true时数据库中的全部数据行均被拷贝，如果是false时只拷贝表结构</param>
        public static void CopyTable(OleDbConnection sourceDatabase, OleDbConnection targetDatabase, string sourceTableName, string targetTableName, bool requiredData = false) {
            string sql = "";
            System.Data.DataTable member = null;
            Hashtable Indexes = new Hashtable();

            TableDefs(sourceDatabase, "Columns", sourceTableName);
            member = TableDefs(sourceDatabase, "Indexes");
            // An empty target name reuses the source table name.
            if (targetTableName=="") {
                targetTableName = sourceTableName;
            }
            // The condition 1=2 matches no row, so only the columns are created; with requiredData
            // true, every row is copied. The source table is qualified by sourceDatabase.Database,
            // and the statement runs on the target connection.
            if (requiredData ==false) {
                sql = "Select * into " + targetTableName + " from " + sourceDatabase.Database + "." + sourceTableName + " where 1=2 ;";
            }
            else {
                sql = "Select * into " + targetTableName + " from " + sourceDatabase.Database + "." + sourceTableName + ";";
            }
            // The table must exist before the index loop, because each CREATE INDEX names
            // targetTableName.
            Execute(targetDatabase,sql);
            // The table name sits inside single quotes in the filter expression, so a name that
            // contains a quote breaks the filter.
            foreach (DataRow r in member.Select("TABLE_NAME = '" + sourceTableName + "'")) {
                string objString;
                string unionIndex="";
                string primaryIndex;
                string indexName;
                string strFldName="";
                indexName =r["INDEX_NAME"].ToString ();
                // The Hashtable records each index already created, so the later column rows of a
                // multi-column index are skipped.
                if (!Indexes.ContainsKey(indexName)) {
                    // PRIMARY_KEY and UNIQUE are cast to Boolean, so a null in either schema field
                    // throws.
                    if ((Boolean)r["PRIMARY_KEY"] == true) {
                        primaryIndex = "WITH PRIMARY ";
                    }
                    else {
                        primaryIndex = "";
                    }
                    if ((Boolean)r["UNIQUE"]==true) {
                        unionIndex = "UNIQUE";
                    }
                    else {
                        unionIndex = "";
                    }
                    // The first format slot ends as UNIQUE only when NULLS reads '0' and the index
                    // is not primary. A primary index whose NULLS is '0' puts ' WITH IGNORE NULL
                    // ' there instead, and any other NULLS value clears the slot.
                    if (r["NULLS"].ToString() == "0") {
                        if (primaryIndex != "") {
                            unionIndex = " WITH IGNORE NULL  ";
                        }

                    }
                    else {
                        unionIndex = "";
                    }
                    // Every row of this index adds its column, in the order Select returns the
                    // rows, and the columns are joined with commas.
                    foreach (DataRow x in member.Select("TABLE_NAME = '" + sourceTableName + "' AND INDEX_NAME = '" + indexName + "'")) {
                        strFldName = strFldName + x["COLUMN_NAME"].ToString () + ",";
                    }
                    strFldName = strFldName.Trim(',');

                    // For example, a primary index PK on column ID whose NULLS is not '0', copied
                    // to T2, gives ' CREATE   INDEX PK ON T2 ( ID )  WITH PRIMARY   ; '.
                    objString = String.Format(" CREATE {0}  INDEX {1} ON {2} ( {3} )  {4}  ; ", unionIndex ,  indexName , targetTableName , strFldName , primaryIndex ); 

                    DB.Execute(targetDatabase,objString);
                    Indexes.Add(indexName, indexName + " Index Created");

                }
            }
            Indexes.Clear();
            // The last step passes both data source paths, both table names and both connection
            // strings to DBDAO.AppendProperties.
            DBDAO.AppendProperties(sourceDatabase.DataSource, targetDatabase.DataSource, sourceTableName, targetTableName, sourceDatabase.ConnectionString, targetDatabase.ConnectionString);
        }

        /// <summary>
        /// 复制索引
        /// </summary>
        /// <param name="sourceDatabase"></param>
        /// <param name="targetDatabase"></param>
        /// <param name="sourceTableName"></param>
        /// <param name="targetTableName"></param>
        /// <param name="targetIndex"></param>
        public static void CopyIndexes(OleDbConnection sourceDatabase, OleDbConnection targetDatabase, string sourceTableName, string targetTableName, string targetIndex = "") {
            System.Data.DataTable member = null;
            Hashtable Indexes = new Hashtable();
            member = TableDefs(sourceDatabase, "Indexes");
            foreach (DataRow r in member.Select("TABLE_NAME = '" + sourceTableName + "'")) {
                string objString;
                string unionIndex="";
                string primaryIndex;
                string memberIndex;
                string strFldName="";
                memberIndex = r["INDEX_NAME"].ToString ();
                if (!Indexes.ContainsKey(memberIndex)) {
                    // The statement is built as in CopyTable, but no table is created. An empty
                    // targetIndex copies every index of the source table. A given name copies only
                    // that index, and the loop stops once it is created.
                    if (targetIndex == "" || memberIndex == targetIndex) {
                        if ((Boolean)r["PRIMARY_KEY"] == true) {
                            primaryIndex = "WITH PRIMARY ";
                        }
                        else {
                            primaryIndex = "";
                        }
                        if ((bool)r["UNIQUE"] == true) {
                            unionIndex = "UNIQUE";
                        }
                        else {
                            unionIndex = "";
                        }
                        if (r["NULLS"].ToString() == "0") {
                            if (primaryIndex!= "") {
                                unionIndex = " WITH IGNORE NULL  ";
                            }
                        }
                        else {
                            unionIndex = "";
                        }
                        // Every column row of this index is joined into one comma-separated list.
                        foreach (DataRow x in member.Select("TABLE_NAME = '" + sourceTableName + "' AND INDEX_NAME = '" + memberIndex + "'")) {
                            strFldName = strFldName + x["COLUMN_NAME"].ToString () + ",";
                        }
                        strFldName = strFldName.Trim(',');
                        objString = String.Format(" CREATE {0}  INDEX {1} ON {2} ( {3} )  {4}  ; ", unionIndex ,  memberIndex ,  targetTableName , strFldName , primaryIndex ); 
                        DB.Execute(targetDatabase, objString);
                        Indexes.Add(memberIndex, memberIndex + " Index Created");
                        if (targetIndex != "") {
                            break;
                        }

                    }
                }
            }
            Indexes.Clear();
        }

        /// <summary>
        /// 重建索引，删除在复制索引
        /// </summary>
        /// <param name="sourceDatabase"></param>
        /// <param name="targetDatabase"></param>
        /// <param name="sourceTableName"></param>
        /// <param name="targetTableName"></param>
        public static void ReCreateIndexes(OleDbConnection sourceDatabase, OleDbConnection targetDatabase, string sourceTableName, string targetTableName) {


            Hashtable Indexes = new Hashtable();

            // Each index name on the source table is dropped from the target once, and the
            // Hashtable skips the repeated rows of multi-column indexes. DropIndex gets only the
            // index name, with no table.
            foreach (DataRow r in TableDefs(sourceDatabase, "Indexes").Select("TABLE_NAME = '" + sourceTableName + "'")) {
                string IndexName;            
                IndexName = r["INDEX_NAME"].ToString ();
                if (!Indexes.ContainsKey(IndexName)) {                    
                    DropIndex(targetDatabase, IndexName);
                    Indexes.Add(IndexName, IndexName + " Index Created");
                }
            }
            Indexes.Clear();
            // Recreation starts only after all the drops, and it copies every source index because
            // no single index name is passed.
            CopyIndexes(sourceDatabase, targetDatabase, sourceTableName, targetTableName);

 
        }

        /// <summary>
        /// Creates on the target table the source indexes whose names do not appear among the
        /// target table's indexes. A non-empty indexName limits the work to that index and stops
        /// after creating it.
        /// </summary>
        public static void UpdateIndexes(OleDbConnection sourceDatabase, OleDbConnection targetDatabase, string sourceTableName, string targetTableName, string indexName = "") {
            System.Data.DataTable sourceIndexes = null;
            string objString = "";
            string unionIndex = "";
            string strFldName = "";
            string primaryIndex = "";
            string memberDefault = "";
            string memberIndex;
            int j = 0;
            int k = 0;
            sourceIndexes = TableDefs(sourceDatabase, "Indexes");
            System.Data.DataTable targetIndexes = TableDefs(targetDatabase, "Indexes");
            // Both schema tables are read once at the start, so an index created during the loop
            // does not appear in memberTarget.
            DataRow[] memberSource = sourceIndexes.Select("TABLE_NAME = '" + sourceTableName + "'");
            DataRow[] memberTarget = targetIndexes.Select("TABLE_NAME = '" + targetTableName + "'");

            j = 0;
            for (; j < memberSource.Length; j++) {
                memberIndex = memberSource[j]["INDEX_NAME"].ToString ();
                // When a name is given, rows of other indexes are skipped.
                if (indexName != "" && indexName != memberIndex) {
                    continue;
                }
                else {
                    // k counts up to the matching target row and ends at memberTarget.Length only
                    // when no name matches. For example, with 3 target rows and no match, k ends
                    // at 3, which is greater than 2, so the index is created.
                    k = 0;
                    for (; k < memberTarget.Length; k++) {
                        memberDefault = memberTarget[k]["INDEX_NAME"].ToString ();
                        if (memberDefault == memberIndex) {
                            break;
                        }
                    }
                }
                if (k > memberTarget.Length - 1) {
                    if ((bool)memberSource[j]["PRIMARY_KEY"] == true) {
                        primaryIndex = "WITH PRIMARY ";
                    }
                    else {
                        primaryIndex = "";
                    }
                    if ((bool)memberSource[j]["UNIQUE"] == true) {
                        unionIndex = "UNIQUE";
                    }
                    else {
                        unionIndex = "";
                    }
                    if (memberSource[j]["NULLS"].ToString() == "0") {
                        if (primaryIndex != "") {
                            unionIndex = " WITH IGNORE NULL  ";
                        }
                    }
                    else {
                        unionIndex = "";
                    }
                    // The column list is reset here because these variables are declared outside
                    // the loop and would otherwise keep the previous index's columns.
                    strFldName = "";
                    foreach (DataRow x in sourceIndexes.Select("TABLE_NAME = '" + sourceTableName + "' AND INDEX_NAME = '" + memberSource[j]["INDEX_NAME"].ToString () + "'")) {
                        strFldName = strFldName + x["COLUMN_NAME"].ToString () + ",";
                    }
                    strFldName = strFldName.Trim(',');
                    objString = String.Format(" CREATE {0}  INDEX {1} ON {2} ( {3} )  {4}  ; ", unionIndex ,  memberIndex ,  targetTableName , strFldName , primaryIndex ); 
                    DB.Execute(targetDatabase, objString);
                    if (indexName != "") {
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// 删除索引
        /// </summary>
        /// <param name="sourceDatabas"></param>
        /// <param name="indexName"></param>
        public static void DropIndex(OleDbConnection sourceDatabas, string indexName) {
            string sql_string = "";

            // Builds 'Drop Index name ;' and runs it on the given connection.
            sql_string = String.Format("Drop Index {0} ;",indexName);
            DB.Execute(sourceDatabas,sql_string);
        }

        /// <summary>
        /// 删除数据表列
        /// </summary>
        /// <param name="sourceDatabas"></param>
        /// <param name="tableName"></param>
        /// <param name="colName"></param>
        public static void DeleteColumn(OleDbConnection sourceDatabas, string tableName, string colName) {
            string sql_string = "";

            // For example, table T and column C give 'Alter Table T Drop Column C ;'.
            sql_string = string.Format("Alter Table {0} Drop Column {1} ;",tableName ,colName );
            DB.Execute(sourceDatabas, sql_string);
        }
        /// <summary>
        /// 添加数据表列
        /// </summary>
        /// <param name="sourceDatabas"></param>
        /// <param name="tableName"></param>
        /// <param name="col"></param>
        public static void AppendColumn(OleDbConnection sourceDatabas, string tableName, Field col) {
            string sql_string = "";
            String colName="";

            // ColDetail is indexed by schema column names: COLUMN_NAME, DATA_TYPE and the two
            // length columns.
            colName = col.ColDetail["COLUMN_NAME"].ToString();
            // DATA_TYPE is unboxed straight to DataTypeEnum, so it must hold a boxed int. The name
            // of that value, minus its first two characters, becomes the column type.
            DataTypeEnum colType = (DataTypeEnum)(col.ColDetail["DATA_TYPE"]);
            String colSize ="";
            // A null CHARACTER_OCTET_LENGTH becomes an empty string, so a column without a
            // character length falls back to NUMERIC_PRECISION. The size always appears in
            // parentheses, even when both are empty.
            if (col.ColDetail["CHARACTER_OCTET_LENGTH"].ToString() != "")
            {
                colSize = col.ColDetail["CHARACTER_OCTET_LENGTH"].ToString();
            }
            else
            {
                colSize = col.ColDetail["NUMERIC_PRECISION"].ToString();
            }
            sql_string = String.Format("Alter Table {0} ADD Column {1} {2}({3}) ;",tableName,colName,colType.ToString ().Substring (2),colSize);

            DB.Execute(sourceDatabas, sql_string);
        }


        /// <summary>
        /// A size of 0 omits the parentheses: column Qty of type dbLong with size 0 gives 'Alter
        /// Table T ADD Column Qty Long ;', while dbText with 50 gives 'Text(50)'.
        /// </summary>
        public static void AppendColumn(OleDbConnection sourceDatabas, string tableName, string colName, DataTypeEnum colType, int colSize) {
            string sql_string = "";
            string strSize="";
            if (colSize!= 0) {
                strSize = "(" + colSize.ToString() + ")";
            }
            sql_string = String.Format("Alter Table {0} ADD Column {1} {2}{3} ;",tableName,colName,colType.ToString ().Substring (2),strSize);
            DB.Execute(sourceDatabas, sql_string);
        }

        /// <summary>
        /// DropTable方法可以删除任何数据库中的任意表，但必须获得独占权，方可去除被访问的表
        /// </summary>
        /// <param name="sourceDatabas"></param>
        /// <param name="tableName"></param>
        public static void DropTable(OleDbConnection sourceDatabas, string tableName) {
            string sql_string = "";

            // For example, table T gives 'Drop Table T ;'.
            sql_string = string.Format("Drop Table {0} ;",tableName);
            DB.Execute(sourceDatabas, sql_string);
        }

        /// <summary>
        /// DropView方法可以删除任何数据库中的任意视图，但必须独占权，才去除被访问的视图
        /// </summary>
        /// <param name="sourceDatabas"></param>
        /// <param name="tableName"></param>
        public static void DropView(OleDbConnection sourceDatabas, string tableName) {
            string sql_string = "";

            // The name goes into 'Drop View name ;' unchanged.
            sql_string = string.Format("Drop View {0} ;",tableName);
            DB.Execute(sourceDatabas, sql_string);

        }



        /// <summary>
        /// 创建查询，早期版本WorkSpace对象的概念。
        /// </summary>
        /// <param name="sourceDatabas"></param>
        /// <param name="viewName"></param>
        /// <param name="viewDefinition"></param>
        public static void CreateQueryDef(OleDbConnection sourceDatabas, string viewName, string viewDefinition) {
            string sql_string = "";

            // The definition is placed after AS as given, so it must be a complete SELECT
            // statement.
            sql_string = string.Format("Create View {0} AS {1} ;",viewName,viewDefinition);
            DB.Execute(sourceDatabas, sql_string);
        }
        #endregion
    }
}
