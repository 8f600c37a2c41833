namespace MigrationSupport.UI
{
    /// <summary>
    /// The VB6 common dialog's page orientation values.
    /// </summary>
    public enum PrinterOrientationConstants
    {
        cdlPortrait = 1,
        cdlLandscape = 2
    }
}
