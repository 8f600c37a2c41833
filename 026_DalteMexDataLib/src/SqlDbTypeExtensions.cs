/*
 * Maps a SqlDbType to the CLR type its values take; Fields.Append in the Oracle namespace uses it
 * to turn a SqlDbType into a column type. Several members have no case, among them Xml, Date,
 * Time, DateTime2 and DateTimeOffset, so they fall to the default branch and map to object.
 */
using System;
using System.Data;

namespace DalteMex.DataLib
{
    public static class SqlDbTypeExtensions
    {
        public static Type ToSystemType( this SqlDbType dbType )
        {
            switch ( dbType )
            {
                case SqlDbType.BigInt:
                    return typeof(long);

                case SqlDbType.Binary:
                case SqlDbType.Image:
                // Timestamp is grouped with the binary types, so it maps to a byte array.
                case SqlDbType.Timestamp:
                case SqlDbType.VarBinary:
                    return typeof(byte[]);

                case SqlDbType.Bit:
                    return typeof(bool);

                case SqlDbType.Char:
                case SqlDbType.NChar:
                case SqlDbType.NText:
                case SqlDbType.NVarChar:
                case SqlDbType.Text:
                case SqlDbType.VarChar:
                    // Xml is not in this group and maps to object through the default branch.
                    return typeof(string);

                case SqlDbType.DateTime:
                case SqlDbType.SmallDateTime:
                    return typeof(DateTime);

                case SqlDbType.Decimal:
                case SqlDbType.Money:
                case SqlDbType.SmallMoney:
                    return typeof(decimal);

                case SqlDbType.Float:
                    // Float is double here, as Field.GetValueOrDefault returns double zero for it.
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

                case SqlDbType.Variant:
                // Variant and every member without its own case map to object.
                default:
                    return typeof(object);
            }
        }
    }
}
