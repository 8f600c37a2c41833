/*
 * Empty class; it holds no fields and defines no behavior.
 */
namespace DalteMex.DataLib.DAO
{
    public class Index
   {
        public Index()
        {
        }
    }
}
