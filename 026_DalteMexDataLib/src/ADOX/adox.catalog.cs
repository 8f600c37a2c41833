using System;
using System.Runtime.InteropServices;

namespace ADOX
{
	// The ADOX interfaces that DB's link-table helpers call and adox.cs lacks, in the same
	// embedded form: only the members called here. ADOX is a Windows COM library, so these
	// work only on Windows.

	[ComImport, Guid("00000512-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface _Collection
	{
	}

	[ComImport, Guid("00000603-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface Catalog
	{
		object ActiveConnection { [return: MarshalAs(UnmanagedType.Struct)] get; [param: In, MarshalAs(UnmanagedType.Struct)] set; }

		Tables Tables { [return: MarshalAs(UnmanagedType.Interface)] get; }
	}

	[ComImport, Guid("00000610-0000-0010-8000-00AA006D2EA4"), TypeIdentifier]
	public interface Table
	{
		string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

		Catalog ParentCatalog { [return: MarshalAs(UnmanagedType.Interface)] get; [param: In, MarshalAs(UnmanagedType.Interface)] set; }

		Properties Properties { [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
}
