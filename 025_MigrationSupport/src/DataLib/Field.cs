using System;
using System.Data;
using System.Data.Common;

namespace MigrationSupport.DataLib
{
    /// <summary>
    /// Represents an individual field or column.
    /// </summary>
    public abstract class Field<TDbTypeEnum, TRecordset> : IField, IField<TDbTypeEnum>
        where TDbTypeEnum : struct
        where TRecordset : IRecordset
    {
        #region Private Fields

        #region Private Member(s)

        private int _localOrdinal;

        private TRecordset _localRecordset;

        /// <summary>
        /// Substitute stored when a value for a date column cannot be parsed as a date.
        /// </summary>
        private static readonly DateTime _minDate = new DateTime(1899, 12, 30);

        private int _localStatus;

        private int _localAttributes;

        #endregion

        #region Private Method(s)

        /// <summary>
        /// Best-effort conversion that never throws. If no conversion works, the input comes back
        /// unchanged and the column assignment may reject it.
        /// </summary>
        private object ConvertToType(object obj, Type toType)
        {
            // Fails with a NullReferenceException on null; the Value setter replaces null with
            // DBNull before calling this.
            if (obj.GetType() == toType)
                return obj;

            bool parsedBool;
            // Strings for bool columns accept "true"/"false" first. Any other text is treated as a
            // number, and nonzero means true; for example, "1" becomes true and "0" becomes false.
            if ((obj is string) && toType == typeof(bool))
                if (bool.TryParse(obj as string, out parsedBool))
                    obj = parsedBool;
                else
                    obj = obj.ToVal() != 0;

            if (obj.GetType() == toType)
                return obj;

            try
            {
                // A failed conversion is only written to debug output and leaves obj as it was.
                obj = Convert.ChangeType(obj, toType);
            }
            catch (Exception Ex)
            {
                System.Diagnostics.Debug.WriteLine(Ex.Message);
            }

            if (obj.GetType() == toType)
                return obj;

            // Not a recognized value, return current value.
            return obj;
        }

        private object CleanValue(object val)
        {
            // DBNull and DateTime values for a DateTime column are kept as they are. Other values
            // are round-tripped through their string form, and anything unparsable becomes the
            // substitute date.
            if ((DataType == typeof(DateTime)))
            {
                if (val is DBNull || val is DateTime)
                    return val;
                return DateTime.TryParse(val.ToString(), out DateTime val2) ? val2 : _minDate;
            }
            return val;
        }
        #endregion

        #endregion

        #region Classic Recordset (ADODB.Recordset) Field Class Inner Working
        #region Constructor(s)
        public Field()
        {
        }
        
        internal Field(TRecordset recordset, int ordinal)
        {
            Recordset = recordset;
            Ordinal = ordinal;
        }
        #endregion

        #region Protected Property

        protected TRecordset Recordset
        {
            get { return _localRecordset; }
            set { _localRecordset = value; }
        }
        #endregion

        #region Public Properties
        /// <summary>
        /// Returns the current length of the Field object's retrieved string data value.  
        /// </summary>
        /// <value>Type Integer
        /// <para>ActualSize represents the currently retrieved length of the data in a string field, 
        /// rather than the maximum size of the database column or 
        /// <see cref="DefinedSize">DefinedSize</see> property.  
        /// The <see cref="DefinedSize">DefinedSize</see> property is always greater than or equal to ActualSize.
        /// </para>
        /// </value>
        /// <remarks>
        /// <para>
        /// Most SQL databases can store data longer than the defined column length.  
        /// The ActualSize providers a way to retrieve the value length of the stored data.</para>
        /// </remarks>
        public int ActualSize
        {
            get
            {
                // Returns -1 for any non-string column and 0 for a null string.
                var val = Recordset.GetFieldType(Ordinal);
                if (val == typeof(string))
                {
                    var str = Recordset.GetValue(Ordinal) as string;
                    return str == null ? 0 : str.Length;
                }
                return -1;
            }
        }

        /// <summary>
        /// Returns the CLR type of the Field object's value.
        /// </summary>
        /// <value>System.Type</value>
        /// <remarks>
        /// <para>
        /// The System.Type class can be used to dynamically load a type at runtime and get its metadata. You can use this class to find out about the assembly, module, and type declaration (class, interface, array, value, enumeration, type parameter, generic type definition, or open or closed constructed generic type), as well as the methods, fields, properties, and events of a type, and to invoke the members of a type.
        /// The System.Type object represents type declarations: class types, interface types, array types, value types, enumeration types, type parameters, generic type definitions, and open or closed constructed generic types. To get a Type object, use one of the following:
        /// <para>The <see cref="T:System.Object.GetType" /> method, which returns the run-time type of an object.</para>
        /// The <see cref="M:System.Type.GetType(System.String)" /> method, which searches for a type given its name, with several overloads that provide options for case sensitivity, error handling, loading from a specified assembly, and using a custom type binder.
        /// The <see cref="P:System.GetType" /> property, which gets the type of the current type.
        /// </para>
        /// </remarks>
        public Type DataType
        {
            get { return Recordset.GetFieldType(Ordinal); }
        }

        /// <summary>
        /// Returns the defined size of the Field object.   
        /// </summary>
        /// <value>Integer-typed</value>
        /// <remarks>
        /// <para>The <c>DefinedSize</c> property contains the maximum capability of the underlying database, or defined size, of a field.  
        /// It does not represent currently retrieved data size. 
        /// Contrast <c>DefinedSize</c> to the <see cref="ActualSize">ActualSize</see> property, 
        /// which returns the current size of the data when the contents of a database column are retrieved on the client side.
        /// </para>
        /// </remarks>
        public Int32 DefinedSize
        {
            get
            {
                // Throws if the schema's size cell is DBNull or not a boxed int.
                return (int)Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ColumnSize];
            }
        }

