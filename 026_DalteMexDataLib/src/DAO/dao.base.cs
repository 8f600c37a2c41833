/*
 * Declares embedded COM interface types for DAO. Each one is tied by its Guid attribute to a DAO
 * interface, and TypeIdentifier marks it as type-equivalent to that interface in other assemblies.
 * The inheritance follows DAO's own: _Workspace, _Database, _TableDef, _Field and _Property derive
 * from _DAO, so each of them exposes Properties, while Databases and _DynaCollection extend
 * _Collection.
 */
using System;
using System.Runtime.InteropServices;

namespace DAO
{
	// The DAO interfaces that the embedded copies in dao.cs name as bases or that DBDAO calls,
	// in the same embedded form: only the members called here. DAO is a Windows COM library, so
	// these work only on Windows.

	[ComImport, Guid("0000000A-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _DAO
	{
		/// <summary>
		/// Declared once here, so every interface derived from _DAO exposes its property
		/// collection.
		/// </summary>
		Properties Properties { [return: MarshalAs(UnmanagedType.Interface)] get; }
	}

	/// <summary>
	/// An empty base that the collection interfaces derive from.
	/// </summary>
	[ComImport, Guid("000000A0-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Collection
	{
	}

	[ComImport, Guid("000000A2-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _DynaCollection : _Collection
	{
	}

	/// <summary>
	/// DBEngine adds nothing, so code holding a DBEngine calls the members it inherits from
	/// _DBEngine.
	/// </summary>
	[ComImport, Guid("00000021-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface DBEngine : _DBEngine
	{
	}

	[ComImport, Guid("00000039-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Workspace : _DAO
	{
	}

	[ComImport, Guid("00000073-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface Databases : _Collection
	{
	}

	[ComImport, Guid("00000071-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Database : _DAO
	{
		/// <summary>
		/// TableDefs gives the table definitions of an open database and is read before Close is
		/// called.
		/// </summary>
		TableDefs TableDefs { [return: MarshalAs(UnmanagedType.Interface)] get; }

		void Close();
	}

	[ComImport, Guid("00000049-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _TableDef : _DAO
	{
		Fields Fields { [return: MarshalAs(UnmanagedType.Interface)] get; }

		string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

		/// <summary>
		/// All four arguments are optional VARIANTs; when a C# caller omits one, Type.Missing is
		/// passed rather than null.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		_Property CreateProperty([In, Optional, MarshalAs(UnmanagedType.Struct)] object Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value, [In, Optional, MarshalAs(UnmanagedType.Struct)] object DDL);
	}

	/// <summary>
	/// TableDef has the same Guid as _TableDef, so both names refer to one COM interface.
	/// </summary>
	[ComImport, Guid("00000049-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface TableDef : _TableDef
	{
	}

	[ComImport, Guid("00000051-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Field : _DAO
	{
		string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

		[return: MarshalAs(UnmanagedType.Interface)]
		_Property CreateProperty([In, Optional, MarshalAs(UnmanagedType.Struct)] object Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Value, [In, Optional, MarshalAs(UnmanagedType.Struct)] object DDL);
	}

	/// <summary>
	/// Field and _Field share a Guid in the same way as TableDef and _TableDef.
	/// </summary>
	[ComImport, Guid("00000051-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface Field : _Field
	{
	}

	[ComImport, Guid("00000027-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Property : _DAO
	{
		/// <summary>
		/// Value is a VARIANT, so one property can hold text, a number, a date or a boolean.
		/// </summary>
		object Value { [return: MarshalAs(UnmanagedType.Struct)] get; [param: In, MarshalAs(UnmanagedType.Struct)] set; }

		string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
	}

	// DBDAO walks Containers and Documents through these names.
	[ComImport, Guid("00000091-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Container : Container
	{
	}

	/// <summary>
	/// As with _Container, here the underscore name derives from the plain one.
	/// </summary>
	[ComImport, Guid("00000099-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Document : Document
	{
	}
}
