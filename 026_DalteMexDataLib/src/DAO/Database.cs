/*
 * Empty class with a public parameterless constructor and no state.
 */
namespace DalteMex.DataLib.DAO
{
    public class Database
   {
        public Database()
        {
        }
    }
}
