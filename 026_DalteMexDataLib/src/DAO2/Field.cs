/*
 * Holds per-column settings for a field, layered on DAO.Field: flags for required and zero-length
 * values, a size, a read-only type, and a DataRow of column details from which the name is read.
 */
using System;
using System.Data;
using DalteMex.DataLib.DAO;

namespace DalteMex.DataLib.DAO2 {
    public class Field : DAO.Field {
        private bool valueRequired = false;
        private bool allowNull = false;
        private object dType;
        private int fSize;
        private string colName;
        private DataRow colDetail;

        /// <summary>
        /// Backed by the same flag that the Required setter writes.
        /// </summary>
        public bool AllowZeroLength {
            get {
                return this.allowNull;
            }
            set {
                this.allowNull = value;
            }
        }

        /// <summary>
        /// Setting Required, to true or false, also clears AllowZeroLength, so set AllowZeroLength
        /// after Required when both are wanted.
        /// </summary>
        public bool Required {
            get {
                return this.valueRequired;
            }
            set {
                this.valueRequired = value;
                //override
                this.allowNull = false;
            }
        }

        public object Type {
            get {
                return this.dType;
            }
            /* Type setting is restricted to current data type. */
        }

        public int Size {
            get {
                return this.fSize;
            }
            set {
                this.fSize = value;
            }
        }

        /// <summary>
        /// The name is read from the COLUMN_NAME entry of ColDetail, not from the value last
        /// assigned here, so ColDetail must be set before reading it.
        /// </summary>
        public string Name {
            get {
                return this.colDetail["COLUMN_NAME"].ToString();
            }
            set {
                this.colName = value;
            }
        }

        public DataRow ColDetail {
            get {
                return this.colDetail;
            }
            set {
                this.colDetail = value;
            }
        }

    }
}
