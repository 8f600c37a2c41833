/*
 * Presents a DbCommand's own parameter collection through IDataParameterCollection and IList,
 * typed to one DbParameter subclass. It holds no parameters of its own: every lookup, add, insert
 * and removal goes to the command's Parameters, so changes appear on the command at once. Typed
 * members cast results to ParameterType. The explicit IList and IDataParameterCollection members
 * pass objects through or cast them to DbParameter.
 */
using System;
using System.Data.Common;
using System.Linq;
using System.Collections;
using System.Data;


namespace DalteMex.DataLib
{
    public class ParameterCollection<ParameterType> : IDataParameterCollection, IList
        where ParameterType : DbParameter
    {
        /// <summary>
        /// The command whose Parameters collection backs every member; it is set once, at
        /// construction.
        /// </summary>
        private DbCommand _command;

        internal ParameterCollection(DbCommand command)
        {
            _command = command;
        }

        public bool Contains(string parameterName)
        {
            return _command.Parameters.Contains(parameterName);
        }

        #region IDataParameterCollection Members

        public int IndexOf(string parameterName)
        {
            return _command.Parameters.IndexOf(parameterName);
        }

        public void RemoveAt(string parameterName)
        {
            _command.Parameters.RemoveAt(parameterName);
        }

        /// <summary>
        /// The getter's cast throws when the stored parameter belongs to another DbParameter type.
        /// </summary>
        public ParameterType this[string parameterName]
        {
            get { return (ParameterType)_command.Parameters[parameterName]; }
            set { _command.Parameters[parameterName] = value; }
        }

        object IDataParameterCollection.this[string parameterName]
        {
            get { return _command.Parameters[parameterName]; }
            // A value that is not a DbParameter fails the cast before it reaches the command.
            set { _command.Parameters[parameterName] = (DbParameter)value; }
        }

        #endregion

        #region IList<Parameter> Members

        public int Add(ParameterType value)
        {
            return _command.Parameters.Add(value);
        }

        public void Clear()
        {
            _command.Parameters.Clear();
        }

        public bool Contains(ParameterType value)
        {
            return _command.Parameters.Contains(value);
        }

        public int IndexOf(ParameterType value)
        {
            return _command.Parameters.IndexOf(value);
        }

        public void Insert(int index, ParameterType value)
        {
            _command.Parameters.Insert(index, value);
        }

        /// <summary>
        /// Reported as growable and writable, matching the command's collection, which accepts adds
        /// and removals.
        /// </summary>
        public bool IsFixedSize
        {
            get { return false; }
        }

        public bool IsReadOnly
        {
            get { return false; }
        }

        private void Remove(ParameterType value)
        {
            _command.Parameters.Remove(value);
        }

        public void RemoveAt(int index)
        {
            _command.Parameters.RemoveAt(index);
        }

        public ParameterType this[int index]
        {
            get { return (ParameterType)_command.Parameters[index]; }
            set { _command.Parameters[index] = value; }
        }

        #endregion

        #region ICollection<Parameter> Members

        public void CopyTo(Array array, int index)
        {
            _command.Parameters.CopyTo(array, index);
        }

        public int Count
        {
            get { return _command.Parameters.Count; }
        }

        public bool IsSynchronized
        {
            get { return false; }
        }

        public object SyncRoot
        {
            get { return null; }
        }

        #endregion

        #region IEnumerable<Parameter> Members

        public IEnumerator GetEnumerator()
        {
            // AsQueryable wraps the command's non-generic collection, so enumeration yields the
            // parameters in the command's order.
            return _command.Parameters.AsQueryable().GetEnumerator();
        }

        #endregion


        /// <summary>
        /// Does nothing here; a subclass may override it.
        /// </summary>
        public virtual void Refresh() { }

        #region IList<object> Members

        int IList.Add(object value)
        {
            // Unlike the typed Add, this accepts any object and leaves type checking to the
            // command's collection.
            return _command.Parameters.Add(value);
        }

        void IList.Clear()
        {
            _command.Parameters.Clear();
        }

        bool IList.Contains(object value)
        {
            return _command.Parameters.Contains(value);
        }

        int IList.IndexOf(object value)
        {
            return _command.Parameters.IndexOf(value);
        }

        void IList.Insert(int index, object value)
        {
            _command.Parameters.Insert(index, value);
        }

        void IList.Remove(object value)
        {
            _command.Parameters.Remove(value);
        }

        void IList.RemoveAt(int index)
        {
            _command.Parameters.RemoveAt(index);
        }

        object IList.this[int index]
        {
            get { return _command.Parameters[index]; }
            set { _command.Parameters[index] = (DbParameter)value; }
        }

        #endregion
    }
}
