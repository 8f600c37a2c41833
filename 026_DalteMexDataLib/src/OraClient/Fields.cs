/*
 * Field collection for Oracle recordsets: CreateField builds Field objects by ordinal, and Append
 * converts a SqlDbType to a CLR type before adding the field.
 */
using System.Data;

namespace DalteMex.DataLib.OraClient
{
    public class Fields : DataLib.Fields<Field, SqlDbType, Recordset>
    {
        internal Fields( Recordset recordset ) : base( recordset ) { }

        public override void Append( string name, SqlDbType dbType, int definedSize = -1, object val = null )
        {
            // For example, SqlDbType.Int becomes typeof(int), and unmapped types become object.
            Append( name, dbType.ToSystemType(), definedSize, val );
        }

        protected override Field CreateField( int ordinal )
        {
            return new Field(Recordset, ordinal);
        }

        /// <summary>
        /// Does nothing.
        /// </summary>
        public void Update()
        {
        }
    }
}
