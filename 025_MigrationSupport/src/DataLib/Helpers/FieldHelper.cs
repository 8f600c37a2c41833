/*
 * Gives name and value access to one column of a data reader by ordinal, reading from the reader
 * on each access so the value follows whatever row the reader is on.
 */
using System;
using System.Data.Common;

namespace MigrationSupport.DataLib.Helpers
{
    public class FieldHelper
    {
        private int _ordinal;
        private DbDataReader _reader = null;

        internal FieldHelper(DbDataReader reader, int ordinal)
        {
            _reader = reader;
            _ordinal = ordinal;
        }
        // Properties
        public string Name
        {
            get
            {
                return _reader.GetName(_ordinal);
            }
        }

        public object Value
        {
            get
            {
                object obj0 = _reader[_ordinal];
                // Database nulls are returned as C# null rather than DBNull.Value.
                bool b = obj0 is System.DBNull;
                object ret;
                if (b)
                {
                    ret = null;
                }
                else
                {
                    ret = obj0;
                }
                return ret;
            }
        }
    }
}
