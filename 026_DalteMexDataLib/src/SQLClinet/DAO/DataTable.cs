/*
 * Adds a DAO-style current-record pointer to System.Data.DataTable. rowID is a public index into
 * Rows. The Move methods shift it without any bounds check, and EOF and BOF compare against it.
 * AddNew sets it to the appended row, seek sets it to the first matching row, and Delete with no
 * argument removes the row it names. Index holds the column expression that seek places before the
 * operator.
 */
using System.Data;

namespace DalteMex.DataLib.SQLClinet.DAO {
    public class DataTable : System.Data.DataTable {
        public int rowID;
        private bool eofTable = false;
        private string searchKey;
        private bool noMatch = false;
        #region 属性声明

        public string Name
        {
            get { return this.TableName; }
        }

        /// <summary>
        /// 记录指针越过最后一行记录时返回 True。否则返回 False
        /// </summary>
        public bool EOF
        {
            get
            {
                // An empty table reports EOF at pointer 0, and it reports BOF as well.
                if (this.rowID >= this.Rows.Count) return true;
                return false;
            }
        }

        public int RecordCount
        {
            get { return this.Rows.Count; }
        }

        public bool NoMatch
        {
            get { return this.noMatch; }
        }

        public string Index
        {
            get { return this.searchKey; }
            set { this.searchKey = value; }
        }

        /// <summary>
        /// 记录指针位于第一行记录时返回 True。否则返回 False
        /// </summary>
        public bool BOF
        {
            get
            {
                // Only exactly 0 counts, so a pointer moved below 0 by MovePrevious reads false.
                if (this.rowID == 0) return true;
                return false;
            }
        }
        #endregion

        #region 方法

        public void Edit()
        {
        }

        public void Close()
        {
            // Clear removes every row but leaves rowID unchanged.
            this.Clear();
        }

        public void MoveNext()
        {
            this.rowID++;
        }

        public void MoveFirst()
        {
            this.rowID = 0;
        }

        public void MoveLast(int number)
        {
            // number counts back from the last row: with 10 rows, 0 gives 9 and 2 gives 7.
            this.rowID = this.Rows.Count - number - 1;
        }

        public void MovePrevious()
        {
            this.rowID--;
        }

        public void AddNew()
        {
            DataRow aRow = this.NewRow();
            this.Rows.Add(aRow);
            // The pointer moves to the new row, which is always last in Rows.
            this.rowID = this.Rows.Count - 1;
        }

        /// <summary>
        /// 接受更改
        /// </summary>
        /// <param name="index"></param>
        /// <param name="value"></param>
        public void Update(int index, bool value)
        {
            // AcceptChanges commits the pending changes of every row in the table, not only the
            // current one.
            this.AcceptChanges();
        }

        /// <summary>
        /// 按索引条件查找记录
        /// </summary>
        /// <param name="optValue">操作运算符</param>
        /// <param name="searchString">匹配字符串</param>
        public void seek(string optValue, string searchString)
        {
            DataRow[] foundRows;
            // The three parts are joined with no spaces: Index 'ID', '=' and '5' give 'ID=5', so
            // text values must carry their own quotes. With no match, the pointer stays where it
            // was.
            foundRows = this.Select(this.searchKey + optValue + searchString);
            this.noMatch = foundRows.Length == 0;
            if (this.noMatch) return;
            this.rowID = this.Rows.IndexOf(foundRows[0]);
        }

        public void seek(string optValue, string searchString, object op3, object op4, object op5, object op6, object op7, object op8, object op9, object op10, object op11, object op12, object op13, object op14)
        {
            this.seek(optValue, searchString);
        }

        public void Delete()
        {
            // RemoveAt takes the row out of the collection at once, so the pointer then names the
            // row that followed, and a pointer out of range throws.
            this.Rows.RemoveAt(rowID);
            this.AcceptChanges();
        }

        public void Delete(int Index)
        {
            this.Rows.RemoveAt(Index);
            this.AcceptChanges();
        }
        #endregion

    }
}
