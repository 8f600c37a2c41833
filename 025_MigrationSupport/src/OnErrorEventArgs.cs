/*
 * Event arguments giving access to the exception log kept by Utils, and letting it be cleared,
 * plus the current exception, which only this assembly can set.
 */
using System;
using System.Collections.ObjectModel;
 

namespace MigrationSupport
{
     public class OnErrorEventArgs : EventArgs
        {
            public ReadOnlyCollection<Exception> Exceptions
            {
                get {
                    // Fetched from Utils on every read, so the result reflects the log at that
                    // moment.
                    var collUtils = Utils.GetOnErrorExceptions();
  
                    return collUtils;
                
                }
            }
            public void ClearLoggedExceptions()
            {
                Utils.ClearOnErrorExceptions();

            }
            Exception currEx;

            public Exception CurrentException
            {
                get { return currEx; }
                internal set { currEx = value; }
            }
        }
         
}
