/*
 * Document type whose Name, UserName and Permissions getters return fixed values, an empty string
 * or zero; the setters store into private fields while the getters keep returning those fixed
 * values.
 */
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SQLClinet.DAO
{
    [SuppressMessage("Possible Code Quality Issues", "S2094:クラスに空のコメントを付けることはできません。", Justification = "<保留中>")]
    public class Document
    {
        private string userName;
        private int userPermissions;

        public string Name { get { return "";}}

        public string UserName { get { return ""; } set { userName = value; } }

        public int Permissions { get { return 0;  } set { userPermissions = value; }}
    }
}
