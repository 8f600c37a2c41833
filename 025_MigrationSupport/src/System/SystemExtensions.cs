using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using MigrationSupport;
using MigrationSupport.DataLib;
using MigrationSupport.DataLib.Helpers;
using System.Data.Common;

namespace System
{
    public static class SystemExtensions
    {
        public static bool ZeroIndexStringMethods = false;

        /// <summary>
        /// 1899-12-30 is OLE Automation date 0.0, so ToOADate and FromOADate map this value to and
        /// from zero, and several conversions return it for empty or unparseable input.
        /// </summary>
        public static readonly DateTime MinDate = new DateTime(1899, 12, 30);

        #region Exceptions

        private const int EN_US_Culture = 1033;

        private const string TRANNAME = "ADOTran";

        public static string Desc(this Exception exc)
        {
            return ((exc != null)) ? exc.Message : "";
        }

        public static string Name(this Exception exc)
        {
            return ((exc != null)) ? exc.GetType().FullName : "";
        }

        public static int Number(this Exception exc)
        {
            return GetExceptionNumber(exc);
        }

        internal static int GetExceptionNumber(Exception exc)
        {
            if (exc == null)
            {
                return 0;
            }

            if (exc.Data.Keys.Count > 0)
            {
                // Numbers raised through the Error class are stored under the "Number" key of
                // Exception.Data and take priority over the type mapping below.
                foreach (Collections.DictionaryEntry entry in exc.Data)
                {
                    // All errors set in the Error class will use this format for the number 
                    if ((string)entry.Key == "Number")
                    {
                        return entry.Value.ToInt();
                    }
                }
            }

            // Order matters: more specific types come before their bases, so FileNotFoundException
            // and EndOfStreamException are tested before IOException.
            if (exc is InvalidOperationException)
            {
                return 3; // Return Without GoSub
            }
            else if (exc is ArgumentException)
            {
                return 5; // Invalid Procedure Call
            }
            else if (exc is MissingMemberException)
            {
                return 438; // Object doesn't support this property or method
            }
            else if (exc is OverflowException)
            {
                return 6; // Overflow
            }
            else if (exc is OutOfMemoryException)
            {
                return 7; // Out of memory
            }
            else if (exc is IndexOutOfRangeException)
            {
                return 9; // Subscript out of range
            }
            else if (exc is DivideByZeroException)
            {
                return 11; // Division by zero
            }
            else if (exc is InvalidCastException)
            {
                return 13; // Type Mismatch
            }
            else if (exc is StackOverflowException)
            {
                return 28; // Out of stack space
            }
            else if (exc is TypeLoadException)
            {
                return 48; // Error in loading DLL
            }
            else if (exc is IO.FileNotFoundException)
            {
                return 53; // File not Found
            }
            else if (exc is IO.EndOfStreamException)
            {
                return 62; // Input past EOF
            }
            else if (exc is IO.IOException)
            {
                return 57; // Device I / O Error
            }
            else if (exc is NullReferenceException)
            {
                return 91; // Object Reference not set
            }
            else if (exc is MissingFieldException)
            {
                return 422; // Property not found
            }
            else if (exc is AccessViolationException)
            {
                return -2147467261; // E_POINTER
            }
            else
            {
                // Unmapped exception types report their HRESULT, which is usually a large negative
                // number rather than a small VB error code.
                return System.Runtime.InteropServices.Marshal.GetHRForException(exc);
            }
        }

        public static int LastDllError(this Exception exc)
        {
            if (!exc.Data.Contains("Win32Error"))
            {
                exc.Data.Add("Win32Error", 0);
            }

            // The last Win32 error is read when this method runs, not when the exception was
            // raised, so any later P/Invoke call in between overwrites it.
            int error = System.Runtime.InteropServices.Marshal.GetLastWin32Error();
            exc.Data["Win32Error"] = error;

            return error;
        }

        #endregion

        #region String Extensions

        public static string UCase(this string source)
        {
            return (source == null) ? "" : source.ToUpper();
        }

        public static string LCase(this string source)
        {
            return (source == null) ? "" : source.ToLower();
        }

        public static bool Like(this string source, string like)
        {
            return Like(source, like, true); // Default LIKE mode is CASE SENSITIVE in VB6
        }

        public static bool Like(this string source, string like, bool caseSensitive)
        {
            // The VB negated class "[!...]" becomes the regex "[^...]" before translation; other
            // regex metacharacters such as + ( ) | outside brackets are escaped and match
            // literally.
            like = like.Replace("[!", "[^");

            StringBuilder builder = new StringBuilder(like.Len() * 2);
            var inBrackets = false;

            for (int introw = 0; introw < like.Len(); introw++)
            {
                char theChar = like[introw];
                switch (theChar)
                {
                    case '*':
                        if (inBrackets)
                        {
                            builder.Append(theChar);
                            break;
                        }
                        builder.Append(".*");
                        break;

                    case '#':
                        if (inBrackets)
                        {
                            builder.Append(theChar);
                            break;
                        }
                        builder.Append("\\d");
                        break;

                    case '?':
                        if (inBrackets)
                        {
                            builder.Append(theChar);
                            break;
                        }
                        // "?" maps to ".", which matches exactly one character, so "a?c" matches
                        // "abc" but not "ac".
                        builder.Append(".");
                        break;

                    case '.':
                        if (inBrackets)
                        {
                            builder.Append(theChar);
                            break;
                        }
                        builder.Append("\\.");
                        break;

                    case '[':
                        if (!inBrackets)
                        {
                            inBrackets = true;
                        }
                        builder.Append(theChar);
                        break;

                    case ']':
                        inBrackets = false;
                        builder.Append(theChar);
                        break;

                    default:
                        builder.Append(inBrackets ? theChar.ToString() : Regex.Escape(theChar.ToString()));
                        break;
                }

            }

            like = '^' + builder.ToString() + '$';
            var options = RegexOptions.None;
            options |= ((caseSensitive) ? RegexOptions.None : RegexOptions.IgnoreCase);
            // Multiline lets ^ and $ match at line breaks, so a pattern can match one line of a
            // multi-line source.
            options |= RegexOptions.Multiline;

            // Throws ArgumentNullException on a null source, unlike the other string helpers,
            // which treat null as empty.
            return Regex.IsMatch(source, like, options);
        }

        /// <summary>
        ///     Vb's equivilent with the client typically needing to use "$" infront of the strings
        ///     string.replace() in .Net does not give an option for the case to ignore in vb6
        ///     given the option to specify a start would require significantly more coding through regex or the LINQ 
        ///     method .Aggreagte(), an extension method will be used due to the performance bottle necks with Regex and .Aggregate()
        ///     example: "itop".ReplaceStr("o", "z", 0, -1) = "itzp"
        /// </summary>
        /// <param name="source">Source string to be given</param>
        /// <param name="find">Word to be found in the source string</param>
        /// <param name="replace">Word to replace with</param>
        /// <returns></returns>
        public static string ReplaceStr(this string source, string find, string replace)
        {
            return source.Replace(find, replace);
        }

        /// <summary>
        ///     Vb's equivilent with the client typically needing to use "$" infront of the strings
        ///     string.replace() in .Net does not give an option for the case to ignore in vb6
        ///     given the option to specify a start would require significantly more coding through regex or the LINQ 
        ///     method .Aggreagte(), an extension method will be used due to the performance bottle necks with Regex and .Aggregate()
        ///     example: "itop".ReplaceStr("o", "z", 0, -1) = "itzp"
        /// </summary>
        /// <param name="source">Source string to be given</param>
        /// <param name="find">Word to be found in the source string</param>
        /// <param name="replace">Word to replace with</param>
        /// <param name="start">The position(index) where the search should begin, should start as a value of 0</param>
        /// <returns></returns>
        public static string ReplaceStr(this string source, string find, string replace, int start)
        {
            // Substr is 1-based, so start 1 keeps the whole string; start 0 also keeps the whole
            // string.
            return (start == 0 ? source : source.Substr(start)).Replace(find, replace);
        }

