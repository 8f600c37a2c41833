/*
 * Oracle field over one recordset column; its provider type is read as a SqlDbType from the
 * recordset's schema table. GetValueOrDefault replaces a database null with a typed zero or empty
 * value chosen by that type, for example 0L for BigInt or an empty string for the text types.
 * Every other value passes through unchanged.
 */
using System;
using System.Data;
using System.Data.Common;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib.OraClient
{
    public class Field : DataLib.Field<SqlDbType, Recordset>
    {
        public Field() {}

        internal Field( Recordset recordset, int ordinal ) : base( recordset, ordinal ) { }

        public override object GetValueOrDefault()
        {
            var value = Value;
            // The ?? turns a C# null into an empty string, which IsDBNull rejects. Only
            // DBNull.Value reaches the switch, and a null Value is returned as null.
            if ( Convert.IsDBNull( value ?? "" ) )
            {
                // Types with no case here, such as Time, Udt and Structured, fall through and
                // return the DBNull itself.
                switch ( ProviderDbType )
                {
                    case SqlDbType.BigInt:
                        return (long)0;

                    case SqlDbType.Binary:
                    case SqlDbType.Image:
                    case SqlDbType.VarBinary:
                        // A new empty array on each call, so no caller sees another's changes.
                        return new byte[0];

                    case SqlDbType.Bit:
                        return false;

                    case SqlDbType.Char:
                    case SqlDbType.NChar:
                    case SqlDbType.NText:
                    case SqlDbType.NVarChar:
                    case SqlDbType.Text:
                    case SqlDbType.VarChar:
                    case SqlDbType.Xml:
                        return "";

                    case SqlDbType.DateTime:
                    case SqlDbType.SmallDateTime:
                    case SqlDbType.Date:
                    case SqlDbType.DateTime2:
                        // default(DateTime) is DateTime.MinValue.
                        return default(DateTime);

                    case SqlDbType.DateTimeOffset:
                        return default(DateTimeOffset);

                    case SqlDbType.Decimal:
                    case SqlDbType.Money:
                    case SqlDbType.SmallMoney:
                        return Decimal.Zero;

                    case SqlDbType.Int:
                        return 0;

                    case SqlDbType.Float:
                        // Float holds doubles, so it gets a double zero, as ToSystemType maps it.
                        return (double)0;

                    case SqlDbType.Real:
                        return (float)0;

                    case SqlDbType.SmallInt:
                        return (short)0;

                    case SqlDbType.Timestamp:
                        // Timestamp gets eight zero bytes instead of the empty array the other
                        // binary types get.
                        return new byte[8];

                    case SqlDbType.TinyInt:
                        return (byte)0;

                    case SqlDbType.UniqueIdentifier:
                        return Guid.Empty;

                    case SqlDbType.Variant:
                        // For Variant a database null becomes a plain C# null.
                        return null;
                }
            }

            return value;
        }

        public override SqlDbType ProviderDbType
        {
            // The ProviderType value in this column's schema row is cast to SqlDbType; 23 is the
            // fallback argument given to the extension.
            get { return (SqlDbType)Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ProviderType].ToInt32OrDefault(23); }
        }

        /// <summary>
        /// Accepts data and discards it.
        /// </summary>
        public void AppendChunk( object data )
        {
        }
    }
}
