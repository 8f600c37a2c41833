/*
 * Resolves a key or index argument to a position in listData and exposes two indexers over it.
 * Strings are treated as keys, while anything else is coerced to an integer index. The object
 * indexer turns a result of -1 into an IndexOutOfRangeException.
 */
using System;

namespace MigrationSupport
{
    public partial class Collection<T>
    {

        int GetIndex(object Key_Or_Index)
        {
            if (Key_Or_Index is string)
                return GetFromKey(Key_Or_Index);
            else
                return GetFromIndex(Key_Or_Index);
        }
        /// <summary>
        /// Looks up the stored value for the key, then returns the last list position holding an
        /// equal value, or -1 if the key is absent.
        /// </summary>
        int GetFromKey(object key)
        {
            var mKeyStr = "";
            if (key is string)
            {
                mKeyStr = key.ToString();
                if (keyData.ContainsKey(mKeyStr) )
                {
                    // Because the list is searched by value, two items that compare equal give the
                    // position of the later one.
                    return listData.LastIndexOf( keyData[mKeyStr]);
                }
            }
            return -1;
        }
        /// <summary>
        /// Ints pass through unchanged, and types that Int32Converter accepts are converted. Other
        /// values that are not strings, non-zero chars or char arrays are coerced with
        /// Convert.ToInt32. Strings, non-zero chars and char arrays reaching the end give -1.
        /// </summary>
        int GetFromIndex(object Index)
        {
            if (Index is int)
                return (int)Index;

            System.ComponentModel.Int32Converter conv = new System.ComponentModel.Int32Converter();
            if (conv.CanConvertFrom(Index.GetType()))
            {
                return (int)conv.ConvertFrom(Index);
            }
            // Deal with Index Types that are not IConvertable

            if (Index as string == null && (!(Index is char) || (char)Index == '\0') && Index as char[] == null)
            {
                // These three critical exceptions propagate unchanged. Any other conversion
                // failure becomes an ArgumentException.
                try
                {
                    // Force fail if argument is not convertible to integer
                    Utils.ToInt32(Index);
                }
                catch (System.StackOverflowException ex)
                { throw ex; }
                catch (System.OutOfMemoryException ex1)
                { throw ex1; }
                catch (System.Threading.ThreadAbortException ex2)
                { throw ex2; }

                catch
                {
                    throw new ArgumentException( "Argument_InvalidValue1");
                }
                // Argument is offically only integeral type. But some coercing is allowed.
                return Convert.ToInt32(Index);
            }
            return -1;
        }

        /// <summary>
        /// The position maps straight onto listData, so with the one-based placeholder index 1 is
        /// the first added item and index 0 is the default(T) slot.
        /// </summary>
        public T this[int index]
        {
            get { return listData[index]; }
            set { listData[index] = value; }
        }

        /// <summary>
        /// A string is looked up as a key and other values as positions. An int argument binds to
        /// the int indexer instead at compile time.
        /// </summary>
        public T this[object Index_Or_Key]
        {
            get {
                int mTmpIndex = GetIndex(Index_Or_Key);
                if (mTmpIndex == -1)
                {
                    throw new IndexOutOfRangeException("Index of array was out of range, or key not found");
                }
                return listData[mTmpIndex];
            }
            set {
                int mTmpIndex = GetIndex(Index_Or_Key);
                if (mTmpIndex == -1)
                {
                    throw new IndexOutOfRangeException("Index of array was out of range, or key not found");
                }
                listData[mTmpIndex] = value;
            }
        }
    }
}
