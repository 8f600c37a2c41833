using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace DalteMex.UI.Controls
{
    public class DataGridView : System.Windows.Forms.DataGridView
    {
        private int mergeCells;
        private object bookMark;

        public object Bookmark
        {
            get { return bookMark; }
            set { bookMark = value; }
        }

        public int MergeCells
        {
            get { return mergeCells; }
            set { mergeCells = value; }
        }
        public int FixedRows
        {
            // Setting a value freezes only that one row index; earlier rows are not frozen by this
            // setter, and there is no getter.
            set { this.Rows[value].Frozen = true; }
        }
        public int LeftCol
        {
            get { return this.FirstDisplayedScrollingColumnIndex; }
            set { this.FirstDisplayedScrollingColumnIndex = value; }
        }
        public int FixedCols
        {
            // Freezes the column at the given index; the grid also freezes every column to its
            // left when one is frozen.
            set { this.Columns[value].Frozen = true; }
        }
        public int TopRow
        {
            // This freezes the given row rather than scrolling to it.
            set { this.Rows[value].Frozen = true; }
        }
        public int Cols
        {
            get { return this.ColumnCount; }
            set { this.ColumnCount = value; }
        }
        public Object RowBookmark(int row)
        {
            // Row numbers here are one-based, so row 1 maps to Rows[0]; row 0 or a row past the
            // count throws.
            return Rows[row - 1];
         }

        public int RowHeight(int row)
        {
            return this.Rows[row].Height; 
        }

        public void set_TextMatrix(int row, int col, string text)
        {
            this.Rows[row].Cells[col].Value = text;
        }

        public string TextMatrix(int row, int col)
        {
            // Throws when the cell has no value, since Value is null until something is stored.
            return this.Rows[row].Cells[col].Value.ToString();
        }
        public string get_TextMatrix(int row, int col)
        {
            return this.Rows[row].Cells[col].Value.ToString();
        }

        public void set_ColAlignment(int col, int alignType)
        {
            // The alignType argument is ignored; every call centres the column.
            this.Columns[col].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
        }
        public void Clear()
        {
            // Only the selection is cleared; rows, columns and cell values stay.
            this.ClearSelection();
        }
        public void set_RowHeight(int row, int height)
        {
            this.Rows[row].Height = height;
        }
        public void set_ColWidth(int col, int width)
        {
            this.Columns[col].Width = width;
        }
        public int ColWidth(int col)
        {
           return (int) this.Columns[col].Width;
        }
        public int DefColWidth
        {
            set
            {
                // Applies only to columns that exist now; columns added later keep their own
                // width.
                for (int i = 0; i <= ColumnCount - 1; i++)
                {
                    this.Columns[i].Width = value;
                }
            }
        }
        public void set_MergeRow(int row, bool merge)
        {
        }
        public void set_MergeCol(int col, bool merge)
        {
        }

        /// <summary>
        /// Plain lists kept beside the grid; nothing in this class fills or reads them.
        /// </summary>
        public List<object> SelBookmarks = new List<object>();
        public List<object> rowBookmark = new List<object>();
    }
}
