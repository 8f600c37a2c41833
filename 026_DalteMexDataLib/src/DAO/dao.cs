/*
 * Declares DAO COM types as embedded interop types, each bound to its COM counterpart by Guid or
 * TypeIdentifier name, so the engine can be driven without a DAO interop assembly. Calls flow down
 * a hierarchy: _DBEngine yields Workspaces, a Workspace opens or lists Databases, and a Database
 * exposes TableDefs and Containers, which lead on to Documents. Properties and Fields collections
 * hang off those objects. Only the members declared here can be called through these types, and
 * declaration order and DispIds must stay as they are to line up with the COM interfaces.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;
using System.Reflection;

namespace DAO
{
	/// <summary>
	/// Enum values are sent to COM as these integers, so they must not be renumbered; 13 and 14
	/// have no member here.
	/// </summary>
	[TypeIdentifier("00025e01-0000-0000-c000-000000000046", "DAO.DataTypeEnum")]
	public enum DataTypeEnum
	{
		dbBoolean = 1,
    	dbByte = 2,
    	dbInteger = 3,
    	dbLong = 4,
    	dbCurrency = 5,
    	dbSingle = 6,
    	dbDouble = 7,
    	dbDate = 8,
    	dbBinary = 9,
    	dbText = 10,
    	dbLongBinary = 11,
    	dbMemo = 12,
    	dbGUID = 15,
    	dbBigInt = 16,
    	dbVarBinary = 17,
    	dbChar = 18,
    	dbNumeric = 19,
    	dbDecimal = 20,
    	dbFloat = 21,
    	dbTime = 22,
    	dbTimeStamp = 23,
	};

	[ComImportAttribute()]
	[Guid("00000021-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Workspaces")]
	[TypeIdentifier()]
	public interface _DBEngine: _DAO
	{
		/// <summary>
		/// DispId 0 marks the default member, so indexing the engine object without a member name
		/// goes to Workspaces.
		/// </summary>
		[DispId(0)]
		Workspaces Workspaces
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
		/// <summary>
		/// Option is marked Optional, so C# callers may omit it and interop supplies Type.Missing
		/// in its place.
		/// </summary>
		[DispId(1610809359)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Database CreateDatabase([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string Locale, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Option);
	}

	[ComImportAttribute()]
	[Guid("00000093-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Item")]
	[TypeIdentifier()]
	public interface Containers: _Collection
	{
		/// <summary>
		/// DispId -4 with this marshaler turns the COM enumerator into an IEnumerator, which lets
		/// foreach walk the containers.
		/// </summary>
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
	}

	[ComImportAttribute()]
	[Guid("00000091-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Documents")]
	[TypeIdentifier()]
	public interface Container: _DAO
	{
		[DispId(1610809344)]
		string Name
		{
			[DispId(1610809344)][return: MarshalAs(UnmanagedType.BStr)] get;
		}
		[DispId(1610809345)]
		string Owner
		{
			[DispId(1610809345)][return: MarshalAs(UnmanagedType.BStr)] get;
			[DispId(1610809345)][param: In, MarshalAs(UnmanagedType.BStr)] set;
		}
		[DispId(1610809347)]
		string UserName
		{
			[DispId(1610809347)][return: MarshalAs(UnmanagedType.BStr)] get;
			[DispId(1610809347)][param: In, MarshalAs(UnmanagedType.BStr)] set;
		}
		[DispId(1610809349)]
		int Permissions
		{
			[DispId(1610809349)] get;
			[DispId(1610809349)][param: In] set;
		}
		[DispId(0)]
		Documents Documents
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
	}

	[ComImportAttribute()]
	[Guid("0000003B-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface Workspaces: _DynaCollection
	{
		/// <summary>
		/// Any object passed as the index, such as an int position or a string name, is wrapped as
		/// a VARIANT, and the COM collection decides how to resolve it.
		/// </summary>
		[DispId(0)]
		Workspace this[[In, MarshalAs(UnmanagedType.Struct)] Object Item]
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
	}

	[ComImportAttribute()]
	[Guid("00000039-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Databases")]
	[TypeIdentifier()]
	public interface Workspace: _Workspace
	{
		[DispId(0)]
		Databases Databases
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}

		/// <summary>
		/// Options, ReadOnly and Connect are optional VARIANTs; omitted ones are sent as missing
		/// values.
		/// </summary>
		[DispId(1610809358)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Database OpenDatabase([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Options, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ReadOnly, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Connect);
	}

	[ComImportAttribute()]
	[Guid("00000071-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("TableDefs")]
	[TypeIdentifier()]
	public interface Database: _Database
	{
		[DispId(0)]
		TableDefs TableDefs
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
		[DispId(1610809356)]
		Containers Containers
		{
			[DispId(1610809356)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
		/// <summary>
		/// Close is the only method declared on Database here; TableDefs and Containers are
		/// read-only properties.
		/// </summary>
		[DispId(1610809358)]
		void Close();
	}

	[ComImportAttribute()]
	[Guid("0000004B-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface TableDefs: _DynaCollection
	{
		[DispId(0)]
		TableDef this[[In, MarshalAs(UnmanagedType.Struct)] Object Item]
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
		[DispId(1610743810)]
		void Refresh();
	}

	[ComImportAttribute()]
	[Guid("0000009B-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Item")]
	[TypeIdentifier()]
	public interface Documents: _Collection
	{
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
	}

	[ComImportAttribute()]
	[Guid("00000099-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface Document: _DAO
	{
		[DispId(1610809344)]
		string Name
		{
			[DispId(1610809344)][return: MarshalAs(UnmanagedType.BStr)] get;
		}
	}

	[ComImportAttribute()]
	[Guid("00000027-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Value")]
	[TypeIdentifier()]
	public interface Property: _Property
	{
		/// <summary>
		/// DispId 0 makes Value the default, so reading a Property without a member name yields its
		/// VARIANT converted to object.
		/// </summary>
		[DispId(0)]
		object Value
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Struct)] get;
			[DispId(0)][param: In, MarshalAs(UnmanagedType.Struct)] set;
		}
		[DispId(1610809346)]
		string Name
		{
			[DispId(1610809346)][return: MarshalAs(UnmanagedType.BStr)] get;
			[DispId(1610809346)][param: In, MarshalAs(UnmanagedType.BStr)] set;
		}
	}

	[ComImportAttribute()]
	[Guid("00000029-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface Properties: _DynaCollection
	{
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
		/// <summary>
		/// The argument is marshalled as an IDispatch pointer rather than a VARIANT, unlike the
		/// indexer's argument.
		/// </summary>
		[DispId(1610809344)]
		void Append([In, MarshalAs(UnmanagedType.IDispatch)] Object Object);
		[DispId(0)]
		Property this[[In, MarshalAs(UnmanagedType.Struct)] Object Item]
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
	}

	[ComImportAttribute()]
	[Guid("00000053-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface Fields: _DynaCollection
	{
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// Returns the Field interface of this DAO namespace, not the DalteMex.DataLib.DAO.Field
		/// class, which this namespace does not import.
		/// </summary>
		[DispId(0)]
		Field this[[In, MarshalAs(UnmanagedType.Struct)] Object Item]
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
	}
}
