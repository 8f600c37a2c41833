/*
 * Holds the details of one data-access error. Every value is set once by the constructor and
 * exposed read-only through IError.
 */
namespace DalteMex.DataLib
{
    public class Error : IError
    {
        #region Constructors

        public Error(string description
                , int helpContextId
                , string helpFile
                , int nativeError
                , int number
                , string source
                , string sqlState
        )
        {
            this.Description = description;
            // The helpContextId argument is exposed as HelpContext; every other argument keeps its
            // own name.
            this.HelpContext = helpContextId;
            this.HelpFile = helpFile;
            this.NativeError = nativeError;
            this.Number = number;
            this.Source = source;
            this.SQLState = sqlState;
        }
        #endregion

        #region IError Members

        /// <summary>
        /// Private setters keep an Error unchanged after it is constructed.
        /// </summary>
        public string Description { get; private set; }

        public int HelpContext { get; private set; }

        public string HelpFile { get; private set; }

        public int NativeError { get; private set; }

        public int Number { get; private set; }

        public string Source { get; private set; }

        public string SQLState { get; private set; }

        #endregion
    }
}
