/*
 * Converts a path on a mapped network drive to its UNC form through the Windows networking
 * function WNetGetUniversalName, and returns an empty string when the call fails. Two imports of
 * the function are declared: one fills a marshaled structure, and the other writes into a raw
 * buffer.
 */
using System;
using System.Runtime.InteropServices;

namespace MigrationSupport.UI
{
	internal class NativeMethods
	{
		// error codes
		protected const int NO_ERROR = 0;
		protected const int ERROR_MORE_DATA = 234;
		protected const int ERROR_NOT_CONNECTED = 2250;

		protected const int UNIVERSAL_NAME_INFO_LEVEL = 0x00000001;


		[DllImport("mpr.dll", CharSet = CharSet.Auto)]
		private static extern int WNetGetUniversalName(
			string lpLocalPath,
			[MarshalAs(UnmanagedType.U4)] int dwInfoLevel,
			ref   UNIVERSAL_NAME_INFO lpBuffer,
			[MarshalAs(UnmanagedType.U4)] ref int lpBufferSize);

		[DllImport("mpr", CharSet = CharSet.Auto)]
		protected static extern int WNetGetUniversalName(
			string lpLocalPath,
			int dwInfoLevel,
			IntPtr lpBuffer,
			ref int lpBufferSize);

		[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto)]
		private struct UNIVERSAL_NAME_INFO
		{
			[MarshalAs(UnmanagedType.LPTStr)]
			public string lpUniversalName;
		}

		public static string GetUNCPath(string mappedDrive)
		{
			UNIVERSAL_NAME_INFO objUNCData = new UNIVERSAL_NAME_INFO();
			string ret;

			// buffer size
			int buffSize;
			buffSize = Marshal.SizeOf(objUNCData);

			// The first attempt passes a buffer only the size of the structure; when the name does
			// not fit, the call returns ERROR_MORE_DATA and sets buffSize to the size needed.
			var nRet = WNetGetUniversalName(mappedDrive, UNIVERSAL_NAME_INFO_LEVEL, ref objUNCData, ref buffSize);

			if (ERROR_MORE_DATA == nRet)
			{
				// Retries into unmanaged memory of the reported size and copies the result back
				// into the structure; the memory is freed even if marshaling throws.
				var pMem = Marshal.AllocHGlobal(buffSize);
				try
				{
					nRet = WNetGetUniversalName(mappedDrive, UNIVERSAL_NAME_INFO_LEVEL, pMem, ref buffSize);
					if (NO_ERROR == nRet)
					{
						objUNCData = (UNIVERSAL_NAME_INFO)Marshal.PtrToStructure(pMem, typeof(UNIVERSAL_NAME_INFO));
					}
				}
				finally
				{
					Marshal.FreeHGlobal(pMem);
				}
			}

			{
				var withBlock = nRet;
				// Only NO_ERROR yields a path; not connected and every other code return an empty
				// string.
				if (NO_ERROR == withBlock)
				{
					ret = objUNCData.lpUniversalName;
				}
				else if (ERROR_NOT_CONNECTED == withBlock)
				{
					ret = string.Empty;
				}
				else
				{
					// error
					ret = string.Empty;
				}
			}
			return ret;
		}
	}
}
