/*
 * Declares ADOX COM interfaces as embedded interop types, each matched to its COM counterpart by
 * Guid, so table and property collections can be called without a separate interop assembly.
 */
using System;
using System.Runtime.InteropServices;
using System.Reflection;

namespace ADOX
{
	[ComImportAttribute()]
	[DefaultMember("Item")]
	[Guid("00000611-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface Tables: _Collection
	{
		
		[DispId(1610809345)]
		void Append([In, MarshalAs(UnmanagedType.Struct)] Object Item);
		
		[DispId(1610809346)]
		void Delete([In, MarshalAs(UnmanagedType.Struct)] Object Item);
	}

	[ComImportAttribute()]
	[Guid("00000503-0000-0010-8000-00AA006D2EA4")]
	[DefaultMember("Value")]
	[TypeIdentifier()]
	public interface Property
	{
		/// <summary>
		/// DispId 0 makes Value the default member, so an unnamed access to a property on the COM
		/// side reads or writes it.
		/// </summary>
		[DispId(0)]
		object Value
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Struct)] get;
			[DispId(0)][param: In, MarshalAs(UnmanagedType.Struct)] set;
		}
	}
	[ComImportAttribute()]
	[Guid("00000504-0000-0010-8000-00AA006D2EA4")]
	[TypeIdentifier()]
	public interface Properties: _Collection
	{
		[DispId(0)]
		Property this[[In, MarshalAs(UnmanagedType.Struct)] Object Item]
		{
			[DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get;
		}
	}
}
