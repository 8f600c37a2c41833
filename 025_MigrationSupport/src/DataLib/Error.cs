/*
 * Holds one database error as an immutable record: the constructor copies its seven arguments into
 * properties whose setters are private, so the values cannot change after creation.
 */
namespace MigrationSupport.DataLib
{
    public class Error : IError
    {
        /// <summary>
        /// Arguments map one to one onto properties; helpContextId becomes HelpContext.
        /// </summary>
        public Error(string description, int helpContextId, string helpFile, int nativeError, int number, string source, string sqlState)
        {
            Description = description;
            HelpContext = helpContextId;
            HelpFile = helpFile;
            NativeError = nativeError;
            Number = number;
            Source = source;
            SQLState = sqlState;
        }
        public string Description { get; private set; }

        public int HelpContext { get; private set; }

        public string HelpFile { get; private set; }

        public int NativeError { get; private set; }

        public int Number { get; private set; }

        public string Source { get; private set; }

        public string SQLState { get; private set; }
    }
}
