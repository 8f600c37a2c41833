/*
 * Holds a Value and display Text as strings; DBList.LoadData makes one per table row and BoundText
 * reads Value back.
 */
namespace DalteMex.UI.Controls
{
    public class ListItem
    {
        private string listValue;
        private string listText;

        public string Value
        {
            get { return listValue;}
            set { listValue = value;}
        }

        public string Text
        {
            get { return listText; }
            set { listText = value; }
        }

       
    }
}
