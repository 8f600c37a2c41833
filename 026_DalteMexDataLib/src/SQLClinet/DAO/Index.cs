/*
 * Index type whose Name and Unique read as empty strings; setting Unique stores the value in unq,
 * and reading it still yields an empty string.
 */
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SQLClinet.DAO
{
    [SuppressMessage("Possible Code Quality Issues", "S2094:クラスに空のコメントを付けることはできません。", Justification = "<保留中>")]
    public class Index
    {
        private string unq;

        public string Name { get { return ""; } }

        public string Unique { get { return ""; } set { unq = value; } }
    }
}
