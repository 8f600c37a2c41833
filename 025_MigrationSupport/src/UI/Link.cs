namespace MigrationSupport.UI
{
    /// <summary>
    /// A list entry that shows Text and carries the item it stands for.
    /// </summary>
    public class Link<T>
    {
        public string Text { get; set; }

        public T Value { get; set; }

        public override string ToString() => Text;
    }
}
