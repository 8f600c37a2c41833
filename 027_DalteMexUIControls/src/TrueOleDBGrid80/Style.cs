using System.Drawing;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class Style : C1.Win.C1TrueDBGrid.Style
    {
        private string parName;

        public Image ForegroundPicture
        {
            set
            {
                ForegroundImage = value;
            }
        }

        public bool TransparentForegroundPicture
        {
            set
            {
                // False does nothing, so an earlier Transparent fore colour stays.
                if (value == true)
                {
                    ForeColor = Color.Transparent; 
                }
            }
        }

        /// <summary>
        /// Only a name is kept; no style inheritance is set up here.
        /// </summary>
        public string Parent
        {
            get
            {
                return parName;
            }

            set
            {
                parName = value;
            }
        }

    }
}
