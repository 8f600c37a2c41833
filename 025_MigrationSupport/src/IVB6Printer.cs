namespace MigrationSupport
{
    /// <summary>
    /// Marks a printer that converted code can use in place of the VB6 Printer object.
    /// </summary>
    public interface IVB6Printer
    {
    }
}
