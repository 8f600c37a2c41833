/*
 * Converts any value by formatting it with ToString and parsing the text. When parsing fails, the
 * caller-supplied default is returned; a null value throws instead.
 */
namespace DalteMex.DataLib.Extensions
{
    public static class ObjectExtensions
    {
        #region public static methods

        /// <summary>
        /// A bool true formats as "True" and parses back to true. DBNull.Value formats as empty
        /// text and gives the default, and so does "1", which bool.TryParse rejects.
        /// </summary>
        public static bool ToBooleanOrDefault(this object value, bool defaultValue = false)
        {
            if (value == null)
                throw new System.NullReferenceException();

            bool result;
            if (bool.TryParse(value.ToString(), out result))
                return result;
            else
                return defaultValue;
        }

        /// <summary>
        /// Values outside 0 to 255, such as 300, fail to parse and return the default.
        /// </summary>
        public static byte ToByteOrDefault(this object value, byte defaultValue = 0)
        {
            if (value == null)
                throw new System.NullReferenceException();

            byte result;
            if (byte.TryParse(value.ToString(), out result))
                return result;
            else
                return defaultValue;
        }

        /// <summary>
        /// A double 3.5 formats as "3.5", which int.TryParse rejects, so the result is the default
        /// 0 rather than 3.
        /// </summary>
        public static int ToInt32OrDefault(this object value, int defaultValue = 0)
        {
            if (value == null)
                throw new System.NullReferenceException();

            int result;
            if (int.TryParse(value.ToString(), out result))
                return result;
            else
                return defaultValue;
        }

        #endregion public static methods
    }
}
