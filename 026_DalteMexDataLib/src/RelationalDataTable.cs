/*
 * Pairs rows of a child table with the rows they were copied into in a parent table, and pushes
 * child edits back to the parent. ApplyChangesToParent walks the child rows by state. Added rows
 * are imported once and recorded as pairs, and later calls copy their values onto the paired
 * parent. Modified rows overwrite their parent's values, and deleted rows delete their parent.
 */
using System;
using System.Collections.Generic;
using System.Data;

namespace DalteMex.DataLib
{
	[Serializable]
	public class RelationalDataRow
	{
		public RelationalDataRow()
		{
		}

		public DataRow Parent { get; set; }
		public DataRow Child { get; set; }
	}

	[Serializable]
	public class RelationalDataTable
	{
		public RelationalDataTable()
		{
			Rows = new List<RelationalDataRow>();
		}

		public List<RelationalDataRow> Rows { get; set; }
		public System.Data.DataTable ParentTable { get; set; }
		public System.Data.DataTable ChildTable { get; set; }

		/// <summary>
		/// Linear scan that matches the row by reference on either side of any pair.
		/// </summary>
		public bool HasRow(System.Data.DataRow row)
		{
			foreach (var item in Rows)
			{
				if (item.Child == row)
				{
					return true;
				}

				if (item.Parent == row)
				{
					return true;
				}
			}

			return false;
		}

		public void ApplyChangesToParent()
		{
			var changes = ChildTable.GetChanges();

			// Nothing happens when both properties refer to the same table or the child has no
			// pending changes.
			if ((ParentTable != ChildTable) && (changes != null && changes.Rows.Count > 0))
			{
				foreach (System.Data.DataRow row in ChildTable.Rows)
				{
					switch (row.RowState)
					{
						case DataRowState.Added:
							// Rows already paired are not imported again, so repeated calls do not
							// import a row twice; their values are copied to the paired parent.
							if (!HasRow(row))
							{
								// ImportRow appends at the end, so the last parent row is the copy
								// just made.
								ParentTable.ImportRow(row);
								Rows.Add(new RelationalDataRow()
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

						case DataRowState.Modified:
						case DataRowState.Deleted:
							// Find the row
							for (int i = 0; i < Rows.Count; i++)
							{
								if (Rows[i].Child == row)
								{
									if (row.RowState == DataRowState.Modified)
									{
										Rows[i].Parent.ItemArray = Rows[i].Child.ItemArray;
										break;
									}
									else
									if (row.RowState == DataRowState.Deleted)
									{
										Rows[i].Parent.Delete();
										break;
									}
								}
							}
							break;
					}
				}
			}
		}
	}
}
