/*
 * A list of Error objects that also implements IErrors through explicit members; only code in this
 * assembly can create one.
 */
using System.Collections.Generic;

namespace DalteMex.DataLib
{
    public class Errors : List<Error>, IErrors
    {
        #region Internal Constructors

        internal Errors()
        {
        }
        #endregion

        #region IErrors Members

        IError IErrors.this[int index]
        {
            get { return this[index]; }
        }

        void IErrors.Add(IError item)
        {
            // Casts to Error, so adding any other IError implementation throws
            // InvalidCastException.
            this.Add((Error)item);
        }
        #endregion
    }
}
