/*
 * Empty class with only a parameterless constructor and nothing else.
 */
namespace DalteMex.DataLib.DAO
{
    public class Property
   {
        public Property()
        {
        }
    }
}
