namespace MigrationSupport
{
    /// <summary>
    /// Keyed access to a VB6 Collection without knowing its item type.
    /// </summary>
    public interface IDictCollection
    {
        object this[string key] { get; set; }
    }
}