        /// <summary>
        ///     Replaces string as the vb replace method
        /// </summary>
        /// <param name="source">the string to modify on</param>
        /// <param name="find">the string to find in the source string</param>
        /// <param name="replace">the string to replace the found word in source</param>
        /// <param name="start">the position to start the find and replace</param>
        /// <param name="replace_times">the amount of replacements to occur from start position</param>
        /// <returns></returns>
        public static string ReplaceStr(this string source, string find, string replace, int start, int replace_times)
        {
            return source.ReplaceStr(find, replace, start, replace_times, StringComparison.CurrentCulture);
        }

        /// <summary>
        ///     Replaces string as the vb replace method with a given compare method
        /// </summary>
        /// <param name="source">the string to modify on</param>
        /// <param name="find">the string to find in the source string</param>
        /// <param name="replace">the string to replace the found word in source</param>
        /// <param name="start">the position to start the find and replace</param>
        /// <param name="replace_times">the amount of replacements to occur from start position</param>
        /// <param name="compare">the compare method to use for the find (CASE SENSITIVITY)</param>
        /// <returns></returns>
        public static string ReplaceStr(this string source, string find, string replace, int start, int replace_times, StringComparison compare)
        {
            if (replace == null)
            {
                replace = string.Empty;
            }

            if (start < 0)
                start = 0;

            // Only the default call (-1 times, CurrentCulture, start 0) uses string.Replace; every
            // other call goes through an escaped regex.
            if (replace_times == -1 && compare == StringComparison.CurrentCulture && start == 0)
            {
                return source.Replace(find, replace);
            }
            else
            {
                // Start beyond the length gives an empty string, matching VB Replace.
                if (start > Len(source))
                    return "";

                var sourceSubstr = source;
                // The text before start is dropped from the result, as VB Replace does, e.g.
                // "abcabc" with start 4 replacing "a" by "x" gives "xbc".
                if (start != 0)
                    sourceSubstr = Substr(source, start);

                RegexOptions options = RegexOptions.None;
                switch (compare)
                {
                    case StringComparison.CurrentCultureIgnoreCase:
                    case StringComparison.InvariantCultureIgnoreCase:
                    case StringComparison.OrdinalIgnoreCase:
                        options = RegexOptions.IgnoreCase;
                        break;
                    default:
                        // Handle all other StringComparison cases the same
                        break;
                }

                Regex regex;

                regex = new Regex(Regex.Escape(find), options);

                if (replace_times > -1)
                {
                    // A count of 0 replaces nothing; any negative count other than -1 falls to the
                    // branch below and replaces every match.
                    sourceSubstr = regex.Replace(sourceSubstr, replace, replace_times);
                }
                else
                {
                    sourceSubstr = regex.Replace(sourceSubstr, replace);
                }

                return sourceSubstr;
            }
        }

        /// <summary>
        ///     Returns the length of a numbers string representation
        /// </summary>
        /// <param name="num">the number to count the length from</param>
        /// <returns></returns>
        public static int Len(this ValueType num)
        {
            return num.ToString().Len();
        }

        /// <summary>
        ///     Returns the length of a string or 0 if nothing
        /// </summary>
        /// <param name="str">The string to count the length on</param>
        /// <returns></returns>
        public static int Len(this string str)
        {
            return (str == null) ? 0 : str.Length;
        }

        /// <summary>
        ///     Returns the length of an object's string representation
        /// </summary>
        /// <param name="obj">The object to get the count on</param>
        /// <returns></returns>
        public static int Len(this object obj)
        {
            return obj.ToString().Length;
        }

        /// <summary>
        ///     Returns a section of a give string starting from the given start
        /// </summary>
        /// <param name="str">The given string to operate on</param>
        /// <param name="start">The start of the section of the string to return</param>
        /// <returns></returns>
        public static string Substr(this string str, int start)
        {
            // Converts the 1-based VB position to a 0-based index; start below 1 or past the end
            // makes Substring throw for a non-null string.
            start = start - 1;

            return (str == null) ? "" : str.Substring(start);
        }

        /// <summary>
        ///     Returns a section of a given string starting from the given start of the given length 
        /// </summary>
        /// <param name="str">The given string to operate on</param>
        /// <param name="start">The start of the section of the string to return</param>
        /// <param name="length">The length of the section of the string to return; if length 
        /// is greater than the length of the string, return the griven string</param>
        /// <returns></returns>
        public static string Substr(this string str, int start, int length)
        {
            start = start - 1;

            if (str == null)
                return "";
            else if (start >= str.Length)
                return "";
            else if ((start + length) > str.Length)
                return str.Substring(start);
            else 
                return str.Substring(start, length);

        }

        /// <summary>
        ///     Returns a section of a give string starting from the given start
        /// </summary>
        /// <param name="str">The given string to operate on</param>
        /// <param name="start">The start of the section of the string to return</param>
        /// <returns></returns>
        public static string Mid(this string str, int start)
        {
            return str.Mid(start, -1);
        }

        /// <summary>
        ///     Returns a section of a given string starting from the given index of the given length 
        /// </summary>
        /// <param name="str">The given string to operate on</param>
        /// <param name="start">The start index of the section of the string to return</param>
        /// <param name="length">Optional; The length of the section of the string to return</param>
        /// <returns></returns>
        public static string Mid(this string str, int start, int length)
        {
            // Start is 1-based; a start below 1 or past the end gives an empty string rather than
            // throwing, and a negative length returns the rest of the string.
            start = start - 1;

            if (str == null)
                return "";
            else if (start < 0)
                return "";
            else if (start >= str.Length)
                return "";
            else if ((start + length) > str.Length)
                return str.Substring(start);

            else if (length < 0)
                return str.Substring(start);
            else
                return str.Substring(start, length);
        }

        /// <summary>
        ///     Returns a string of a given length from the left of a given string
        /// </summary>
        /// <param name="str">The given string to be shorted</param>
        /// <param name="count">The amount of characters to return</param>
        /// <returns></returns>
        public static string Left(this string str, int count)
        {
            if (str == null || count < 0)
                return "";
            else if (count >= str.Length)
                return str;

            return str.Substring(0, count);

        }

        /// <summary>
        ///     Returns a string of a given length from the right of a given string
        /// </summary>
        /// <param name="str">The given string to be shorted</param>
        /// <param name="count">The amount of characters to return</param>
        /// <returns></returns>
        public static string Right(this string str, int count)
        {
            if (str == null)
                return "";

            if (str.Length == 0)
                return "";

            // The count test comes before the negative test, and a count of zero gives an empty
            // string through Substring at the end.
            if (count >= str.Length)
                return str;

            if (count < 0)
                return "";

            return str.Substring(str.Length - count);
        }

        /// <summary>
        ///     Trims the left side of a string of it's whitespace
        /// </summary>
        /// <param name="str">The string to trim on</param>
        /// <returns></returns>
        public static string TrimL(this string str)
        {
            // Only the space character is trimmed, as in VB LTrim; tabs and line breaks remain.
            return (str == null) ? "" : str.TrimStart(' ');

        }

        /// <summary>
        ///     Trims the right side of a string of it's whitespace
        /// </summary>
        /// <param name="str">The string to trim on</param>
        /// <returns></returns>
        public static string TrimR(this string str)
        {
            return (str == null) ? "" : str.TrimEnd(' ');

        }

