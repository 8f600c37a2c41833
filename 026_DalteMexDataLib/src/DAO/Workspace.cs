/*
 * Empty class: a public parameterless constructor and no members.
 */
namespace DalteMex.DataLib.DAO
{
    public class Workspace
   {
        public Workspace()
        {
        }
    }
}
