/*
 * Turns a CLR type's full name into the form that IL listings print, using a fixed table of the
 * built-in types that IL writes as keywords.
 */
using System.Collections.Generic;

namespace MigrationSupport.ILInjection.Classes.Emit
{
    internal static class Globals
    {
        private static readonly Dictionary<string, string> SpecialTypes = new Dictionary<string, string>
        {
            { "System.Void", "void" }, { "System.Boolean", "bool" }, { "System.Char", "char" },
            { "System.SByte", "int8" }, { "System.Byte", "unsigned int8" }, { "System.Int16", "int16" },
            { "System.UInt16", "unsigned int16" }, { "System.Int32", "int32" }, { "System.UInt32", "unsigned int32" },
            { "System.Int64", "int64" }, { "System.UInt64", "unsigned int64" }, { "System.Single", "float32" },
            { "System.Double", "float64" }, { "System.String", "string" }, { "System.Object", "object" }
        };

        /// <summary>
        /// Writes a type name as IL listings do: built-in types by their IL keyword, others
        /// unchanged.
        /// </summary>
        public static string ProcessSpecialTypes(string typeName)
        {
            string keyword;
            // Keys are full names compared exactly and case-sensitively. So "System.Int32" gives
            // "int32", while "Int32", "system.int32" or a type outside the table such as
            // "System.Decimal" come back as given.
            return SpecialTypes.TryGetValue(typeName, out keyword) ? keyword : typeName;
        }
    }
}
