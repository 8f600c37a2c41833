/*
 * OleDb field of a Recordset. It looks up the column's provider type in the recordset's schema
 * table by ordinal. It uses that type to replace DBNull with a default value that suits the type.
 */
using System;
using System.Data;
using System.Data.Common;
using System.Data.OleDb;
using System.Diagnostics.CodeAnalysis;
using DalteMex.DataLib.Extensions;

namespace DalteMex.DataLib.OleDb
{
    [ExcludeFromCodeCoverage]
    public class Field : DalteMex.DataLib.Field<OleDbType, Recordset>
    {
        public Field()
            : base()
        { }

        internal Field(Recordset recordset, int ordinal)
            : base(recordset, ordinal)
        {
        }

        /// <summary>
        /// Values that are not DBNull come back unchanged. For example, a DBNull in a VarWChar
        /// column becomes "" and one in a Currency column becomes 0m.
        /// </summary>
        public override object GetValueOrDefault()
        {
            var currentValue = Value;
            if (Convert.IsDBNull(currentValue))
            {
                // A type with no case here keeps DBNull in currentValue. This includes IUnknown,
                // which ProviderDbType falls back to.
                switch (ProviderDbType)
                {
                    case OleDbType.BigInt:
                        currentValue = default(Int64); break;
                    case OleDbType.VarBinary:
                    case OleDbType.Binary:
                        // Each call returns a new empty array, so callers never share one
                        // instance.
                        currentValue = new byte[0]; break;
                    case OleDbType.Boolean:
                        currentValue = false; break;
                    case OleDbType.BSTR:
                    case OleDbType.LongVarChar:
                    case OleDbType.Char:
                    case OleDbType.VarChar:
                    case OleDbType.VarWChar:
                    case OleDbType.WChar:
                    case OleDbType.LongVarWChar:
                        currentValue = ""; break;
                    case OleDbType.DBDate:
                    case OleDbType.DBTimeStamp:
                    case OleDbType.Date:
                    case OleDbType.DBTime:
                        currentValue = default(DateTime); break;
                    case OleDbType.Currency:
                    case OleDbType.Decimal:
                        currentValue = default(Decimal); break;
                    case OleDbType.Integer:
                        currentValue = default(Int32); break;
                    case OleDbType.Single:
                        currentValue = default(Single); break;
                    case OleDbType.Double:
                        currentValue = default(Double); break;
                    case OleDbType.SmallInt:
                        currentValue = default(Int16); break;
                    case OleDbType.TinyInt:
                        currentValue = default(byte); break;
                    case OleDbType.Guid:
                        currentValue = default(Guid); break;
                    // For Variant columns, DBNull becomes a CLR null.
                    case OleDbType.Variant:
                        currentValue = null; break;
                }
            }

            return currentValue;
        }

        public override OleDbType ProviderDbType
        {
            // The ProviderType cell of the schema row at this field's ordinal is read as an int.
            // If ToInt32OrDefault cannot read it, the result is IUnknown.
            get { return (OleDbType)Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ProviderType].ToInt32OrDefault((int)OleDbType.IUnknown); }
        }
    }
}
