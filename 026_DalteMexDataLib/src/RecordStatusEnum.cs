using System;

namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies the status of a record with respect to batch updates or other bulk operations.
	/// </summary>
	[Flags]
	public enum RecordStatusEnum
	{
		/// <summary>
		/// Bits combine, for example adRecModified | adRecConcurrencyViolation = 2050; adRecOK is
		/// 0, so HasFlag(adRecOK) is always true.
		/// </summary>
		adRecOK = 0,
		adRecNew = 1,
		adRecModified = 2,
		adRecDeleted = 4,
		adRecUnmodified = 8,
		adRecInvalid = 16,
		adRecMultipleChanges = 64,
		adRecPendingChanges = 128,
		adRecCanceled = 256,
		adRecCantRelease = 1024,
		adRecConcurrencyViolation = 2048,
		adRecIntegrityViolation = 4096,
		adRecMaxChangesExceeded = 8192,
		adRecObjectOpen = 16384,
		adRecOutOfMemory = 32768,
		adRecPermissionDenied = 65536,
		adRecSchemaViolation = 131072,
		adRecDBDeleted = 262144,
	}
}
