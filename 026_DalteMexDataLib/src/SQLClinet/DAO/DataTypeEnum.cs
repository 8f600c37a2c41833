namespace DalteMex.DataLib.SQLClinet.DAO
{
	/// <summary>
	/// Represents the database data types.
	/// </summary>
	public enum DataTypeEnum
	{
		/// <summary>
		/// attached file
		/// </summary>
		dbAttachment = 101, // 0x00000065
		/// <summary>
		/// 8-byte signed integer (default)
		/// </summary>
		dbBigInt = 16, // 0x00000010
		/// <summary>
		/// Fixed-length binary data 
		/// </summary>
		dbBinary = 9, // 0x00000009
		/// <summary>
		/// Yes/No 
		/// </summary>
		dbBoolean = 1, // 0x00000001
		/// <summary>
		/// 1-byte unsigned integer between 0 and 255
		/// </summary>
		dbByte = 2, // 0x00000002
		/// <summary>
		///  fixed-length string containing 8-bit Latin (ANSI) character data.
		/// </summary>
		dbChar = 18, // 0x00000012
		/// <summary>
		///  Byte field in a linked ODBC table (Microsoft Access format only)
		/// </summary>
		dbComplexByte = 102, // 0x00000066
		/// <summary>
		/// Decimal field in a linked ODBC table (Microsoft Access format only)
		/// </summary>
		dbComplexDecimal = 108, // 0x0000006C
		/// <summary>
		/// Double field in a linked ODBC table (Microsoft Access format only)
		/// </summary>
		dbComplexDouble = 106, // 0x0000006A
		/// <summary>
		/// GUID field in a linked ODBC table (Microsoft Access format only)
		/// </summary>
		dbComplexGUID = 107, // 0x0000006B
		/// <summary>
		/// Integer field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexInteger = 103, // 0x00000067
		/// <summary>
		/// Long field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexLong = 104, // 0x00000068
		/// <summary>
		/// Single field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexSingle = 105, // 0x00000069
		/// <summary>
		/// field of multi-value, multi-line data in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexText = 109, // 0x0000006D
		/// <summary>
		/// 8-byte scaled integer
		/// </summary>
		dbCurrency = 5, // 0x00000005
		/// <summary>
		/// (Microsoft Access format only) Date or Time 
		/// </summary>
		dbDate = 8, // 0x00000008
		/// <summary>
		/// SQL-only data type. Equivalent to dbNumeric.
		/// </summary>
		dbDecimal = 20, // 0x00000014
		/// <summary>
		///  double-precision floating-point value (default)
		/// </summary>
		dbDouble = 7, // 0x00000007
		/// <summary>
		/// A floating point value of IEEE double precision ( 64 bits / 8 bytes of length ) stored as a string value with up to 17 decimal digits of precision.
		/// </summary>
		dbFloat = 21, // 0x00000015
		/// <summary>
		/// ODBC direct only (equivalent to ADO adGUID)
		/// </summary>
		dbGUID = 15, // 0x0000000F
		/// <summary>
		/// 2-byte signed integer
		/// </summary>
		dbInteger = 3, // 0x00000003
		/// <summary>
		/// 4-byte signed integer
		/// </summary>
		dbLong = 4, // 0x00000004
		/// <summary>
		/// OLE Object data (for example, an embedded table, or any other data in binary format)
		/// </summary>
		dbLongBinary = 11, // 0x0000000B
		/// <summary>
		/// Long text string (for example, notes or descriptions)
		/// </summary>
		dbMemo = 12, // 0x0000000C
		/// <summary>
		/// Numeric value (SQL-only data type) 
		/// </summary>
		dbNumeric = 19, // 0x00000013
		/// <summary>
		/// single-precision floating-point value
		/// </summary>
		dbSingle = 6, // 0x00000006
		/// <summary>
		///  text string
		/// </summary>
		dbText = 10, // 0x0000000A
		/// <summary>
		///  (SQL only) (equivalent to ADO adDBTime) Time
		/// </summary>
		dbTime = 22, // 0x00000016
		/// <summary>
		/// ( SQL only ) (equivalent to ADO adDBTimeStamp) Date and Time
		/// </summary>
		dbTimeStamp = 23, // 0x00000017
		/// <summary>
		/// (SQL only) Variable-length binary data 
		/// </summary>
		dbVarBinary = 17, // 0x00000011
	}
}
