/*
 * An internal class whose only member is a parameterless constructor.
 */
namespace DalteMex
{
    internal class Container
    {
        #region Constructors

        public Container() { }
        #endregion
    }
}
