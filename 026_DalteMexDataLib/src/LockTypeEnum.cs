namespace DalteMex.DataLib
{
	/// <summary>
	/// Specifies the type of lock placed on records during editing.
	/// </summary>
	public enum LockTypeEnum
	{
		/// <summary>
		/// -1 means unspecified, and the default 0 matches no member.
		/// </summary>
		adLockUnspecified = -1,
		adLockReadOnly = 1,
		adLockPessimistic = 2,
		adLockOptimistic = 3,
		adLockBatchOptimistic = 4,
	}
}
