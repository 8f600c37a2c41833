/*
 * Maps each OleDbType to the CLR type that holds its values. Several OLE DB types share one CLR
 * type, and any type not listed falls back to object.
 */
using System;
using System.Data.OleDb;

namespace DalteMex.DataLib.OleDb
{
    /// <summary>
    /// Maps OLE DB column types to the CLR types used when fields are appended.
    /// </summary>
    public static class OleDbTypeExtensions
    {
        /// <summary>
        /// Types without their own case, Variant among them, map to object.
        /// </summary>
        public static Type ToSystemType(this OleDbType dbType)
        {
            switch (dbType)
            {
                case OleDbType.BigInt:
                    return typeof(long);
                // Binary data, fixed or variable and short or long, always comes back as byte[].
                case OleDbType.Binary:
                case OleDbType.LongVarBinary:
                case OleDbType.VarBinary:
                    return typeof(byte[]);
                case OleDbType.Boolean:
                    return typeof(bool);
                // Every character type, single-byte or wide and BSTR included, maps to string.
                case OleDbType.BSTR:
                case OleDbType.Char:
                case OleDbType.LongVarChar:
                case OleDbType.LongVarWChar:
                case OleDbType.VarChar:
                case OleDbType.VarWChar:
                case OleDbType.WChar:
                    return typeof(string);
                // Date, DBDate and DBTimeStamp give DateTime, while DBTime, a time of day on its
                // own, gives TimeSpan.
                case OleDbType.Date:
                case OleDbType.DBDate:
                case OleDbType.DBTimeStamp:
                    return typeof(DateTime);
                case OleDbType.DBTime:
                    return typeof(TimeSpan);
                // Currency is grouped with the exact numeric types as decimal, so amounts keep
                // their cents without binary rounding.
                case OleDbType.Currency:
                case OleDbType.Decimal:
                case OleDbType.Numeric:
                case OleDbType.VarNumeric:
                    return typeof(decimal);
                case OleDbType.Double:
                    return typeof(double);
                // Integer is 32-bit here, SmallInt 16-bit and BigInt 64-bit.
                case OleDbType.Integer:
                    return typeof(int);
                case OleDbType.Single:
                    return typeof(float);
                case OleDbType.Guid:
                    return typeof(Guid);
                case OleDbType.SmallInt:
                    return typeof(short);
                // TinyInt is the signed byte and maps to sbyte; only UnsignedTinyInt maps to byte.
                case OleDbType.UnsignedTinyInt:
                    return typeof(byte);
                case OleDbType.TinyInt:
                    return typeof(sbyte);
                case OleDbType.UnsignedSmallInt:
                    return typeof(ushort);
                case OleDbType.UnsignedInt:
                    return typeof(uint);
                case OleDbType.UnsignedBigInt:
                    return typeof(ulong);
                // Filetime, for example, gives object here and not DateTime.
                default:
                    return typeof(object);
            }
        }
    }
}
