/*
 * Lets a C1 style's background image be set from an Image or from a file path.
 */
using System;
using System.Drawing;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class StyleDisp : C1.Win.C1TrueDBGrid.Style
    {
        public Object BackgroundPicture
        {
            set
            {
                // Any value that is not an Image is turned into a string and loaded with
                // Image.FromFile; a null value throws at ToString.
                if (value is Image)
                {
                    this.BackgroundImage = (Image)value;
                }
                else
                {
                    BackgroundImage = Image.FromFile(value.ToString());
                }
            }

            get
            {
                return BackgroundImage;
            }
        }
    }
}
