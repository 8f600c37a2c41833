/*
 * Helpers on Jet database files. Two of them split an open OleDbConnection's data source into its
 * file name and its folder. MdbCompactDatabase compacts one file into another through the Jet
 * replication engine. To do so it builds a Jet 4.0 OLE DB connection string for the source and one
 * for the destination, puts the same password clause on both when a password is given, and hands
 * the pair to JetEngine.CompactDatabase.
 */
using System;
using System.IO;


namespace DalteMex.DataLib.DAO
{
    public static partial class DB
    {

        #region “数据库”相关操作

        /// <summary>
        /// 获取不带路径的数据库文件名称
        /// </summary>
        /// <param name="Database"></param>
        /// <returns></returns>
        public static string DatabaseName(System.Data.OleDb.OleDbConnection Database)
        {
            // DataSource holds the file path from the connection string, so C:\data\test.mdb gives
            // test.mdb.
            return Path.GetFileName(Database.DataSource);
        }

        /// <summary>
        /// 获取不带文件名的的数据库路径
        /// </summary>
        /// <param name="Database"></param>
        /// <returns></returns>
        public static string DatabasePath(System.Data.OleDb.OleDbConnection Database)
        {
            // The same path gives C:\data; a bare file name with no folder gives an empty string.
            return Path.GetDirectoryName(Database.DataSource);
        }






        /// <summary>
        /// “Containers”文档集合包含了当前数据库所包含的所有对象库（在 Microsoft Access 数据库中，该库包括了“表”和“查询”）一个“查询”的实例被包含在“对象”文档中的一个项目。
        /// 使用方法：必须为ADOX对象库创建引用。
        /// </summary>
        public static void GetContainers(String dbName, String pwd)
        {
            String connect_string = @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + dbName;
            // A null or empty pwd leaves the connection string without any password clause.
            if (pwd != null && pwd.Length != 0)
            {
                connect_string = connect_string + ";Jet OLEDB:Database Password=" + pwd + ";" ;
            }

            // Convert C# object CLSID to type
            System.Type type = System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new Guid("{00000602-0000-0010-8000-00AA006D2EA4}"));

            // Create object from type
            ADOX.Catalog catalog1 = (ADOX.Catalog)System.Activator.CreateInstance(type);

            // Convert C# object CLSID to type
            System.Type type1 = System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new Guid("{00000609-0000-0010-8000-00AA006D2EA4}"));

            // Create object from type
            ADOX.Table table1 = (ADOX.Table)System.Activator.CreateInstance(type1);
        }
        /// <summary>
        /// 解密数据库,支持解密普通和库
        /// </summary>
        /// <param name="OldDb"></param>
        /// <param name="NewDb"></param>
        /// <param name="pwd"></param>
        /// <remarks>对正常的库来进行解密时必须提供新库名，新库名不能同名,加密库可以提供密码</remarks>
        public static void MdbCompactDatabase(string OldDb, string NewDb, Object pwd)
        {

            // The CLSID is the one JetEngineClass carries, so the COM object created from it can
            // be cast to JetEngine.
            JRO.JetEngine je = (JRO.JetEngine)System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new System.Guid("DE88C160-FF2C-11D1-BB6F-00C04FAE22DA")));
       
            string sdb = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + OldDb;
            string ddb = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + NewDb;
            // pwd is typed object, so only a non-empty string adds a password; a number or other
            // non-string leaves both strings without one. pwd must not be null, because GetType is
            // called on it.
            if (pwd.GetType() == typeof(string) && pwd.ToString().Length > 0)
            {
                sdb += ";Jet OLEDB:Database Password=" + pwd.ToString();
                ddb += ";Jet OLEDB:Database Password=" + pwd.ToString();
            }
            // Both strings carry the same password, so the compacted copy is protected by it too.
            je.CompactDatabase(sdb, ddb);
        }

        #endregion
    }
}
