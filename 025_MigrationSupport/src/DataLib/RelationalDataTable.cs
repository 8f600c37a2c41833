/*
 * Pairs rows of a working DataTable with rows of a source DataTable and pushes the working table's
 * pending edits back into the source. ApplyChangesToParent walks the child table, imports newly
 * added rows into the parent and records each pairing in Rows. Later calls use those pairings to
 * copy edited values or to delete the matching parent row. Only rows paired this way are ever
 * propagated.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace MigrationSupport.DataLib
{
    [Serializable]
    public class RelationalDataTable
    {
        public List<RelationalDataRow> Rows { get; set; }
        public DataTable ParentTable { get; set; }
        public DataTable ChildTable { get; set; }

        public RelationalDataTable()
        {
            Rows = new List<RelationalDataRow>();
        }

        /// <summary>
        /// Scans every pair linearly and matches by reference on either side, so a row counts as
        /// present whether it was stored as child or as parent.
        /// </summary>
        public bool HasRow(DataRow row)
        {
            foreach (var item in this.Rows)
            {
                if (item.Child == row) return true;
                if (item.Parent == row) return true;
            }
            return false;
        }
        public void ApplyChangesToParent()
        {
            // GetChanges returns null when nothing is pending; the method also stops when both
            // properties point at the same table, since there is no second table to update.
            var changes = ChildTable.GetChanges();
            if (ParentTable == ChildTable || changes == null || changes.Rows.Count <= 0)
            {
                return;
            }
            // Nothing here calls AcceptChanges, so row states persist between calls and each call
            // revisits every row that is still pending.
            foreach (DataRow row in ChildTable.Rows)
            {
                switch (row.RowState)
                {
                    case DataRowState.Added:

                        // An added row is imported only once; HasRow keeps a second call from
                        // importing it again, and its values are copied to the paired row.
                        if (!HasRow(row))
                        {
                            ParentTable.ImportRow(row);
                            // The pair is stored with the working row as Child and the newly
                            // imported source row as Parent, as the Modified and Deleted
                            // branch reads the pairs.
                            Rows.Add(new RelationalDataRow
                            {
                                Child = row,
                                Parent = ParentTable.Rows[ParentTable.Rows.Count - 1]
                            });
                        }
                        else
                        {
                            foreach (var pair in Rows)
                            {
                                if (pair.Child == row)
                                {
                                    pair.Parent.ItemArray = row.ItemArray;
                                    break;
                                }
                            }
                        }
                        break;
                    case DataRowState.Deleted:
                    case DataRowState.Modified:
                        for (int i = 0; i < Rows.Count; i++)
                        {

                            // A modified or deleted child row with no pair, such as one already in
                            // the child table before any call, is skipped and leaves the parent
                            // untouched.
                            if (Rows[i].Child == row)
                            {
                                if (row.RowState == DataRowState.Modified)
                                {
                                    Rows[i].Parent.ItemArray = Rows[i].Child.ItemArray;
                                }
                                else if (row.RowState == DataRowState.Deleted)
                                {
                                    Rows[i].Parent.Delete();
                                }
                                break;
                            }

                        }
                        break;
                }
            }
        }
    }
}
