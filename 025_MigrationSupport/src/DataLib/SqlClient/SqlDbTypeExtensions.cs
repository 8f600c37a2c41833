/*
 * Maps a SQL Server column type to the CLR type that holds its values, for example Money to
 * decimal or Timestamp to a byte array; several SQL types collapse onto one CLR type.
 */
using System;
using System.Data;

namespace MigrationSupport.DataLib.SqlClient
{
    public static class SqlDbTypeExtensions
    {
        public static Type ToSystemType(this SqlDbType dbType)
        {
            switch (dbType)
            {
                case SqlDbType.BigInt:
                    return typeof(long);
                case SqlDbType.Binary:
                case SqlDbType.Image:
                case SqlDbType.Timestamp:
                case SqlDbType.VarBinary:
                    return typeof(Byte[]);
                case SqlDbType.Bit:
                    return typeof(bool);
                case SqlDbType.NChar:
                case SqlDbType.NText:
                case SqlDbType.NVarChar:
                case SqlDbType.VarChar:
                case SqlDbType.Text:
                case SqlDbType.Char:
                    return typeof(string);
                case SqlDbType.DateTime:
                case SqlDbType.SmallDateTime:
                    return typeof(DateTime);
                case SqlDbType.Decimal:
                case SqlDbType.Money:
                case SqlDbType.SmallMoney:
                    return typeof(decimal);
                // SQL Server's default float is the 8-byte type and real the 4-byte one, which is
                // why Float maps to double and Real to float.
                case SqlDbType.Float:
                    return typeof(double);
                case SqlDbType.Int:
                    return typeof(int);
                case SqlDbType.Real:
                    return typeof(float);
                case SqlDbType.UniqueIdentifier:
                    return typeof(Guid);
                case SqlDbType.SmallInt:
                    return typeof(short);
                case SqlDbType.TinyInt:
                    return typeof(byte);
                // Variant and every type not listed above, such as Xml, Date or DateTimeOffset,
                // fall through to object, so callers get no narrower type for them.
                case SqlDbType.Variant:
                default:
                    return typeof(object);
            }
        }
    }
}