        /// <summary>
        /// Returns the name of the Field object.
        /// </summary>
        /// <value>String</value>
        /// <remarks>The Name property returns the string name of an object. You can use this property with Field, 
        /// Parameter, QueryDef, Container, Document, Index, and TableDef objects.
        /// </remarks>
        public string Name
        {
            get
            {
                return Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.ColumnName].ToString();
            }
        }

        /// <summary>
        /// Indicates the scale of numeric values in the Field object.    
        /// </summary>
        /// <value>Byte</value>
        /// <remarks>Read/write.
        /// <para>The NumericScale property indicates the scale of numeric values in the Field object.  
        /// NumericScale will default to 255 for non-numeric Field objects.  
        /// Numeric scale is the number of digits that may occur to the right of the decimal point.
        /// </para>
        /// </remarks>
        public byte NumericScale
        {
            get
            {
                // Missing or invalid values fall back to the conversion's default and do not
                // throw.
                return Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericScale].ToByteOrDefault();
            }
            set
            {
                // Writes only to the schema table; the column and the stored data are not changed.
                Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericScale] = value;
            }
        }

        /// <summary>
        /// Order the fields were retrieved
        /// </summary>
        public int Ordinal
        {
            get { return _localOrdinal; }
            private set { _localOrdinal = value; }
        }


        /// <summary>
        /// Returns a <c>Field</c> object's original value.
        /// </summary>
        /// <value>Variant</value>
        /// <remarks>OriginalValue is a descriptive constant. Therefore, you cannot write code that assigns OriginalValue to a variable. 
        /// It must be assigned to a <c>Field</c> object property only.  The value of the original value will be equal to the value of the CurrentValue 
        /// for calculated fields.</remarks>
        public object OriginalValue
        {
            get
            {
                // Returns null instead of DBNull for rows with no original version, such as newly
                // added rows.
                if (Recordset.CurrentRow.HasVersion(DataRowVersion.Original))
                    return Recordset.CurrentRow[Ordinal, DataRowVersion.Original];
                return null;
            }
        }

        /// <summary>
        /// Indicates the degree of precision for numeric values in the Field object.  
        /// </summary>
        /// <value>Byte</value>
        /// <remarks>
        /// <para>You can use the precision property to indicate the degree of precision for numeric values returned.  
        /// The default precision property value is zero for non-numeric Field objects.  
        /// This will represent the number of digits that may be used on both sides of the decimal point, as appropriate.
        /// </para>
        /// </remarks>
        public byte Precision
        {
            get
            {
                return Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericPrecision].ToByteOrDefault();
            }
            set
            {
                Recordset.SchemaTable.Rows[Ordinal][SchemaTableColumn.NumericPrecision] = value;
            }
        }

        /// <summary>
        /// Gets or puts the value of an object.
        /// </summary>
        public object Value
        {
            get
            {
                return Recordset.GetValue(Ordinal);
            }
            set
            {
                object val = value;
                // Server-side cursors are read-only, so assigning a value throws before anything
                // is changed.
                if (Recordset.CursorLocation == CursorLocationEnum.adUseServer)
                    throw new Exception("Current Recordset does not support updating.");

                if (val == null)
                    val = System.DBNull.Value;

                // The comparison uses the raw value before cleaning or conversion. Equal values
                // skip the edit, so the row state and the reader refresh are left untouched.
                if (!Recordset.CurrentRow[Ordinal].Equals(val))
                {
                    val = CleanValue(val);
                    val = ConvertToType(val, DataType);
                    Recordset.CurrentRow.BeginEdit();
                    Recordset.CurrentRow[Ordinal] = val;
                    Recordset.CurrentRow.EndEdit();
                    // The reader is rebuilt after every change so that later reads see the new
                    // value.
                    Recordset.RefreshTableDataReader();
                }
            }    
        }

        #endregion

        #region Member Override(s)
        public override string ToString()
        {
            // Throws if Value is null; DBNull renders as an empty string.
            return Name + " - " + Value.ToString();
        }
        #endregion
        #endregion

        #region ADO.NET Field Class Specific Implementaion

        #region Public Properties
        /// <summary>
        /// Gets or sets an enumeration value that indicates the <c>Field</c> object's status.
        /// </summary>
        /// <value>Integer</value>
        /// <remarks>Status can be any sum of the elements of the <see cref="RecordStatusEnum"/> enumeration.</remarks>
        public int Status
        {
            // Stored only on this object; nothing shown derives or checks it.
            get { return _localStatus; }
            set{ _localStatus = value;}
        }

        /// <summary>
        /// Gets or sets a long value that indicates one or more characteristics of a Field object.
        /// </summary>
        /// <value>Integer</value>
        /// <remarks>Attributes can be any sum of the elements of the <see cref="FieldAttributeEnum"/> enumeration.</remarks>
        public int Attributes
        {
            get { return _localAttributes; }
            set { _localAttributes = value; }
        }

        /// <summary>
        /// Indicates the designated Provider type of the Field object
        /// </summary>
        /// <value><typeparamref name="TDbTypeEnum"/> enum</value>
        public abstract TDbTypeEnum ProviderDbType { get; }
        #endregion

        #region Public Methods
        public abstract object GetValueOrDefault();
        #endregion
        #endregion
    }
}