        /// <summary>
        ///     Trims both sides of a string of it's whitespace
        /// </summary>
        /// <param name="str">The string to trim on</param>
        /// <returns></returns>
        public static string TrimB(this string str)
        {
            return (str == null) ? "" : str.Trim(' ');
        }

        public static int InStr(this string str, string find)
        {
            return InStr(str, find, 1, StringComparison.CurrentCulture);
        }

        public static int InStr(this string str, char find)
        {
            return InStr(str, find, 1);
        }

        public static int InStr(this string str, string find, int start)
        {
            return InStr(str, find, start, StringComparison.CurrentCulture);
        }

        public static int InStr(this string str, char find, int start)
        {
            start = start - 1;

            // Returns the 1-based position, or 0 when not found, since IndexOf's -1 plus 1 is 0; a
            // start below 1 throws.
            return (str == null) ? 0 : str.IndexOf(find, start) + 1;
        }

        public static int InStr(this string str, string find, int start, StringComparison compare)
        {
            start = start - 1;

            if (str == null)
                return 0;
            // A start exactly one past the end is still searched and returns 0 for a non-empty
            // find; larger starts return 0 directly.
            if (start > str.Length)
                return 0;

            return str.IndexOf(find, start, compare) + 1;
        }

        public static int InStrRev(this string str, string find)
        {
            return InStrRev(str, find, 0, StringComparison.CurrentCulture);
        }

        public static int InStrRev(this string str, string find, int start)
        {
            return InStrRev(str, find, start, StringComparison.CurrentCulture);
        }

        public static int InStrRev(this string str, string find, int start, StringComparison compare)
        {
            if (str == null)
                return 0;

            // A start below 1 searches the whole string, standing in for VB's default of -1.
            if (start < 1)
            {
                return str.LastIndexOf(find, compare) + 1;
            }
            else
            {
                start = start - 1;

                // LastIndexOf searches backwards from the 0-based start, so a match must end at or
                // before that position.
                return str.LastIndexOf(find, start, compare) + 1;
            }
        }

        public static string Reverse(this string Expression)
        {
            if (Expression == null)
                return "";

            int Length = Expression.Length;
            if (Length == 0)
            {
                return "";
            }
            int SrcIndex = Length - 1;
            // A plain char reversal is used only when no combining mark or surrogate occurs;
            // otherwise reversal is done by text element so that a base character stays with its
            // marks and surrogate pairs stay intact.
            for (int i = 0; i <= SrcIndex; i++)
            {
                UnicodeCategory category = char.GetUnicodeCategory(Expression[i]);
                switch (category)
                {
                    case UnicodeCategory.SpacingCombiningMark:
                    case UnicodeCategory.EnclosingMark:
                    case UnicodeCategory.NonSpacingMark:
                    case UnicodeCategory.Surrogate:
                        return InternalStrReverse(Expression, i, Length);

                    default:
                        break;
                }
            }

            char[] chars = Expression.ToCharArray();
            Array.Reverse(chars);
            return new string(chars);
        }

        /// <summary>
        /// Chars before SrcIndex are simple characters and are copied singly to the end of the
        /// buffer; from SrcIndex on, each text element is copied whole, filling the buffer from the
        /// back.
        /// </summary>
        private static string InternalStrReverse(string Expression, int SrcIndex, int Length)
        {
            System.Text.StringBuilder builder = new System.Text.StringBuilder(Length) { Length = Length };
            TextElementEnumerator info = StringInfo.GetTextElementEnumerator(Expression, SrcIndex);
            if (!info.MoveNext())
            {
                return "";
            }
            int num = 0;
            int num2 = Length - 1;
            while (num < SrcIndex)
            {
                builder[num2--] = Expression[num++];
            }
            int elementIndex = info.ElementIndex;
            while (num2 >= 0)
            {
                SrcIndex = elementIndex;
                if (info.MoveNext())
                {
                    elementIndex = info.ElementIndex;
                }
                else
                {
                    elementIndex = Length;
                }
                // Copies the element's chars in reverse index order; for "e" followed by a
                // combining accent, the result keeps the accent after its base.
                for (num = elementIndex - 1; num >= SrcIndex; num--)
                {
                    builder[num2--] = Expression[num];
                }
            }
            return builder.ToString();
        }

        #endregion

        #region Object Extensions

        public static string ToStr(this string source)
        {
            return source;
        }

        /// <summary>
        ///     Returns the VB equivalent of TypeName(variable) 
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static string GetTypeName(this object obj)
        {
            return ((obj == null)) ? "Nothing" : obj.GetType().Name;
        }

        [DebuggerStepThrough()]
        public static decimal Fix(this decimal Number)
        {
            if ((Number < 0M))
            {
                return decimal.Negate(decimal.Floor(decimal.Negate(Number)));
            }
            return decimal.Floor(Number);
        }

        [DebuggerStepThrough()]
        public static float Fix(this float Number)
        {
            if ((Number >= 0F))
            {
                return (float)System.Math.Floor((double)Number);
            }
            return (float)(-System.Math.Floor((double)((0F - Number))));
        }

        [DebuggerStepThrough()]
        public static double Fix(this double Number)
        {
            if ((Number >= 0d))
            {
                return Math.Floor(Number);
            }
            return -Math.Floor(-Number);
        }

        [DebuggerStepThrough()]
        public static short Fix(this short Number)
        {
            return Number;
        }

        [DebuggerStepThrough()]
        public static int Fix(this int Number)
        {
            return Number;
        }

        [DebuggerStepThrough()]
        public static long Fix(this long Number)
        {
            return Number;
        }

        [DebuggerStepThrough()]
        public static object Fix(this object Number)
        {
            if ((Number == null))
            {
                // Utils.GetResourceString builds the message from the resource key and parameter
                // names shown.
                string[] saParam = { "Number" };
                throw new ArgumentNullException(Utils.GetResourceString("Argument_InvalidNullValue1", saParam));
            }
            var inValue = Number as IConvertible;
            if ((inValue != null))
            {
                var code = inValue.GetTypeCode();
                switch (code)
                {
                    case TypeCode.Boolean:

                        // Booleans become 0 or 1 via IConvertible here, not the VB -1 used by
                        // ToInt(bool?).
                        return inValue.ToInt32(null);

                    case TypeCode.Byte:
                    case TypeCode.SByte:
                    case TypeCode.Int16:
                    case TypeCode.UInt16:
                    case TypeCode.Int32:
                    case TypeCode.UInt32:
                    case TypeCode.Int64:
                    case TypeCode.UInt64:

                        return Number;

                    case TypeCode.Single:

                        return (object)Fix(inValue.ToSingle(null));

                    case TypeCode.Double:

                        return (object)Fix(inValue.ToDouble(null));

                    case TypeCode.Decimal:

                        return (object)Fix(inValue.ToDecimal(null));

                    case TypeCode.String:

                        // Strings are converted with ToDbl, which gives 0 for any text that is not
                        // numeric.
                        return Fix(inValue.ToString(null).ToDbl());
                }
            }
            string[] saParam2 = { "Number", Number.GetType().FullName };
            // Error 13 is VB Type Mismatch, which GetExceptionNumber also assigns to invalid
            // casts.
            throw ExceptionUtils.VbMakeException(new ArgumentException(Utils.GetResourceString("Argument_NotNumericType2", saParam2)), 13);
        }

        [DebuggerStepThrough()]
        public static bool IsNumeric(this object obj)
        {
            return IsNumeric(obj, true);
        }

