/*
 * Repairs a Jet .mdb file in place, and adds or removes linked tables. Repair compacts the file
 * into a temporary sibling, then deletes the original and renames the copy to the original name,
 * so these steps must stay in that order. Creating and deleting a link both open an ADOX catalog
 * on the target file with a Jet 4.0 connection string, which gets a password only when one is
 * given, and then change the catalog's Tables collection.
 */
using System;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace DalteMex.DataLib.DAO
{
    public static partial class DB
    {
        /// <summary>
        /// 压缩修复功能
        /// </summary>
        /// <param name="OldDb">要修复的文件名，包括路径</param>
        /// <param name="pwd">文件密码</param>
        /// <example>
        /// <code lang="VB.Net" Title="修复数据名">
        /// MdbRepairDatabase("c:\test.mdb","11"); //修复C:\test.mdb,文件密码是11
        /// </code>
        /// </example>
        /// <returns>无</returns>
        public static void MdbRepairDatabase(string OldDb, Object pwd)
        {
            string NewDb = OldDb;
            // The pattern matches only a lowercase .mdb at the end: C:\a\test.mdb becomes
            // C:\a\test_repairtmp.mdb, while test.MDB is left unmatched.
            Regex reg = new Regex(@"\.mdb$");


            NewDb = reg.Replace(OldDb, "_repairtmp.mdb");

            // 文件名不是.mdb结尾时会找不到替换字符串
            if (NewDb == OldDb)
            {
                // In that case no file is touched and no error is raised.
                return;
            }

            // A temporary file left by an earlier run is removed first, so that compaction creates
            // the file afresh.
            if (File.Exists(NewDb))
            {
                File.Delete(NewDb);
            }

            JRO.JetEngine je = (JRO.JetEngine)System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new System.Guid("DE88C160-FF2C-11D1-BB6F-00C04FAE22DA")));

            string sdb = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + OldDb;
            string ddb = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + NewDb;
            // As in MdbCompactDatabase, pwd must not be null, and only a non-empty string adds the
            // password to both strings.
            if (pwd.GetType()==typeof(string) && pwd.ToString().Length > 0) {
                sdb += ";Jet OLEDB:Database Password=" + pwd.ToString();
                ddb += ";Jet OLEDB:Database Password=" + pwd.ToString();

            }
            // The original is deleted only after compaction returns, so if CompactDatabase throws,
            // OldDb is left untouched.
            je.CompactDatabase(sdb, ddb);
            File.Delete(OldDb);
            File.Move(NewDb, OldDb);
        }
        #region 链接表功能
        //创建引用：ADOX类型库

        /* 创建：
           在目标数据库中创建一个链接表，此链接表指向源数据库中的指定表。
           参数说明：
            SourceDb：	指定源文件，即要被连接的文件，带路径的文件名
            TargetDb：	指定目标文件，带路径的文件名
            SourceTbl：   源数据表名称
            TargetTbl：	链接数据表的名称
            SourcePwd：   源文件密码
            TargetPwd：   目标文件密码
           */
        public static void CreateLinkTable(string SourceDb, string TargetDb, string SourceTbl, string TargetTbl, string SourcePwd, string TargetPwd)
        {
            // Creates the catalog and table COM objects from their CLSIDs; at this point the table
            // belongs to no database.
            ADOX.Catalog Catalog = (ADOX.Catalog)System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new Guid("{00000602-0000-0010-8000-00AA006D2EA4}")));
            ADOX.Table Link = (ADOX.Table)System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new Guid("{00000609-0000-0010-8000-00AA006D2EA4}")));

            string connect_string = @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + TargetDb;
            if (TargetPwd != null && TargetPwd.Length != 0)
            {
                connect_string = connect_string + ";Jet OLEDB:Database Password=" + TargetPwd + ";";
            }
            // The catalog is opened on the target, because the link is stored there and not in the
            // source.
            Catalog.ActiveConnection = connect_string;
            Link.Name = TargetTbl;
            // ParentCatalog has to be set before the Jet-specific entries are read from
            // Link.Properties, since the provider supplies those properties only once the table
            // belongs to a catalog.
            Link.ParentCatalog = Catalog;
            Link.Properties["Jet OLEDB:Link Datasource"].Value = SourceDb;
            if (SourcePwd != null && SourcePwd.Length != 0)
            {
                // The source password goes into the link's provider string, and only when one is
                // given.
                Link.Properties["Jet OLEDB:Link Provider String"].Value = "MS Access;Pwd=" + SourcePwd;
            }
            Link.Properties["Jet OLEDB:Remote Table Name"].Value = SourceTbl;
            // Create Link makes the new table a link rather than a local table; Append then stores
            // it in the target.
            Link.Properties["Jet OLEDB:Create Link"].Value = true;
            Catalog.Tables.Append(Link);
            
        }
        #endregion
        #region 删除链接

        public static void DeleteLinkTable(string Db, string Tbl, string ParamPwd)
        {
            var Catalog = (ADOX.Catalog)System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new Guid("{00000602-0000-0010-8000-00AA006D2EA4}")));

            // Create object from type
            var Link = (ADOX.Table)System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(new Guid("{00000609-0000-0010-8000-00AA006D2EA4}")));

            // Connect 数据库，有指定密码时一定要指定
            string connect_string = @"Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Db;
            if (ParamPwd != null && ParamPwd.Length != 0)
            {
                connect_string = connect_string + ";Jet OLEDB:Database Password=" + ParamPwd + ";";
            }

            Catalog.ActiveConnection = connect_string;
            // Removes the table named Tbl from Db's catalog by name; the source file of a link is
            // never opened here.
            Catalog.Tables.Delete(Tbl);
        }
        #endregion
    }
}
