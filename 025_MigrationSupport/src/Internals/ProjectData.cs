using System;

namespace MigrationSupport.Internals
{
	/// <summary>
	/// Per-thread state of the VB6 runtime functions: the seed that Rnd and Randomize carry from
	/// call to call.
	/// </summary>
	public sealed class ProjectData
	{
		[ThreadStatic]
		private static ProjectData _projectData;

		/// <summary>
		/// VB6 starts every program with the seed &amp;H50000, so an unseeded Rnd repeats its sequence.
		/// </summary>
		internal int m_rndSeed = 0x50000;

		public static ProjectData GetProjectData()
		{
			return _projectData ?? (_projectData = new ProjectData());
		}
	}
}
