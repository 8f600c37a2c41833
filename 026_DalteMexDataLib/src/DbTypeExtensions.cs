/*
 * Maps ADO.NET DbType values to CLR types through an extension method.
 */
using System;
using System.Data;

namespace DalteMex.DataLib
{
    public static class DbTypeExtensions
    {
        #region public static methods
        
        /// <summary>
        /// Maps common DbType values to CLR types. Any value not listed here, for example
        /// Guid or Byte, returns null, so callers must handle null.
        /// </summary>
        public static Type ToSystemType(this DbType dbType)
        {
            Type result = null;

            switch (dbType)
            {
                // Both string kinds map to string and both date kinds map to DateTime, so the
                // mapping cannot be reversed to a single DbType.
                case DbType.String:
                case DbType.AnsiString:
                    result = typeof(string);
                    break;

                case DbType.Date:
                case DbType.DateTime:
                    result = typeof(DateTime);
                    break;

                case DbType.Int16:
                    result = typeof(short);
                    break;

                case DbType.Int32:
                    result = typeof(int);
                    break;

                case DbType.Int64:
                    result = typeof(long);
                    break;

                // Decimal maps to the exact decimal type, not to double, so precision is kept.
                case DbType.Decimal:
                    result = typeof(decimal);
                    break;

                case DbType.Double:
                    result = typeof(double);
                    break;

                case DbType.Single:
                    result = typeof(float);
                    break;

                case DbType.Boolean:
                    result = typeof(bool);
                    break;
            }
            
            return result;
        }

        #endregion public static methods
    }
}
