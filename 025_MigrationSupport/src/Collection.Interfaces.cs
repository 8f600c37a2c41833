/*
 * Implements IDictionary<string, T> explicitly on top of keyData, the key-to-value map. Only Add
 * goes through the class's own Add, so the value also lands in listData. Remove, both indexers and
 * enumeration touch keyData alone, so a key removed or set here leaves listData unchanged.
 */
using MigrationSupport;
using System.Collections;
using System.Collections.Generic;

namespace MigrationSupport
{
    public partial class Collection<T> : IDictionary<string, T>
    {
        // there is a chance that these interface methods wont be needed,
        // but if something tries to use them we are going to need them

        void IDictionary<string, T>.Add(string key, T value)
        {
            // Reverses the argument order, and the value is appended to the list as well as keyed.
            Add(value, key);
        }

        bool IDictionary<string, T>.TryGetValue(string key, out T value)
        {
            if (ContainsKey(key))
            {
                value = keyData[key];
                return true;
            }
            else
            {
                value = default(T);
                return false;
            }
        }

        ICollection<T> IDictionary<string, T>.Values
        {
            // Contains only keyed values; unkeyed items added to the list do not appear.
            get { return keyData.Values; }
        }

        /// <summary>
        /// Reads or writes keyData only. A missing key throws KeyNotFoundException on get, while
        /// set adds or replaces the entry without touching listData.
        /// </summary>
        T this[string key]
        {
            get
            {
                return keyData[key];
            }
            set
            {
                keyData[key] = value;
            }
        }

        bool ICollection<KeyValuePair<string, T>>.IsReadOnly
        {
            get { return false; }
        }

        IEnumerator<KeyValuePair<string, T>> IEnumerable<KeyValuePair<string, T>>.GetEnumerator()
        {
            // Enumerates key/value pairs, unlike the public GetEnumerator, which walks the list.
            return keyData.GetEnumerator();
        }

        /// <summary>
        /// Publicly visible variant of TryGetValue that returns the value as object, boxing value
        /// types.
        /// </summary>
        public bool TryGetValue(string key, out object value)
        {
            if (ContainsKey(key))
            {
                value = keyData[key];
                return true;
            }
            else
            {
                T dummy;
                dummy = default(T);
                value = dummy;
                return false;
            }
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return keyData.GetEnumerator();
        }

        ICollection<string> IDictionary<string, T>.Keys
        {
            get { return keyData.Keys; }
        }

        bool IDictionary<string, T>.Remove(string key)
        {
            // Drops only the key mapping; the value stays in listData and still counts in Count.
            return keyData.Remove(key);
        }

        T IDictionary<string, T>.this[string key]
        {
            get
            {
                return keyData[key];
            }
            set
            {
                keyData[key] = value;
            }
        }
    }
}
