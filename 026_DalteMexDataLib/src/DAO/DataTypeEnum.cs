namespace DalteMex.DataLib.DAO
{
	/// <summary>
	/// Members are listed alphabetically, not by value. Values run from 1 to 23, with 13 and 14
	/// unused, and from 101 to 109 for the attachment and complex types. No member is 0, so
	/// default(DataTypeEnum) matches no type. dbDecimal (20) and dbNumeric (19) are distinct
	/// values, so code that switches on this type must handle both. SQLClinet.DAO declares a
	/// separate type with the same name and values, so casting one to the other through int keeps
	/// the member.
	/// </summary>
	public enum DataTypeEnum
	{
		/// <summary>
		/// An attached file 
		/// </summary>
		dbAttachment = 101, // 0x00000065

		/// <summary>
		/// An 8-byte signed integer (default)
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
		/// A 1-byte unsigned integer between 0 and 255
		/// </summary>
		dbByte = 2, // 0x00000002

		/// <summary>
		/// A fixed-length string containing 8-bit Latin (ANSI) character data.
		/// </summary>
		dbChar = 18, // 0x00000012

		/// <summary>
		/// A Byte field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexByte = 102, // 0x00000066

		/// <summary>
		/// A Decimal field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexDecimal = 108, // 0x0000006C

		/// <summary>
		/// A Double field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexDouble = 106, // 0x0000006A

		/// <summary>
		/// A GUID field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexGUID = 107, // 0x0000006B

		/// <summary>
		/// An Integer field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexInteger = 103, // 0x00000067

		/// <summary>
		/// A Long field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexLong = 104, // 0x00000068

		/// <summary>
		/// A Single field in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexSingle = 105, // 0x00000069

		/// <summary>
		/// A field of multi-value, multi-line data in a linked table (Microsoft Access format only)
		/// </summary>
		dbComplexText = 109, // 0x0000006D

		/// <summary>
		/// A currency value. 
		/// </summary>
		dbCurrency = 5, // 0x00000005

		/// <summary>
		/// Date or Time (Microsoft Access format only) 
		/// </summary>
		dbDate = 8, // 0x00000008

		/// <summary>
		/// SQL-only data type. Equivalent to DAO dbNumeric. 
		/// </summary>
		dbDecimal = 20, // 0x00000014

		/// <summary>
		/// A double-precision floating-point value (default)
		/// </summary>
		dbDouble = 7, // 0x00000007

		/// <summary>
		/// A floating point value of IEEE double precision (64 bits / 8 bytes) stored as a string value with up to 17 decimal digits of precision.
		/// </summary>
		dbFloat = 21, // 0x00000015

		/// <summary>
		/// ODBC direct only (equivalent to ADO adGUID)
		/// </summary>
		dbGUID = 15, // 0x0000000F

		/// <summary>
		/// A 2-byte signed integer
		/// </summary>
		dbInteger = 3, // 0x00000003

		/// <summary>
		///  A 4-byte signed integer
		/// </summary>
		dbLong = 4, // 0x00000004

		/// <summary>
		/// Long binary data (for example, an embedded object)
		/// </summary>
		dbLongBinary = 11, // 0x0000000B

		/// <summary>
		///  Long text string (for example, notes or descriptions)
		/// </summary>
		dbMemo = 12, // 0x0000000C

		/// <summary>
		/// A numeric value (SQL-only data type) 
		/// </summary>
		dbNumeric = 19, // 0x00000013

		/// <summary>
		/// A single-precision floating-point value
		/// </summary>
		dbSingle = 6, // 0x00000006

		/// <summary>
		/// A text string
		/// </summary>
		dbText = 10, // 0x0000000A

		/// <summary>
		/// SQL only (equivalent to ADO adDBTime)
		/// </summary>
		dbTime = 22, // 0x00000016

		/// <summary>
		/// SQL only (equivalent to ADO adDBTimeStamp)
		/// </summary>
		dbTimeStamp = 23, // 0x00000017

		/// <summary>
		/// SQL Only
		/// </summary>
		dbVarBinary = 17, // 0x00000011
	}
}
