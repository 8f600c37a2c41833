/*
 * Fills a list box from a DataTable and reads back the value bound to the selected entry.
 * ListField and BoundColumn name the columns to copy and must be set before LoadData runs.
 * LoadData turns each row into a ListItem and binds the list to those items, showing their Text.
 * BoundText then returns the selected item's Value as a string.
 */
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;

namespace DalteMex.UI.Controls
{
    public class DBList : System.Windows.Forms.ListBox
    {
        private object bText;
        private string pListField;
        private string pBoundColumn;

        public object BoundText
        {
            get
            {
                if (this.SelectedItem != null)
                {
                    // LoadData sets no ValueMember, so SelectedValue is the bound ListItem itself
                    // and this cast matches it.
                    return ((DalteMex.UI.Controls.ListItem)(this.SelectedValue)).Value.ToString();
                }
                else
                {
                    // With no selection an empty string is returned.
                    return string.Empty;
                }
            }
            set
            {
                bText = value;
            }
           
        }
        
       



        public string ListField
        {
            get { return pListField; }
            set { pListField = value; }
        }

        public string BoundColumn
        {
            get { return pBoundColumn; }

            set { pBoundColumn = value; }
        }
       
        public void LoadData(DataTable dt)
        {
            List<ListItem> itemList = new List<ListItem>();

            foreach (DataRow dr in dt.Rows)
            {
                string Text=""; 
                string Value="";
                // An empty field name leaves that part blank, for example a row read with
                // ListField "Name" and no BoundColumn gives Value "", while a name missing from
                // the table makes the row lookup throw.
                if(!string.IsNullOrEmpty(pListField))
                {
                    Text=dr[pListField].ToString() ; 
                }
                if(!string.IsNullOrEmpty(pBoundColumn))
                {
                    Value=dr[pBoundColumn].ToString() ; 
                }
                itemList.Add(new ListItem() { Value = Value, Text = Text });
            }
            this.DisplayMember = "Text";
            this.DataSource = itemList;  
        }

    }
}
