/*
 * SQL Server field of a Recordset. It reads the column's SqlDbType from the schema table by
 * ordinal. When the value is DBNull, GetValueOrDefault replaces it with a default that suits the
 * type.
 */
using System;
using System.Data;
using System.Data.Common;
using System.Diagnostics.CodeAnalysis;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib.SqlClient
{
    public class Field : DalteMex.DataLib.Field<SqlDbType, Recordset>
    {
        public Field()
            : base()
        { }

        internal Field(Recordset recordset, int ordinal)
            : base(recordset, ordinal)
        {
        }

        /// <summary>
        /// Values that are not DBNull are returned unchanged. For example, DBNull in a Money column
        /// becomes 0m, while a type with no case here, such as Time, Udt or Structured, stays
        /// DBNull.
        /// </summary>
        public override object GetValueOrDefault()
        {
            var currentValue = Value;
            if (Convert.IsDBNull(currentValue))
            {
                switch (ProviderDbType)
                {
                    case SqlDbType.BigInt:
                        currentValue = default(Int64); break;
                    case SqlDbType.Image:
                    case SqlDbType.VarBinary:
                    case SqlDbType.Binary:
                        // Each call makes a new empty array.
                        currentValue = new byte[0]; break;
                    case SqlDbType.Bit:
                        currentValue = false; break;
                    case SqlDbType.NText:
                    case SqlDbType.Text:
                    case SqlDbType.Char:
                    case SqlDbType.VarChar:
                    case SqlDbType.Xml:
                    case SqlDbType.NVarChar:
                    case SqlDbType.NChar:
                        currentValue = ""; break;
                    case SqlDbType.Date:
                    case SqlDbType.DateTime:
                    case SqlDbType.SmallDateTime:
                    case SqlDbType.DateTime2:
                        currentValue = default(DateTime); break;
                    case SqlDbType.DateTimeOffset:
                        currentValue = default(DateTimeOffset); break;
                    case SqlDbType.Decimal:
                    case SqlDbType.Money:
                    case SqlDbType.SmallMoney:
                        currentValue = default(Decimal); break;
                    case SqlDbType.Int:
                        currentValue = default(Int32); break;
                    case SqlDbType.Real:
                        currentValue = default(Single); break;
                    case SqlDbType.Float:
                        // Float holds doubles, so the substitute is a zero Double.
                        currentValue = default(Double); break;
                    case SqlDbType.SmallInt:
                        currentValue = default(Int16); break;
                    case SqlDbType.Timestamp:
                        // A rowversion is eight bytes wide, so its substitute is eight zero bytes
                        // rather than an empty array.
                        currentValue = new byte[8]; break;
                    case SqlDbType.TinyInt:
                        currentValue = default(byte); break;
                    case SqlDbType.UniqueIdentifier:
                        currentValue = default(Guid); break;
                    case SqlDbType.Variant:
                        // For sql_variant columns, DBNull becomes a CLR null.
                        currentValue = null; break;
                }
            }

            return currentValue;
        }

        public override SqlDbType ProviderDbType
        {
			// When the ProviderType cell can't be read as an int, the type falls back to Variant,
			// so a DBNull in that column reads as null.
			get { return (SqlDbType)Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ProviderType].ToInt32OrDefault((int)SqlDbType.Variant); }
        }

        public void AppendChunk(object data)
        {
        }
    }
}
