/*
 * Declares a flags enumeration whose only member, resync updates, is 4.
 */
using System;

namespace DalteMex.DataLib
{
	[Flags]
	public enum ADCPROP_UPDATERESYNC_ENUM
	{
		adResyncUpdates = 4,
	}
}
