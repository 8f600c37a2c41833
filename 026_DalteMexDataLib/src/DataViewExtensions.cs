/*
 * Turns the rows a DataView currently exposes into a RelationalDataTable, pairing each underlying
 * row with its copy in a new table that has the same schema and a new name.
 */
using System.Data;

namespace DalteMex.DataLib
{
    public static class DataViewExtensions
    {
        #region public static methods

        public static RelationalDataTable ToRelationalTable(this DataView dataView, string tableName)
        {
            var relationalTable = new RelationalDataTable();
            // Clone copies only the schema, so the child table starts empty and receives rows only
            // from the view. ParentTable is the whole underlying table, not just the visible rows.
            var childTable = dataView.Table.Clone();

            relationalTable.ParentTable = dataView.Table;
            relationalTable.ChildTable = childTable;

            childTable.TableName = tableName;
            
            // Rows are imported in the view's order. A view that shows 3 of 10 rows gives 3 child
            // rows and 3 pairs, each Child being the row just appended.
            foreach (DataRowView drv in dataView)
            {
                childTable.ImportRow(drv.Row);

                var row = new RelationalDataRow
                          {
                              Child = childTable.Rows[childTable.Rows.Count - 1],
                              Parent = drv.Row
                          };
                relationalTable.Rows.Add(row);
            }

            return relationalTable;
        }

        #endregion public static methods
    }
}
