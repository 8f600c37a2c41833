/*
 * Table definition whose Name and SourceTableName both read as empty strings; setting
 * SourceTableName stores into sourceTName, and later reads still return an empty string.
 */
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SQLClinet.DAO
{
    [SuppressMessage("Possible Code Quality Issues", "S2094:クラスに空のコメントを付けることはできません。", Justification = "<保留中>")]
    public class TableDef
    {
        private string sourceTName;
        
        /// <summary>
        /// ﾃｰﾌﾞﾙ名
        /// </summary>
        public string Name { get { return "";} }
        
        /// <summary>
        /// ソースﾃﾞｰﾀﾍﾞｰｽ上のﾃｰﾌﾞﾙ名
        /// </summary>
        public string SourceTableName { get { return ""; } set { sourceTName = value; } }        
    }
}
