namespace MigrationSupport
{
    /// <summary>
    /// The last runtime error, as VB6's Err object holds it.
    /// </summary>
    public static class GlobalException
    {
        public static int Number { get; set; }

        public static string HelpFile { get; set; }

        public static int HelpContext { get; set; }

        public static string Description { get; set; }

        public static string Source { get; set; }

        public static int LastDllError { get; set; }
    }

    public static class ExceptionUtils
    {
        /// <summary>
        /// Records the exception as the last runtime error under its VB6 error number and returns
        /// it for the caller to throw.
        /// </summary>
        public static System.Exception VbMakeException(System.Exception exception, int number)
        {
            GlobalException.Number = number;
            GlobalException.Description = exception.Message;
            GlobalException.Source = exception.Source;
            return exception;
        }
    }

    public static class VB6File
    {
        public static string StrConv(string str, VbStrConv conversion, int localeID = 0)
        {
            return Strings.StrConv(str, conversion, localeID);
        }
    }
}
