/*
 * Gives a DataColumn the DAO field names: Type, Size and Name read DataType, MaxLength and
 * ColumnName. AllowZeroLength reads and writes AllowDBNull directly. Required keeps its own flag
 * and sets AllowDBNull to the opposite, so a later AllowZeroLength change leaves Required
 * reporting its old value.
 */
using System.Data;

namespace DalteMex.DataLib.SQLClinet.DAO {
    public class Field : DataColumn {
        bool valueRequired;

        #region DAO接口
        public bool AllowZeroLength
        {
            get
            {
                return this.AllowDBNull;
            }
            set
            {
                this.AllowDBNull = value;
            }
        }

        public bool Required
        {
            get
            {
                return this.valueRequired;
            }
            set
            {
                this.valueRequired = value;
                this.AllowDBNull = !value;
            }
        }

        public object Type
        {
            get
            {
                return this.DataType;
            }
        }

        public int Size
        {
            get
            {
                return this.MaxLength;
            }
        }

        public string Name
        {
            get
            {
                return this.ColumnName;
            }
        } 
        #endregion


    }
}
