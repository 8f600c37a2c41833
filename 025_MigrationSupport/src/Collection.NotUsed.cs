using System;
using System.Collections;
using System.Collections.Generic;

namespace MigrationSupport
{
    public partial class Collection<T>: IDictCollection
    {
        // when migrating code it is often possible to partially migrate the code and use the old  VB's enumerator
        // references to Collections, and This should work without modifying any other code,.
        // these missing methods were added to help use old VB Enumerator references and not break the Enumerator interface defined by the IDictionary interface

        #region UnimplementedMethods
        public void Add(KeyValuePair<string, T> item)
        {
            // Writes only to the key map, so the item is not reachable by position, and a
            // duplicate key throws.
            keyData.Add(item.Key, item.Value);
        }

        public bool Contains(KeyValuePair<string, T> item)
        {
            return ((ICollection<KeyValuePair<string, T>>)keyData).Contains(item);
        }

        public void CopyTo(KeyValuePair<string, T>[] array, int arrayIndex)
        {
            ((ICollection<KeyValuePair<string, T>>)keyData).CopyTo(array, arrayIndex);
        }

        public bool Remove(KeyValuePair<string, T> item)
        {
           // Removes the pair only when key and value both match, and leaves the list untouched.
           return ((ICollection<KeyValuePair<string, T>>)keyData).Remove(item);
        }

        object IDictCollection.this[string key]
        {
            get
            {
                return keyData[key];
            }
            set
            {
                // The cast throws InvalidCastException when value is not a T.
                keyData[key] = (T)value;
            }
        }
        #endregion
    }
}
