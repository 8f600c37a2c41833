/*
 * Converts any boxed value to bool, byte or int by parsing its ToString text, returning the
 * supplied default when parsing fails and throwing NullReferenceException on null.
 */
using System;

namespace MigrationSupport
{
    public static class ObjectExtensions {
        public static Boolean ToBooleanOrDefault(this object value, Boolean defaultValue = false) {
            if (value == null) { throw new NullReferenceException(); }
            Boolean result;
            if (Boolean.TryParse(value.ToString(), out result)) {
                return result;
            }
            return defaultValue;
        }
        public static Byte ToByteOrDefault(this object value, Byte defaultValue = 0) {
            if (value == null) { throw new NullReferenceException(); }
            Byte result;
            // Parsing goes through text, so a boxed int 300 gives "300", which overflows Byte and
            // returns the default 0, and a boxed true gives "True", which ToInt32OrDefault cannot
            // parse.
            if (Byte.TryParse(value.ToString(), out result)) {
                return result;
            }
            return defaultValue;
        }
        public static Int32 ToInt32OrDefault(this object value, Int32 defaultValue = 0) {
            if (value == null) { throw new NullReferenceException(); }
            Int32 result;
            if (Int32.TryParse(value.ToString(), out result)) {
                return result;
            }
            return defaultValue;
        }
    }
}
