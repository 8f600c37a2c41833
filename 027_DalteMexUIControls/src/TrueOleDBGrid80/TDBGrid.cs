/*
 * Extends the C1 grid with other names for its selection, split and text members. It also has an
 * Array slot that just stores an object. The column positions it reports are one-based.
 */
using System;
using C1.Win.C1TrueDBGrid;
using System.Windows.Forms;

namespace DalteMex.UI.Controls.TrueOleDBGrid80
{
    public class TDBGrid : C1TrueDBGrid 
    {
        private object ar;

        #region Public Members
        public Object Array
        {
            set { ar = value; }
            get { return ar; }
        }

        public SelectedRowCollection SelBookmarks
        {            
            get { return SelectedRows;}
        }

        public int SelStartCol
        {
            get
            {
                // This needs at least one selected column; for example, if SelectedCols holds the
                // columns at indexes 2 then 4, SelStartCol is 3 and SelEndCol is 5.
                return Columns.IndexOf(SelectedCols[0]) + 1;
            }
        }

        public int SelEndCol
        {
            get
            {
                return Columns.IndexOf(SelectedCols[SelectedCols.Count-1])+1;
            }
        }
        public Split  Split
        {
            // The cast throws InvalidCastException unless the current split object is this Split
            // subclass.
            get {return (Split)Splits[SplitIndex];}
            set {Splits[SplitIndex ] = value;}
        }

        public string SelText
        {
            get {return SelectedText;}
            set{SelectedText = value;}
        }

        public void PostMsg(bool val)
        {
            RaiseMouseEvent(this,new MouseEventArgs(MouseButtons.Left,2,0,0,1));
        }
        #endregion
    }
}
