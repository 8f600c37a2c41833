using System.Collections;
using System.Windows.Forms;

namespace MigrationSupport.UI
{
    /// <summary>
    /// Sorts a ListView's items by the text of one column (VB6's SortKey), in the set order.
    /// </summary>
    public class ListViewSorter : IComparer
    {
        public ListViewSorter(SortOrder order)
        {
            Order = order;
        }

        public int SortKey { get; set; }

        public SortOrder Order { get; set; }

        public int Compare(object x, object y)
        {
            if (Order == SortOrder.None)
                return 0;
            int result = string.Compare(ColumnText((ListViewItem)x), ColumnText((ListViewItem)y));
            return Order == SortOrder.Descending ? -result : result;
        }

        private string ColumnText(ListViewItem item)
        {
            return SortKey < item.SubItems.Count ? item.SubItems[SortKey].Text : string.Empty;
        }
    }
}
