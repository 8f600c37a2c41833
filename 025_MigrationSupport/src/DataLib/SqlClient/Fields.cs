/*
 * Binds the generic field collection to SQL Server types: it creates one Field per visible column
 * and maps SqlDbType appends onto the base class's CLR-type Append.
 */
using System.Data;

namespace MigrationSupport.DataLib.SqlClient
{
    /// <summary>
    /// A collection of SQL database fields for a corresponding <c>Recordset</c>.
    /// </summary>
    public class Fields : Fields<Field, SqlDbType, Recordset>
    {
        #region Constructor(s)
        internal Fields(Recordset recordset) : base(recordset)
        {

        }
        #endregion

        #region Protected Methods
        public override void Append(string name, SqlDbType dbType, int definedSize = -1, object val = null)
        {
            // The SqlDbType is converted with ToSystemType, so the base Append's open-recordset
            // checks and first-row value handling apply unchanged.
            Append(name, dbType.ToSystemType(), definedSize, val);
        }

        protected override Field CreateField(int ordinal)
        {
            // The base constructor, Append and Delete call this for each visible column; the field
            // keeps the table ordinal, not its list index.
            return new Field(Recordset, ordinal);
        }

        #endregion

        #region Public Methods

        public void Update()
        {
        } 

        #endregion
    }
}
