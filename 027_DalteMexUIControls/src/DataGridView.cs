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
            // Setting a value freezes that many leading rows (the grid freezes every row above a
            // frozen one), and there is no getter.
            set { if (value > 0) this.Rows[value - 1].Frozen = true; }
        }
        public int LeftCol
        {
            get { return this.FirstDisplayedScrollingColumnIndex; }
            set { this.FirstDisplayedScrollingColumnIndex = value; }
        }
        public int FixedCols
        {
            // Freezes that many leading columns by freezing the last of them; the grid also freezes
            // every column to its left when one is frozen.
            set { if (value > 0) this.Columns[value - 1].Frozen = true; }
        }
        public int TopRow
        {
            // This scrolls so the given row is the first one displayed.
            set { this.FirstDisplayedScrollingRowIndex = value; }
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
            // Returns an empty string when the cell has no value, since Value is null until something is stored.
            return Convert.ToString(this.Rows[row].Cells[col].Value);
        }
        public string get_TextMatrix(int row, int col)
        {
            return Convert.ToString(this.Rows[row].Cells[col].Value);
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
           return this.Columns[col].Width;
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
