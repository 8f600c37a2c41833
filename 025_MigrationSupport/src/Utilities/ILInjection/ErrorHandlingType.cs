namespace MigrationSupport.Utilities.ILInjection
{
    /// <summary>
    /// The block boundary an ErrorHandlingInstruction marks.
    /// </summary>
    public enum ErrorHandlingType
    {
        Try,
        Catch,
        Finally,
        EndTry,
        EndCatch
    }
}