        [DebuggerStepThrough()]
        public static bool IsNumeric(this object obj, bool parseString)
        {
            var inValue = obj as IConvertible;
            if ((inValue != null))
            {
                var code = inValue.GetTypeCode();
                switch (code)
                {
                    case TypeCode.Boolean:
                    case TypeCode.Byte:
                    case TypeCode.SByte:

                        return true;

                    case TypeCode.Char:
                    case TypeCode.String:

                        {
                            if (parseString)
                            {
                                double result = 0;
                                var stringToParse = inValue.ToString(null);
                                // Parsing uses the current culture, so whether "1,5" is numeric
                                // depends on the decimal separator; DateTime and other objects are
                                // never numeric.
                                return Double.TryParse(stringToParse, out result);
                            }
                            return false;
                        }
                    case TypeCode.Int16:
                    case TypeCode.UInt16:
                    case TypeCode.Int32:
                    case TypeCode.UInt32:
                    case TypeCode.Int64:
                    case TypeCode.UInt64:
                    case TypeCode.Single:
                    case TypeCode.Double:
                    case TypeCode.Decimal:

                        return true;

                    case TypeCode.DateTime:
                    case TypeCode.Object:

                        break;
                }
            }

            return false;
        }

        [DebuggerStepThrough()]
        public static double ToVal(this object obj)
        {
            return obj.ToDbl();
        }

        [DebuggerStepThrough()]
        public static string ToCharStr(this object obj)
        {
            char oRet = obj.ToChar();
            return oRet.ToString();
        }

        [DebuggerStepThrough()]
        public static string Char(this object obj)
        {
            char oRet = obj.ToChar();
            return oRet.ToString();
        }

        /// <summary>
        /// Converts an object to a char, if it can't convert respectively it will return 0 (int)
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static char ToChar(this object obj)
        {
            var x = obj.ToInt();
            return (char)x;

        }

        /// <summary>
        ///     Returns a string representation of the given object from a computation context; 
        ///     this means that it will add a space infront of numbers only ;
        /// </summary>
        /// <param name="obj">The object to convert to a string</param>
        /// <returns>A string representation of the given object</returns>
        [DebuggerStepThrough()]
        public static string Str(this object obj)
        {
            string str;
            // DateTime and bool are returned as text; null falls into the next branch and makes
            // IsNumeric's check fail, so InvalidOperationException is thrown.
            if (!(obj is DateTime) && !(obj is bool))
            {
                if (obj is DBNull)
                    return "Null";

                if (obj is string || obj.IsNumeric())
                {
                    double v = obj.ToVal();
                    str = v.ToStr();

                    // Mimics VB Str, which omits the leading zero and reserves a sign position,
                    // e.g. 0.5 gives " .5" and 12 gives " 12", while -3 stays "-3".
                    if (str.StartsWith("0."))
                        str = str.Substring(1);

                    if (str.Length > 0 && !str.StartsWith("-"))
                        str = " " + str;

                    return str;
                }
                else
                {
                    throw new InvalidOperationException();
                }
            }
            else
            {
                return obj.ToStr();
            }
        }

        /// <summary>
        ///     Converts an object to its string representation; null and DBNull give an empty string
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static string ToStr(this object obj)
        {
            string oRet = null;
            if (obj != null && !Convert.IsDBNull(obj))
            {
                if (obj is Enum)
                {
                    // The cast to int throws InvalidCastException for an enum whose underlying
                    // type is not int.
                    oRet = Convert.ToString((int)obj);
                }
                else if (obj is DateTime)
                {
                    DateTime dateTime = (DateTime)obj;

                    // A date equal to MinDate or DateTime.MinValue is treated as a time-only value
                    // and printed with the long time pattern; a value at midnight prints only the
                    // short date.
                    if (dateTime.Date == Utils.MinDate || dateTime.Date == DateTime.MinValue.Date)
                    {
                        oRet = dateTime.ToLongTimeString();
                    }
                    else if (dateTime.TimeOfDay.TotalMilliseconds == 0)
                    {
                        oRet = dateTime.ToShortDateString();
                    }
                    else
                    {
                        oRet = dateTime.ToString();
                    }
                }
                else if (obj is bool)
                {
                    oRet = obj.ToString();
                }
                else if (obj is decimal)
                {
                    var dbl = (decimal)obj;
                    // G29 prints every significant digit of the decimal without an exponent, e.g.
                    // 0.00001m gives "0.00001".
                    oRet = dbl.ToString("G29"); // supress scientific notation
                }
                else
                {
                    oRet = Convert.ToString(obj);
                }
            }
            else
            {
                oRet = "";
            }
            return oRet;
        }

        [DebuggerStepThrough()]
        static object ProperObject(object obj)
        {
            //specifically for dropdowns; allows easy DB checking for matching values and values shown in the front end 
            return (obj is Windows.Forms.Control) ? (obj as Windows.Forms.Control).Text : obj;
        }

        /// <summary>
        /// Tries to convert given obj to an integer, if it can't convert respectively it will return 0 (int) with the earlier method
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static int ToInt(this object obj)
        {
            try
            {
                int nRet = 0;
                obj = ProperObject(obj);
                if (obj is Drawing.Color)
                {
                    var color = (Drawing.Color)obj;
                    nRet = color.ToArgb();
                }
                else if (obj is DateTime)
                {
                    DateTime dateTime = (DateTime)obj;
                    // The OLE date's fractional time is rounded by the double-to-int path, so
                    // 1900-01-01 18:00 (2.75) gives 3, not 2.
                    nRet = dateTime.ToOADate().ToInt();
                }
                else if (obj is string)
                {
                    double d = 0;
                    // A failed parse leaves d at 0, so any non-numeric text yields 0;
                    // Convert.ToInt32 rounds half to even, so "2.5" gives 2 and "3.5" gives 4.
                    Double.TryParse((string)obj, out d);
                    obj = d;
                    nRet = Convert.ToInt32(obj);
                }
                else if (obj is uint)
                {
                    uint uiRet = (uint)obj;
                    if (uiRet <= int.MaxValue)
                    {
                        nRet = (int)uiRet;
                    }
                    else
                    {
                        // Values above int.MaxValue are reinterpreted bit for bit, so 0xFFFFFFFF
                        // becomes -1 rather than overflowing; the OR with int.MinValue leaves the
                        // already set sign bit unchanged.
                        nRet = unchecked((int)uiRet) | int.MinValue;
                    }
                }
                else if ((!(obj != null && !Convert.IsDBNull(obj) && obj.IsNumeric())))
                {
                    nRet = 0;
                }
                else
                {
                    nRet = ((IConvertible)obj).ToInt32(null);
                }
                return nRet;
            }
            catch (Exception)
            {
                // Every failure, including overflow of a value beyond the int range, is reported
                // as 0 instead of being thrown.
                return 0;
            }
        }

        /// <summary>
        /// Converts an object to a long, if it can't convert respectively it will return 0 (int)
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static long ToLng(this object obj)
        {
            //specifically for dropdowns; allows easy DB checking for matching values and values shown in the front end 
            obj = ProperObject(obj);

            if (obj is Drawing.Color)
            {
                var color = (Drawing.Color)obj;
                return (long)color.ToArgb();
            }
            else if (!(obj is DateTime))
            {
                if (obj != null && !Convert.IsDBNull(obj) && obj.IsNumeric())
                    return ((IConvertible)obj).ToInt64(null);
                else
                    return 0;
            }
            else
            {
                // A DateTime converts to its OLE date number, as in ToInt and ToDbl.
                return ((DateTime)obj).ToOADate().ToLng();
            }
        }

        [DebuggerStepThrough()]
        public static double ToDbl(this int obj)
        {
            return obj;
        }

