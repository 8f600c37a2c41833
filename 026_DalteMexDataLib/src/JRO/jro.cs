using System;
using System.Runtime.InteropServices;

namespace JRO
{
	// The Jet replication engine that MdbCompactDatabase calls: only CompactDatabase. JRO is a
	// Windows COM library, so it works only on Windows.

	[ComImport, Guid("9F63D980-FF25-11D1-BB6F-00C04FAE22DA"), CoClass(typeof(JetEngineClass))]
	public interface JetEngine
	{
		void CompactDatabase([In, MarshalAs(UnmanagedType.BStr)] string SourceConnection, [In, MarshalAs(UnmanagedType.BStr)] string DestConnection);
	}

	[ComImport, Guid("DE88C160-FF2C-11D1-BB6F-00C04FAE22DA")]
	public class JetEngineClass
	{
	}
}
