namespace MigrationSupport.ILInjection.Classes.Emit
{
    /// <summary>
    /// How far On Error Resume Next is emulated: not at all, or by wrapping statements in a
    /// plain try/catch.
    /// </summary>
    public enum ResumeNextLevel
    {
        None,
        SimpleTryCatch
    }
}
