using System;
using System.Data;
using System.Data.OleDb;
using DalteMex.DataLib.OleDb;

namespace DalteMex.DataLib.DAO
{
    /// <summary>
    /// In-memory table that adds a DAO-style row cursor (rowID), seek, and record-count members.
    /// </summary>
    public class DataTable : System.Data.DataTable
    {
        #region "Properties"

        // Not the same thing, but we need to open tables.
        public string Name
        {
            get { return this.TableName; }
        }

        private object bookMark;
        public object Bookmark
        {
            get { return this.bookMark; }
            set { this.bookMark = value; }
        }

        // Row pointer
        public int rowID;


        private bool eofTable;
        public bool EOF
        {
            get
            {
                // EOF is true once rowID is past the last row; an empty table is at EOF while rowID is 0.
                if (rowID >= Rows.Count)
                    return true;
                else
                    return false;
            }
        }

        public int RecordCount
        {
            get { return Rows.Count; }
        }

        // Match Flag
        private bool noMatch;
        public bool NoMatch
        {
            get { return noMatch; }
        }

        //
        // Primary Key - used to seek a recordset
        //
        private string searchKey;
        public string Index
        {
            get { return searchKey; }
            set { this.searchKey = value; }
        }


        /// <summary>
        /// Stops at the first row that is not Unchanged. Added, modified and deleted rows all
        /// count.
        /// </summary>
        public bool Updatable
        {
            // True when any row has pending changes.
            get
            {
                bool xBool = false;
                for (int i = 0; i < this.Rows.Count; i++)
                {
                    if (this.Rows[i].RowState != System.Data.DataRowState.Unchanged)
                    {
                        xBool = true;
                        break;
                    }
                }
                return xBool;
            }
        }

        public bool BOF
        {
            get
            {
                if (rowID == 0)
                    return true;
                else
                    return false;
            }
        }

        #endregion


        #region "Methods"


        /// <summary>
        /// Has no body. Fields can be written without calling it.
        /// </summary>
        public void Edit()
        {
        }

        /// <summary>
        /// Closes the Underlying Table.
        /// </summary>
        public void Close()
        {
            // Clear removes the rows and keeps the columns. rowID is left as it was.
            Clear();
        }

        public void MoveNext()
        {
            rowID = rowID + 1;
        }

        public void MoveFirst()
        {
            rowID = 0;
        }

        /// <summary>
        /// Counts back from the end. MoveLast(0) points at the last row, and MoveLast(1) at the one
        /// before it.
        /// </summary>
        public void MoveLast(int number)
        {
            // Currently support added records, as these are added to the end.
            rowID = (Rows.Count - number - 1);
        }

        public void MovePrevious()
        {
            rowID = rowID - 1;
        }



        public void AddNew()
        {
            DataRow aRow = NewRow();
            Rows.Add(aRow);
            rowID = Rows.Count - 1;

        }

        public void Update(int index, bool value)
        {
            // Both arguments are ignored. Every pending change in the table is accepted.
            AcceptChanges();
        }



        /// <summary>
        /// The argument is ignored. Every pending change in the table is rolled back.
        /// </summary>
        public void CancelUpdate(int vol)
        {
            RejectChanges();
        }


        #region "Seek Commands"
        public void seek(string optValue, string searchString)
        {
            // The filter is Index + operator + value, for example Index "ID", "=" and "5" give
            // "ID=5". If no row matches, NoMatch is set and the cursor is left as it was.
            DataRow[] rows = this.Select(searchKey + optValue + searchString);
            noMatch = (rows.Length == 0);
            if (!noMatch)
                rowID = this.Rows.IndexOf(rows[0]);
        }


        public void seek(string optValue, string searchString, object op3, object op4, object op5, object op6, object op7, object op8, object op9, object op10, object op11, object op12, object op13, object op14)
        {
            // Secondary fields are ignored; only the first key is searched.
            seek(optValue, searchString);
        }


        #endregion
        public void Delete()
        {
            // Accepting changes right after the removal leaves no pending delete for Updatable to
            // report.
            Rows.RemoveAt(rowID);
            AcceptChanges();
        }

        public void Delete(int Index)
        {
            Rows.RemoveAt(Index);
            AcceptChanges();
        }
        #endregion
    }
}
