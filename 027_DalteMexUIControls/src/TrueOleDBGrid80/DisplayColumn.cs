/*
 * Presents one grid column's display settings through a single object, backed either by a
 * C1DataColumn or directly by a C1DisplayColumn. Setting SourceDataColumn selects data-column
 * mode, where each property access looks up the display column in the grid's first split by the
 * data column's caption. SourceDisplayColumn selects direct mode, and whichever Source setter ran
 * last decides the mode. In data-column mode SourceGrid and SourceDataColumn must both be set
 * before any property is used. Most getters read the live C1 column, not the fields kept here.
 */
using System;
using System.Drawing;
using C1.Win.C1TrueDBGrid;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class DisplayColumn 
    {
        
        /// <summary>
        /// Each of these keeps the last value its setter received; no getter reads them, so getters
        /// report the grid column's current state.
        /// </summary>
        private Color bcColor;
        private C1.Win.C1TrueDBGrid.AlignHorzEnum textAlignment;
        private C1.Win.C1TrueDBGrid.AlignHorzEnum headerAlignment;
        private bool colLocked;
        private bool btnText;
        private bool btnHeader;
        private bool btnAlways;
        private bool alSizing;
        private bool btnValue;
        private string editorName;
        private FetchCellStyleConstants  ftStyle;
        private int colWidth;
        private DalteMex.UI.Controls.TrueOleDBGrid80.Style colStyle;
        private string headingSty;
        /// <summary>
        /// Needed for the caption lookup in data-column mode, and by ColIndex in either mode.
        /// </summary>
        private TDBGrid tdbGrid;
        /// <summary>
        /// In data-column mode this is overwritten on every access, so the value given through
        /// SourceDisplayColumn matters only in direct mode.
        /// </summary>
        private C1DisplayColumn displayCol;
        private C1DataColumn dataCol;
        /// <summary>
        /// True after SourceDataColumn, false after SourceDisplayColumn; it is also false before
        /// either is set, so using a property then reaches a null displayCol.
        /// </summary>
        private bool isDataColumn;
        /// <summary>
        /// Kept only in this object; setting Order never moves the grid column.
        /// </summary>
        private int colOrder;  

        public TDBGrid SourceGrid
        {
            set { tdbGrid = value; }
        }

        public C1DataColumn SourceDataColumn
        {
            // Example: a data column captioned Qty makes later accesses use
            // Splits[0].DisplayColumns["Qty"], with the caption read again at each access.
            set
            {
                dataCol = value;
                isDataColumn = true;
            }
        }

        public C1DisplayColumn SourceDisplayColumn
        {
            // Leaves dataCol and tdbGrid as they were, so ColIndex and ExternalEditor keep using
            // any data column set earlier.
            set
            {
                displayCol = value;
                isDataColumn = false;
            }
        }

        #region Public Members
        public C1.Win.C1TrueDBGrid.AlignHorzEnum Alignment
        {
            // Only split 0 is consulted in data-column mode, so alignment in other splits is
            // neither read nor changed.
            get
            {
               
                    if (isDataColumn == true)
                    {
                        // The result overwrites displayCol, so this object keeps whichever display
                        // column was found last.
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.Style.HorizontalAlignment;
                

            }

            set
            {
               
                    textAlignment = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    displayCol.Style.HorizontalAlignment = textAlignment;
                
            }
        }

        public bool AllowSizing
        {
            get
            {                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.AllowSizing;
                
            }

            set
            {
                
                    alSizing = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.AllowSizing = alSizing;
                
            }
        }

        public Color BackColor
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    // This is the cell style's back colour, taken from the same style object that
                    // the Style property returns.
                    return displayCol.Style.BackColor;
                
            }

            set
            {
               
                    bcColor = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.Style.BackColor = bcColor;
                
            }
        }

        /// <summary>
        /// ButtonHeader, ButtonText, ButtonAlways and Button each pass one flag straight to the
        /// display column property of the same name.
        /// </summary>
        public bool ButtonHeader
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.ButtonHeader;
                
            }
            set
            {
                
                    btnHeader = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.ButtonHeader = btnHeader;
                
            }
        }

        public bool ButtonText
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.ButtonText;
                
            }
            set
            {
                
                    btnText = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.ButtonText = btnText;
                
            }
        }

        public bool ButtonAlways
        {
            get
            {
              
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.ButtonAlways;
                
            }
            set
            {
               
                    btnAlways = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.ButtonAlways = btnAlways;
                
            }
        }

        public bool Button
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.Button;
                
            }
            set
            {
                
                    btnValue = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.Button = btnValue;
                
            }
        }

        public int ColIndex
        {
            get
            {
                // A zero-based position found by caption in the grid's column list, whereas
                // TDBGrid.SelStartCol reports one-based positions; SourceGrid and SourceDataColumn
                // are needed whatever the mode.
                return tdbGrid.Columns.IndexOf(dataCol.Caption); 
            }
        }

        public string ExternalEditor
        {
            // Uses the data column whatever the mode, and throws if no editor control is attached,
            // since Name is read from that control.
            get
            {
                return dataCol.Editor.Name;
            }
            // Renames the attached editor control rather than choosing another editor.
            set
            {
                editorName = value;
                dataCol.Editor.Name = editorName;
            }
        }

        public FetchCellStyleConstants  FetchStyle
        {
            // The value is stored, but every value, dbgFetchCellStyleNone included, sets the
            // display column's FetchStyle to true.
            set
            {
                ftStyle = value;
                if (isDataColumn == true)
                {
                    displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                }
                displayCol.FetchStyle = true;
            }
        }

        public C1.Win.C1TrueDBGrid.AlignHorzEnum  HeadAlignment
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    // HeadAlignment works on the heading style and Alignment on the cell style, so
                    // the two are set independently.
                    return displayCol.HeadingStyle.HorizontalAlignment;
                
            }
            set
            {
                
                    headerAlignment = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.HeadingStyle.HorizontalAlignment = headerAlignment;
                
            }
        }

        /// <summary>
        /// Setting this renames the column's current heading style object instead of switching to a
        /// style with that name.
        /// </summary>
        public string HeadingStyle
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.HeadingStyle.Name;
                
            }

            set
            {
                
                    headingSty = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.HeadingStyle.Name = headingSty;
                
            }
        }

        public bool Locked
        {

            get
            {
              
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    // Read from the live column, so a change made directly on the C1 column shows
                    // here too.
                    return displayCol.Locked;
                
            }
            set
            {
                
                    colLocked = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.Locked = colLocked;
                
            }
        }

        public Style Style
        {

            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    // Returns null unless the column's style is the Style subclass.
                    return displayCol.Style as Style;
                
            }
            set
            {
                
                    colStyle = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.Style = colStyle;
                
            }
        }

        public int Width
        {
            get
            {
                
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    // colWidth only mirrors what was set, so after the user resizes the column
                    // this getter returns the grid's new width.
                    return displayCol.Width;
                
            }
            set
            {
                
                    colWidth = value;
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    displayCol.Width = colWidth;
                
            }
        }

        public int Order
        {
            get
            {
                return colOrder; 
            }
            set
            {
                colOrder = value; 
            }
        }

        

        public bool Visible
        {
            get
            {
               
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }

                    return displayCol.Visible;
                
            }
            set
            {
               
                    if (isDataColumn == true)
                    {
                        displayCol = tdbGrid.Splits[0].DisplayColumns[dataCol.Caption];
                    }
                    // No field is kept for visibility; the value goes straight to the display
                    // column.
                    displayCol.Visible = value;
                
            }
        }
        #endregion
    }
}
