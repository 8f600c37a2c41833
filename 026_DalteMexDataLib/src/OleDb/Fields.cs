/*
 * OleDb field collection; it maps OleDbType to a CLR type for Append and creates Field objects
 * bound to its Recordset.
 */
using System.Data.OleDb;
using System.Diagnostics.CodeAnalysis;

namespace DalteMex.DataLib.OleDb
{
    [ExcludeFromCodeCoverage]
    public class Fields : DalteMex.DataLib.Fields<Field, OleDbType, Recordset>
    {
        internal Fields(Recordset recordset) : base(recordset) { }

        public override void Append(string name, OleDbType dbType, int definedSize = -1, object val = null)
        {
            // The OleDbType is converted to a System.Type through the ToSystemType extension. The
            // base Append overload that takes a System.Type then does the work, and definedSize
            // keeps its -1 default.
            var sysType = dbType.ToSystemType();
            Append(name, sysType, definedSize, val);
        }

        protected override Field CreateField(int ordinal)
        {
            // Each field is bound by ordinal to the Recordset that owns this collection.
            return new Field(Recordset, ordinal);
        }
    }
}
