/*
 * Takes a snapshot of the error details read from GlobalException when constructed, copying them
 * into settable properties, so later changes to GlobalException leave an existing instance's
 * values unchanged.
 */
namespace MigrationSupport
{
    public class GlobalExceptionInstance
    {
        #region Properties

        public int Number { get; set; }

        public string HelpFile { get; set; }

        public int HelpContext { get; set; }

        public string Description { get; set; }

        public string Source { get; set; }

        public int LastDllError { get; set; }

        #endregion


        public GlobalExceptionInstance()
        {
            Number = GlobalException.Number;
            HelpFile = GlobalException.HelpFile;
            HelpContext = GlobalException.HelpContext;
            Description = GlobalException.Description;
            Source = GlobalException.Source;
            LastDllError = GlobalException.LastDllError;
        }
    }
}
