/*
 * SQL Server field collection; it maps SqlDbType to a CLR type for Append and creates Field
 * objects bound to its Recordset.
 */
using System.Data;

namespace DalteMex.DataLib.SqlClient
{
    public class Fields : DalteMex.DataLib.Fields<Field, SqlDbType, Recordset>
    {
        internal Fields(Recordset recordset) : base(recordset) { }

        public override void Append(string name, SqlDbType dbType, int definedSize = -1, object val = null)
        {
            // The SqlDbType is converted through the ToSystemType extension, and the base overload
            // that takes a System.Type appends the column.
            var sysType = dbType.ToSystemType();
            Append(name, sysType, definedSize, val);
        }

        protected override Field CreateField(int ordinal)
        {
            // Each field is bound by ordinal to the Recordset that owns this collection.
            return new Field(Recordset, ordinal);
        }

        public void Update()
        {
        }
    }
}
