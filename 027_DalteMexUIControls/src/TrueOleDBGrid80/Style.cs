/*
 * Extends the C1 grid style with a write-only foreground picture and a switch that makes that
 * picture's default transparent colour see-through. It also has a Parent name that is only stored.
 */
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
                // False does nothing, so a picture already made transparent stays so.
                if (value == true)
                {
                    // ForegroundPicture has to be set first; an image that is not a Bitmap, or no
                    // image, is left as it is.
                    Bitmap bmp = ForegroundImage as Bitmap;
                    if (bmp != null)
                    {
                        // A copy is changed, so the Bitmap that was assigned stays as it was.
                        Bitmap copy = new Bitmap(bmp);
                        copy.MakeTransparent();
                        ForegroundImage = copy;
                    }
                }
            }
        }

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
