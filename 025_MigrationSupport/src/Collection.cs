using System;
using System.Collections.Generic;
using System.Collections;

// VB.NET implement a Collection with a Key
// there is a custom type Collection that implements a dictionary with a List.
// this type is intended to help migrating these VB.NET Collections to C#

namespace MigrationSupport
{
    [Serializable()]
    public partial class Collection<T> : IDictionary<string, T>
    {

        /// <summary>
        /// When true, list slot 0 holds a default(T) placeholder so list positions match one-based
        /// VB indexes.
        /// </summary>
        bool OneBased = true;
        /// <summary>
        /// Keys map to values, not positions, so a key's position is found later by searching the
        /// list for its value.
        /// </summary>
        Dictionary<string, T> keyData = new Dictionary<string, T>();
        List<T> listData = new List<T>();
        public Collection()
        {
            // list index links are 1 based to reflect the Collection 1 based index
            if (OneBased)
                listData.Add(default(T));
        }
        public Dictionary<string, T>.KeyCollection Keys
        {
            get
            {
                return keyData.Keys;
            }
        }

        public int Count
        {
            get
            {

                if (OneBased)
                {
                    // Subtract the placeholder at slot 0; an empty collection still has one list
                    // entry and reports zero.
                    return listData.Count - 1;
                }
                else
                {
                    return listData.Count;
                }
            }
        }

        public void Clear()
        {
            keyData.Clear();
            listData.Clear();
            if (OneBased)
                listData.Add(default(T));
        }

        /// <summary>
        /// Enumerates the list, not the keys, so unkeyed items are included in insertion order.
        /// </summary>
        public List<T>.Enumerator GetEnumerator()
        {
            var res = listData.GetEnumerator();

            if (OneBased)
            {
                // force the first item (null) to be skipped
                res.MoveNext();
            }
               
            return res;
        }

        public bool ContainsKey(string key)
        {
            return keyData.ContainsKey(key);
        }

        public void Add(T value, string key = null, object beforeIndex = null, object afterIndex = null)
        {
            // A null or empty key stores the value only in the list; a duplicate key replaces the
            // stored value instead of throwing.
            if (!string.IsNullOrEmpty(key))
            {
                if (!keyData.ContainsKey(key))
                { keyData.Add(key, value); } keyData[key] = value;
            }
            
            // if no before or after index throw in list
            if (beforeIndex == null && afterIndex == null)
            {
                listData.Add(value);
            }
            else
            {
                var index = -1;
                if (beforeIndex != null)
                    index = GetFromIndex(beforeIndex);
                
                // When both are given, afterIndex wins; inserting at after + 1 puts the value
                // right behind that position, e.g. after 2 goes to list slot 3.
                if (afterIndex != null)
                    index = GetFromIndex(afterIndex) + 1;

                if (index == -1)
                {
                    listData.Add(value);
                }
                else
                {
                    listData.Insert(index,value);
                }

            }
         
        }
        public bool Contains(string key)
        {
            return keyData.ContainsKey(key);
        }
        /// <summary>
        /// The index is a raw list position, so with the placeholder index 1 is the first item.
        /// </summary>
        public void Remove(int index)
        {
            listData.RemoveAt(index);
        }

        public void Remove(string key)
        {
            if (keyData.ContainsKey(key))
            {
                // List.Remove drops the first equal value, which may not be the keyed item when
                // values repeat; the key itself stays in keyData.
                listData.Remove(keyData[key]);
            }
        }
    }
}
