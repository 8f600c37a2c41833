namespace MigrationSupport.UI;

/// <summary>
/// Represents a item in a List or Combo Box
/// </summary>
public class ItemData
{
    /// <summary>
    /// Data stays 0 when the item is built from text only.
    /// </summary>
    private int data;
    private string text;

    /// <summary>
    /// Additional data for this item (not displayed but associated with value)
    /// </summary>
    public int Data
	{
		get
		{
			return data;
		}
		set
		{
			data = value;
		}
	}

    /// <summary>
    /// Value to be displayed for the item
    /// </summary>
    public string Text
	{
		get
		{
			return text;
		}
		set
		{
			text = value;
		}
	}

    /// <summary>
    /// Creates an item with the specified text
    /// </summary>
    public ItemData(string ItemString)
		: this(ItemString, 0)
	{
	}

    /// <summary>
    /// Creates an item ith the specifed text and data
    /// </summary>
    public ItemData(string ItemString, int ItemData)
	{
		Data = ItemData;
		Text = ItemString;
	}

    /// <summary>
    /// Returns this item's text
    /// </summary>
    public override string ToString()
	{
		// List and combo boxes show an item's ToString, so users see Text while Data stays hidden.
		return Text;
	}
}
