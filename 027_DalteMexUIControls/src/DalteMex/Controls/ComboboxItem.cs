/*
 * Pairs display Text with any Value; ToString returns Text, which list controls show.
 */
namespace DalteMex.Controls
{
    public class ComboboxItem
    {
        public string Text { get; set; }
        public object Value { get; set; }

        public override string ToString()
        {
            return Text;
        }
    }
}
