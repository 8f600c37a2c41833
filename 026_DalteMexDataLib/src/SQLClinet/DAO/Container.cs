/*
 * Container type whose only member, Name, always returns an empty string.
 */
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.SQLClinet.DAO
{
    [SuppressMessage("Possible Code Quality Issues", "S2094:クラスに空のコメントを付けることはできません。", Justification = "<保留中>")]
    public class Container
    {
         public string Name => "";
    }
}
