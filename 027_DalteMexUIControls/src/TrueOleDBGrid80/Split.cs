/*
 * Gives the C1 split other property names: Size and SizeMode map to SplitSize and SplitSizeMode,
 * and HeadBackColor maps to the heading style's back colour.
 */
using C1.Win.C1TrueDBGrid;
using System.Drawing;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class Split : C1.Win.C1TrueDBGrid.Split
    {
        #region Public Members
        public int Size
        {
            set { SplitSize = value; }
            get { return SplitSize; }
        }

        public C1.Win.C1TrueDBGrid.SizeModeEnum SizeMode
        {
            set { SplitSizeMode = value; }
            get { return SplitSizeMode; }
        }

        /// <summary>
        /// Write-only; one value sets both horizontal and vertical sizing at once.
        /// </summary>
        public bool AllowSizing
        {
            set
            {
                AllowHorizontalSizing = value;
                AllowVerticalSizing = value;
            }
        }

        public Color HeadBackColor
        {
            get { return HeadingStyle.BackColor; }
            set { HeadingStyle.BackColor = value; }
        }
        #endregion
    }
}