        /// <summary>
        /// Converts an object to a dbl, if it can't convert respectively it will return 0 (double)
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static double ToDbl(this object obj)
        {
            //specifically for dropdowns; allows easy DB checking for matching values and values shown in the front end 
            obj = ProperObject(obj);

            if (obj is DateTime)
            {
                DateTime dateObj = (DateTime)obj;
                return dateObj.ToOADate();
            }
            else if (obj != null && !Convert.IsDBNull(obj) && obj.IsNumeric())
            {
                return ((IConvertible)obj).ToDouble(null);
            }
            else
            {
                return 0;
            }
        }

        [DebuggerStepThrough()]
        public static byte ToByte(this object obj)
        {
            //specifically for dropdowns; allows easy DB checking for matching values and values shown in the front end 
            obj = ProperObject(obj);

            if (obj is Drawing.Color)
            {
                var color = (Drawing.Color)obj;
                return Convert.ToByte(color.R);
            }
            else if (obj != null && !Convert.IsDBNull(obj) && obj.IsNumeric())
            {
                return ((IConvertible)obj).ToByte(null);
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Converts an object to a dec, if it can't convert respectively it will return 0 (decimal)
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static decimal ToDec(this object obj)
        {
            //specifically for dropdowns; allows easy DB checking for matching values and values shown in the front end 
            obj = ProperObject(obj);

            if (obj is Drawing.Color)
            {
                var color = (Drawing.Color)obj;
                return (Decimal)color.ToArgb();
            }
            else if (obj != null && !Convert.IsDBNull(obj) && obj.IsNumeric())
            {
                return ((IConvertible)obj).ToDecimal(null);
            }
            else
            {
                return new decimal(0);
            }
        }

        /// <summary>
        /// Converts an object to a sng, if it can't convert respectively it will return 0 (float)
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static float ToSng(this object obj)
        {
            //specifically for dropdowns; allows easy DB checking for matching values and values shown in the front end 
            obj = ProperObject(obj);

            if (obj is Drawing.Color)
            {
                var color = (Drawing.Color)obj;
                return color.ToArgb().ToSng();
            }
            else if (obj != null && !Convert.IsDBNull(obj) && obj.IsNumeric())
            {
                return ((IConvertible)obj).ToSingle(null);
            }
            else
            {
                return 0;
            }
        }

        [DebuggerStepThrough()]
        public static short ToShort(this object value)
        {
            // Unlike the other converters, this throws on text that is not numeric or on values
            // outside the short range, and gives 0 for null.
            return Convert.ToInt16(value);
        }

        [DebuggerStepThrough()]
        public static int ToInt(this bool? boolean)
        {
            // Follows the VB convention that True is -1; null and false both give 0.
            return (boolean.GetValueOrDefault() == false) ? 0 : -1;
        }

        /// <summary>
        /// Converts an object to a bool, if it can't convert respectively it will return false
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        [DebuggerStepThrough()]
        public static bool ToBool(this object obj)
        {
            if (obj is bool)
            {
                return (bool)obj;
            }
            else
            {
                obj = ProperObject(obj);

                if (obj != null && !Convert.IsDBNull(obj))
                {
                    if (obj is string)
                    {
                        string objString = ((string)obj).ToLower();

                        if (objString == "false")
                        {
                            return false;
                        }
                        else if (objString == "true")
                        {
                            return true;
                        }
                        else
                        {
                            double objDouble;

                            // Text that is neither "true", "false" nor a number gives false
                            // instead of throwing.
                            if (Double.TryParse(objString.Trim(), out objDouble))
                            {
                                // Any number other than zero, parsed from the trimmed text, counts
                                // as true, so "-1" and "0.5" are true and "0" is false.
                                return (objDouble == 0) ? false : true;
                            }
                            else
                            {
                                return false;
                            }
                        }
                    }
                    else
                    {
                        return ((IConvertible)obj).ToBoolean(null);
                    }
                }
                else
                {
                    return false;
                }
            }
            
        }

        public static DateTime ToDateTime(this object obj)
        {
            obj = ProperObject(obj);

            DateTime retDate = DateTime.MinValue;

            if (obj is DateTime)
            {
                return (DateTime)obj;
            }
            else if (obj is double)
            {
                return DateTime.FromOADate((double)obj);
            }
            else if (obj is int)
            {
                return DateTime.FromOADate((double)(int)obj);
            }
            else if ((!(obj is int) && obj != null && !Convert.IsDBNull(obj)) == false)
            {
                return MinDate;
            }
            else if (obj is string)
            {
                if (DateTimeTryParse((string)obj, out retDate))
                {
                    return retDate;
                }
                else
                {
                    return MinDate;
                }
            }
            else
            {
                // Other IConvertible values may throw here; a non-IConvertible object throws
                // InvalidCastException.
                return AdjustDateTime(((IConvertible)obj).ToDateTime(null));
            }
        }

        /// <summary>
        ///     Sets defaults to dateTime if year value is less than minimum valid year of VB6
        /// </summary>
        /// <param name="dateTime"></param>
        /// <returns></returns>
        static DateTime AdjustDateTime(DateTime dateTime)
        {
            // Any date before year 1899 is moved onto MinDate's calendar date with its time of day
            // kept, e.g. 0001-01-01 08:30 becomes 1899-12-30 08:30; dates in 1899 or later pass
            // through unchanged.
            if (dateTime.Year < MinDate.Year)
            {
                // The three steps run in this order so that each shift is measured from the
                // already adjusted value; years first, then months, then days lands exactly on
                // 12/30.
                dateTime = dateTime.AddYears(MinDate.Year - dateTime.Year);
                dateTime = dateTime.AddMonths(MinDate.Month - dateTime.Month);
                dateTime = dateTime.AddDays(MinDate.Day - dateTime.Day);
            }
            return dateTime;
        }

        /// <summary>
        ///     Returns the date component of a DateTime; used as an alternative 
        ///     to VB6's implicit type conversions
        /// </summary>
        /// <returns>A DateTime that represents the date</returns>
        public static DateTime GetDate(this object obj)
        {
            return obj.ToDateTime().Date;
        }

        /// <summary>
        ///     Returns the time component of a DateTime; used as an alternative 
        ///     to VB6's implicit type conversions
        /// </summary>
        /// <returns>A DateTime whose date component is the VB6 minimum date</returns>
        public static DateTime GetTime(this object obj)
        {
            return obj.ToDateTime().Time();
        }

        #endregion

        #region DateTime Methods
        /// <summary>
        ///     Wrapper for DateTime.TryParse to handle VB6's minimum date value
        /// </summary>
        /// <param name="expr">The expression to parse</param>
        /// <param name="outDate">
        ///     The returned date or <code>MinDate</code> if parsing failed
        /// </param>
        /// <returns>true if <code>expr</code> is parseable to a DateTime, false otherwise</returns>
        static bool DateTimeTryParse(string expr, out DateTime outDate)
        {
            DateTime ret = MinDate;
            var valid = false;
            // Parsing uses Utils.Culture rather than the current culture, and NoCurrentDateDefault
            // leaves a time-only string on 0001-01-01 instead of today; AdjustDateTime then lifts
            // that year up to MinDate.
            if (DateTime.TryParse(expr, Utils.Culture, DateTimeStyles.NoCurrentDateDefault, out ret))
            {
                valid = true;
                ret = AdjustDateTime(ret);
            }

            outDate = ret;
            return valid;
        }
        #endregion

        public static T Cast<T>(this object obj)
        {
            // dynamic lets the converted value be unboxed to T at the end; for a T not listed
            // below the object is cast as it stands and throws if the types differ.
            dynamic objExists = obj;
            Type conversionType = typeof(T);

            if (conversionType == typeof(double))
            {
                objExists = obj.ToDbl();
            }

            if (conversionType == typeof(int))
            {
                objExists = obj.ToInt();
            }

            if (conversionType == typeof(DateTime))
            {
                objExists = obj.ToDateTime();
            }

            if (conversionType == typeof(string))
            {
                objExists = obj.ToStr();
            }

            if (conversionType == typeof(CheckState))
            {
                // CheckState is produced by casting the absolute double, so -1 (the VB True) maps
                // to Checked (1).
                objExists = Math.Abs(obj.ToDbl());
            }

            return (T)objExists;
        }

        #region Conversion and IO
        public static string Conv(this string str, VbStrConv Conversion, int LocaleID = 0)
        {
            return VB6File.StrConv(str, Conversion, LocaleID);
        }
        #endregion

        #region Source Compare
        public static int Compare(this string String1, string String2, StringComparison Compare = StringComparison.Ordinal)
        {
            try
            {
                // Only the ignore-case comparisons request a text comparison; every other
                // StringComparison value is treated as binary.
                if ((Compare == StringComparison.Ordinal || Compare == StringComparison.InvariantCulture || Compare == StringComparison.CurrentCulture))
                {
                    return Utils.CompareString(String1, String2, false);
                }
                return Utils.CompareString(String1, String2, true);
            }
            catch (Exception ex)
            {
                // Rethrowing this way resets the stack trace to this method.
                throw ex;
            }
        }
        #endregion

        #region String, StringArray methods
        public static string[] Split(this string str, params string[] parse)
        {
            return (str ?? "").Split(parse, StringSplitOptions.None);
        }

        public static string[] Split(this string str, string parse, int count)
        {
            // Any negative count means no limit, as VB's -1 does.
            if (count < 0)
                return str.Split(parse);

            var separators = new string[] { parse };
            return (str ?? "").Split(separators, count, StringSplitOptions.None);
        }

        public static string[] Split(this string str, string parse, int count, StringComparison ignoreCase)
        {
            // Only CurrentCultureIgnoreCase switches to the VB text compare; other ignore-case
            // options still split case-sensitively.
            if (ignoreCase != StringComparison.CurrentCultureIgnoreCase)
                return str.Split(parse, count);

            return Microsoft.VisualBasic.Strings.Split(str, parse, count, Microsoft.VisualBasic.CompareMethod.Text); // VB6 Equivalent
        }

        public static DateTime Time(this DateTime dt)
        {
            // The result keeps the time to whole seconds only; milliseconds are dropped, and the
            // date part is always Utils.MinDate.
            DateTime time = Utils.MinDate;
            return new DateTime(time.Year, time.Month, time.Day, dt.Hour, dt.Minute, dt.Second);
        }

        static Utils.DateInterval DateIntervalFromString(string Interval)
        {
            var normalized = Interval;
            if (normalized != null)
                normalized = normalized.ToUpperInvariant();

            // The keys are VB interval codes; "Q" for quarter is handled separately below, and any
            // other code, including null, throws.
            var intervals = new Dictionary<string, int>(9)
                            {
                {"YYYY", 0},
                {"Y", 1},
                {"M", 2},
                {"D", 3},
                {"H", 4},
                {"N", 5},
                {"S", 6},
                {"WW", 7},
                {"W", 8}
            };

            int interval;
            if (normalized != null && intervals.TryGetValue(normalized, out interval))
            {
                switch (interval)
                {
                    case 0: return Utils.DateInterval.Year;
                    case 1: return Utils.DateInterval.DayOfYear;
                    case 2: return Utils.DateInterval.Month;
                    case 3: return Utils.DateInterval.Day;
                    case 4: return Utils.DateInterval.Hour;
                    case 5: return Utils.DateInterval.Minute;
                    case 6: return Utils.DateInterval.Second;
                    case 7: return Utils.DateInterval.WeekOfYear;
                    case 8: return Utils.DateInterval.Weekday;
                }
            }
            if (normalized == "Q")
                return Utils.DateInterval.Quarter;
            throw new ArgumentException("Argument Invalid Value Interval");

        }

        public static DateTime AddDate(this DateTime DateValue, string IntervalType, double Number)
        {
            // The fractional part is discarded toward zero, so 1.9 months adds one month and -1.9
            // subtracts one.
            int inumber = (int)Math.Truncate(Number);
            var interval = DateIntervalFromString(IntervalType);

            switch (interval)
            {
                case Utils.DateInterval.Year:
                    return CultureInfo.CurrentCulture.Calendar.AddYears(DateValue, inumber);

                case Utils.DateInterval.Quarter:
                    // Quarters are added as three months each through DateTime directly, not
                    // through the culture calendar.
                    return DateValue.AddMonths(inumber * 3);

                case Utils.DateInterval.Month:
                    return CultureInfo.CurrentCulture.Calendar.AddMonths(DateValue, inumber);

                case Utils.DateInterval.DayOfYear:
                case Utils.DateInterval.Day:
                case Utils.DateInterval.Weekday:
                    return DateValue.AddDays(inumber);

                case Utils.DateInterval.WeekOfYear:
                    return DateValue.AddDays(inumber * 7d);

                case Utils.DateInterval.Hour:
                    return DateValue.AddHours(inumber);

                case Utils.DateInterval.Minute:
                    return DateValue.AddMinutes(inumber);

                case Utils.DateInterval.Second:
                    return DateValue.AddSeconds(inumber);
                default:
                    break;
            }
            throw new ArgumentException("Argument_InvalidValue1 Interval");
        }

        public static int DiffDate(this DateTime Date1, DateTime Date2, string type)
        {
            Globalization.Calendar cal = Globalization.CultureInfo.CurrentCulture.Calendar;
            TimeSpan ts = Date2.Subtract(Date1);

            Utils.DateInterval interval = DateIntervalFromString(type);

            switch (interval)
            {
                case Utils.DateInterval.Year:
                    return cal.GetYear(Date2) - cal.GetYear(Date1);

                case Utils.DateInterval.Quarter:
                    // Counts quarter boundaries crossed, not elapsed time, e.g. 31 Mar to 1 Apr of
                    // the same year gives 1.
                    return (cal.GetYear(Date2) - cal.GetYear(Date1)) * 4 + ((cal.GetMonth(Date2) - 1) / 3) - (((cal.GetMonth(Date1) - 1) / 3));

                case Utils.DateInterval.Month:
                    // Counts month boundaries crossed, so 31 Jan to 1 Feb gives 1.
                    return ((cal.GetYear(Date2) - cal.GetYear(Date1)) * 12) + cal.GetMonth(Date2) - cal.GetMonth(Date1);

                case Utils.DateInterval.DayOfYear:
                case Utils.DateInterval.Day:
                    // Fractional days are truncated toward zero, so a span of 23 hours gives 0.
                    return (int)ts.TotalDays;

                case Utils.DateInterval.WeekOfYear:
                    {
                        // Each date is moved back to its Sunday, so the result counts Sunday
                        // boundaries crossed.
                        DateTime FirstOfWeek1 = Date1.AddDays(-(double)Date1.DayOfWeek);
                        DateTime FirstOfWeek2 = Date2.AddDays(-(double)Date2.DayOfWeek);

                        TimeSpan fsow_ts = FirstOfWeek2.Subtract(FirstOfWeek1);
                        return (int)fsow_ts.TotalDays / 7;
                    }
                case Utils.DateInterval.Weekday:
                    // Counts whole seven-day spans elapsed between the two dates.
                    return (int)ts.TotalDays / 7;

                case Utils.DateInterval.Hour:
                    return (int)ts.TotalHours;

                case Utils.DateInterval.Minute:
                    return (int)ts.TotalMinutes;

                case Utils.DateInterval.Second:
                    return (int)ts.TotalSeconds;
                default:
                    break;
            }
            throw new ArgumentException("Argument_InvalidValue1 Interval");
        }

        public static void SetSystemTime(this DateTime dt)
        {
            Utils.SetTime(dt);
        }
        #endregion

        #region Collection-to-array extensions
        public static Array ToArray(this Collections.IEnumerable coll)
        {
            var aList = new List<object>();
            foreach (object item in coll)
            {
                aList.Add(item);
            }

            return aList.ToArray();
        }

        public static int GetUpperBound(this IEnumerable<Array> arr, int dimn)
        {
            return arr.ToArray().GetUpperBound(dimn);
        }

        public static void ForEach<T>(
            this IEnumerable<T> items,
            Action<T> action)
        {
            using (var enumerator = items.GetEnumerator())
                while (enumerator.MoveNext()) action(enumerator.Current);
        }
        #endregion

        #region Form Extensions

        public static Utils.CloseReason GetReason(this FormClosingEventArgs args, object sender)
        {
            if (sender is MigrationSupport.UI.Form)
            {
                MigrationSupport.UI.Form objectForm = sender as MigrationSupport.UI.Form;
                if (objectForm.UserClosing)
                    return Utils.CloseReason.UserClickedX;
            }
            return (Utils.CloseReason)args.CloseReason;
        }
        #endregion

        #region ListView Extensions
        public static ListViewItem.ListViewSubItem GetSubItem(this ListViewItem item, int index)
        {
            // Pads the subitem list with empty entries until index is valid, so reading a missing
            // column creates it instead of throwing.
            for (int i = item.SubItems.Count - 1; i < index; i++)
            {
                item.SubItems.Add(new ListViewItem.ListViewSubItem());
            }

            return item.SubItems[index];
        }
        #endregion

        #region ComboBox, ListBox and Control Extensions

        public static int GetItemData(this ComboBox combo, int index)
        {
            if (combo.Items[index] is MigrationSupport.UI.ItemData)
            {

                MigrationSupport.UI.ItemData data = null;
                data = combo.Items[index] as MigrationSupport.UI.ItemData;
                return data.Data;
            }
            return 0;
        }

        public static void SetItemData(this Control combo, int index, object val)
        {
            if (combo is ComboBox) SetItemData((combo as ComboBox), index, val);
            if (combo is ListBox) SetItemData((combo as ListBox), index, val);
        }

        public static System.Drawing.Image GetPaintedImage(this Control control)
        {
            return Utils.GetPaintedImage(control);
        }

        public static void SetPaintedImage(this Control control, System.Drawing.Image image)
        {
            Utils.SetPaintedImage(control, image);
        }

        public static void SetItemData(this ComboBox combo, int index, object val)
        {
            MigrationSupport.UI.ItemData data = null;

            if (!(combo.Items[index] is MigrationSupport.UI.ItemData))
            {
                // A plain item is wrapped in ItemData holding its text before data is attached;
                // the item's list index is passed as the second argument.
                combo.Items[index] = new MigrationSupport.UI.ItemData(combo.Items[index].ToStr(), index);
            }
            
            if (combo.Items[index] is MigrationSupport.UI.ItemData)
            {
                data = combo.Items[index] as MigrationSupport.UI.ItemData;
                // Data is stored as an int through ToInt, so text that is not numeric is stored as
                // 0.
                data.Data = val.ToInt();
            }
        }

        public static int GetItemData(this Control combo, int index)
        {
            if (combo is ComboBox) return GetItemData((combo as ComboBox), index);
            if (combo is ListBox) return GetItemData((combo as ListBox), index);
            return 0;
        }

        public static int GetItemData(this ListBox listbox, int index)
        {
            if (listbox.Items[index] is MigrationSupport.UI.ItemData)
            {

                MigrationSupport.UI.ItemData data = null;
                data = listbox.Items[index] as MigrationSupport.UI.ItemData;
                return data.Data;
            }
            return 0;
        }

        public static void SetItemData(this ListBox listbox, int index, object val)
        {
            MigrationSupport.UI.ItemData data = null;

            if (!(listbox.Items[index] is MigrationSupport.UI.ItemData))
            {
                listbox.Items[index] = new MigrationSupport.UI.ItemData(listbox.Items[index].ToStr(), index);
            }

            if (listbox.Items[index] is MigrationSupport.UI.ItemData)
            {
                data = listbox.Items[index] as MigrationSupport.UI.ItemData;
                data.Data = val.ToInt();
            }

        }

        public static void SelectTab(this TabPage page)
        {
            if (page.Parent is TabControl)
            {
                TabControl tabCtl = (page.Parent as TabControl);
                // IndexOf gives -1 if the page is not in the control's TabPages.
                tabCtl.SelectedIndex = tabCtl.TabPages.IndexOf(page);

                System.Reflection.MethodInfo mOnClick;
                mOnClick = tabCtl.GetType().GetMethod("OnClick", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
                // Invokes the protected OnClick through reflection so that Click handlers run as
                // they would for a user click on the tab.
                mOnClick.Invoke(tabCtl, new object[] { new EventArgs() });
            }
        }

        public static ListViewItem SelectedItem(this ListView lvw)
        {
            // Falls back to the focused item, then the first item, so a non-empty list never
            // returns null.
            if (lvw.SelectedItems.Count > 0)
                return lvw.SelectedItems[0];
            else if (lvw.FocusedItem != null)
                return lvw.FocusedItem;
            else if (lvw.Items.Count > 0)
                return lvw.Items[0];
            else return null;
        }

        #region UPDown Controls helpers
        public static Control BuddyControl(this NumericUpDown ctl)
        {
            // Provide custom replacement for UpDown control without buddy  
            Utils.NotImplemented("TODO: Implement BuddyControl for UPDown controls", "ctl", ctl);
            return null;
        }
        #endregion

        #region Child Control Enumeration Helper

        static List<Windows.Forms.Control> GetAllChildren(this Control control, bool isChild)
        {
            var controls = new List<Windows.Forms.Control>();

            foreach (Windows.Forms.Control ctlChild in control.Controls)
            {
                controls.Add(ctlChild);

                // This private overload adds descendants depth-first without sorting; only the
                // public overload sorts, and only once for the whole tree.
                if (ctlChild.Controls.Count > 0) controls.AddRange(ctlChild.GetAllChildren());
            }

            return controls;
        }

        public static List<Windows.Forms.Control> GetAllChildren(this Windows.Forms.Control control)
        {
            var controls = new List<Windows.Forms.Control>();

            foreach (Windows.Forms.Control ctlChild in control.Controls)
            {
                controls.Add(ctlChild);

                if (ctlChild.Controls.Count > 0)
                    controls.AddRange(ctlChild.GetAllChildren(true));
            }
            // The result is ordered by Name, not by position in the control tree.
            return controls.OrderBy(c => c.Name).ToList<Windows.Forms.Control>();
        }

        #endregion
        #endregion

        #region MigrationSupport ListViewExtensions
        public static int GetSortKey(this ListView list)
        {
            if (list.ListViewItemSorter is MigrationSupport.UI.ListViewSorter)
            {
                var obj = list.ListViewItemSorter as MigrationSupport.UI.ListViewSorter;
                return obj.SortKey;
            }
            return 0;
        }

        public static void SetSortKey(this ListView list, int column)
        {
            MigrationSupport.UI.ListViewSorter sorter = null;

            if (list.ListViewItemSorter is MigrationSupport.UI.ListViewSorter)
            {
                sorter = list.ListViewItemSorter as MigrationSupport.UI.ListViewSorter;
            }
            else
            {
                sorter = new MigrationSupport.UI.ListViewSorter(list.Sorting);
                list.ListViewItemSorter = sorter;
            }

            sorter.SortKey = column;

            if (sorter.Order == Windows.Forms.SortOrder.None)
            {
                sorter.Order = Windows.Forms.SortOrder.Ascending;
            }

            list.Sort();
        }
        #endregion

        #region MigrationSupport DataLib methods
        public static void Open(this Data.SqlClient.SqlConnection conn, string ConnectionString, string Username, string Password)
        {

            // Credentials passed here override any UserID or Password already in the connection
            // string; setting ConnectionString on an open connection throws.
            Data.SqlClient.SqlConnectionStringBuilder setCred = new Data.SqlClient.SqlConnectionStringBuilder(ConnectionString);
            setCred.UserID = Username;
            setCred.Password = Password;
            conn.ConnectionString = setCred.ToString();
            if (conn.State != Data.ConnectionState.Open)
                conn.Open();

        }

        public static void Open(this Data.Odbc.OdbcConnection conn, string dns, string Username, string Password)
        {
            Data.Odbc.OdbcConnectionStringBuilder setCred = new Data.Odbc.OdbcConnectionStringBuilder();

            setCred.Dsn = dns;
            // Add throws if the builder already holds the key; a new builder is made per call, so
            // each key is added once.
            setCred.Add("UID", Username);
            setCred.Add("PWD", Password);
            conn.ConnectionString = setCred.ToString();
            if (conn.State != Data.ConnectionState.Open)
                conn.Open();
        }
        #endregion

        #region System.Data.Common.DbConnection Extension Methods
        /// <summary>
        /// One open transaction is tracked per connection; this static dictionary is shared across
        /// threads without locking and keeps a connection alive until its transaction is committed
        /// or rolled back.
        /// </summary>
        private static Dictionary<DbConnection, DbTransaction> _transactions = new Dictionary<DbConnection, DbTransaction>();

        public static void BeginTrans(this DbConnection conn)
        {
            // A second BeginTrans on the same connection first rolls back the pending transaction
            // instead of nesting.
            if (_transactions.ContainsKey(conn))
                conn.RollbackTrans();

            _transactions.Add(conn, conn.BeginTransaction());
        }

        public static void CommitTrans(this DbConnection conn)
        {
            // Commit and rollback do nothing when no transaction was started through BeginTrans.
            if (_transactions.ContainsKey(conn))
            {
                _transactions[conn].Commit();
                _transactions.Remove(conn);
            }
        }

        public static void RollbackTrans(this DbConnection conn)
        {
            if (_transactions.ContainsKey(conn))
            {
                _transactions[conn].Rollback();
                _transactions.Remove(conn);
            }
        }
        #endregion

        #region System.Data.Common.DbDataReader Extension Methods
        #region SqlDataReader helper extension methods

        /// <summary>
        /// Returns the column ordinals 0 to FieldCount - 1.
        /// </summary>
        public static IEnumerable<int> GetFields(this DbDataReader reader)
        {
            List<int> fieldHelpers = new List<int>();
            for (int Index = 0; Index < reader.FieldCount; Index++)
            {
                fieldHelpers.Add(Index);
            }
            return fieldHelpers;
        }

        public static IEnumerable<FieldHelper> GetFieldHelpers(this DbDataReader reader)
        {
            List<FieldHelper> fieldHelpers = new List<FieldHelper>();
            for (int Index = 0; Index < reader.FieldCount; Index++)
            {
                fieldHelpers.Add(new FieldHelper(reader, Index));
            }
            return fieldHelpers;
        }

        #endregion
        #endregion

        #region Helper Extension Methods for IList and IDictionary
        /// <summary>
        ///     Inserts an item in the provided collection before the specified element
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <param name="items"></param>
        /// <param name="before"></param>
        /// <param name="item"></param>
        /// <returns>The index where the item is inserted</returns>
        public static int InsertBefore<T>(this IList<T> items, T before, T item)
        {
            // 1. Find index of specified element "before"
            var idx = items.IndexOf(before);

            // 2. If it was not found, then the new element is added in the end of the collection
            if (idx == -1)
            {
                var ret = items.Count;
                items.Add(item);
                return ret;
            }

            // 3. Insert at the position of "before" and return position where element was inserted
            items.Insert(idx, item);
            return idx;
        }

        /// <summary>
        ///     Inserts an item in the provided collection after the specified element
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <param name="items"></param>
        /// <param name="after"></param>
        /// <param name="item"></param>
        /// <returns>The index where the item is inserted</returns>
        public static int InsertAfter<T>(this IList<T> items, T after, T item)
        {
            // 1. Find index of specified element "after"
            var idx = items.IndexOf(after);

            // 2. If it was not found, or the element is last, then the new element is added in the end of the collection
            if (idx == -1 || idx == items.Count - 1)
            {
                var ret = items.Count;
                items.Add(item);
                return ret;
            }

            // 3. Determine where we will insert "item"
            idx = idx + 1;
            items.Insert(idx, item);
            return idx;
        }

        /// <summary>
        ///     Replaces the specified oldValue in the list with newValue
        /// </summary>
        /// <typeparam name="T"></typeparam>
        /// <param name="items"></param>
        /// <param name="oldValue"></param>
        /// <param name="newValue"></param>
        /// <returns>False if oldValue wasn't found, true otherwise</returns>
        public static bool Replace<T>(this IList<T> items, T oldValue, T newValue)
        {
            var ret = false;
            for (var i = 0; i < items.Count; i++)
                if (items[i].Equals(oldValue))
                {
                    items[i] = newValue;
                    ret = true;
                }

            return ret;
        }

        /// <summary>
        ///     Gets the Value at the specified index of the dictionary
        /// </summary>
        /// <typeparam name="TKey"></typeparam>
        /// <typeparam name="TValue"></typeparam>
        /// <param name="items"></param>
        /// <param name="index"></param>
        /// <returns>The value item</returns>
        public static TValue ValueAt<TKey, TValue>(this IDictionary<TKey, TValue> items, int index)
        {
            if (index < 0 || index >= items.Count)
                throw new IndexOutOfRangeException();

            // Position follows the dictionary's enumeration order, which is not guaranteed to be
            // insertion order.
            var elem = items.ElementAt(index);
            return elem.Value;
        }

        /// <summary>
        ///     Removes the element at the specified index of the dictionary
        /// </summary>
        /// <param name="items"></param>
        /// <param name="index"></param>
        /// <returns>True of the value was removed, false otherwise</returns>
        public static bool RemoveAt<TKey, TValue>(this IDictionary<TKey, TValue> items, int index)
        {
            if (index < 0 || index >= items.Count)
                return false;

            var elem = items.ElementAt(index);
            ((ICollection<KeyValuePair<TKey, TValue>>)items).Remove(elem);
            return true;
        }

        /// <summary>
        ///     Moves the key of an element in the dictonary to another value, while keeping the value as it is
        /// </summary>
        /// <typeparam name="TKey">The type of keys in the dictionary</typeparam>
        /// <typeparam name="TValue">The type of values in the dictionary</typeparam>
        /// <param name="items">The dictionary being modified</param>
        /// <param name="oldKey">The key to "rename"</param>
        /// <param name="newKey">The new name of the key</param>
        /// <returns>True if <code>oldKey</code> was found, false otherwise</returns>
        public static bool ChangeKey<TKey, TValue>(this IDictionary<TKey, TValue> items, TKey oldKey, TKey newKey)
        {
            // Adding newKey throws if it already exists, and oldKey has been removed by then, so
            // the entry is lost in that case.
            if (items.ContainsKey(oldKey))
            {
                var item = items[oldKey];
                items.Remove(oldKey);
                items.Add(newKey, item);
                return true;
            }
            return false;
        }
        #endregion
    }
}
