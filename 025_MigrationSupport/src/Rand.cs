using System;
using System.Runtime;
using MigrationSupport.Internals;

namespace MigrationSupport
{
	public static class Rand
	{
        private static float GetTimer() {
			float ret;
			DateTime now = DateTime.Now;
			// Seconds since midnight with a millisecond fraction, e.g. 13:05:07.250 gives 785 * 60
			// + 7.25 = 47107.25.
			ret = (float)((((60 * now.Hour + now.Minute) * 60) + now.Second) + (now.Millisecond / 1000.0));
			return ret;
        }

        /// <summary>
        /// Initializes the Rnd function, using a random seed based on the current system timer value.
        /// </summary>
        public static void Randomize()
        {
            ProjectData _projectData = ProjectData.GetProjectData();
			float Number = GetTimer();
			int numSeed = _projectData.m_rndSeed;
			int num = BitConverter.ToInt32(BitConverter.GetBytes(Number), 0);
			// Folds the high 16 bits into the low 16 and moves the result to bits 8 to 23. The
			// mask -16776961 (0xFF0000FF) keeps the old seed's other bits.
			num = (((num & 0xffff) ^ (num >> 0x10)) << 8);
			numSeed = (numSeed & -16776961) | num;
			_projectData.m_rndSeed = numSeed;
        }

        /// <summary>
        /// Initializes the Rnd function, passing a precalculated seed value.
        /// </summary>
        /// <param name="Number">The precalculated seed value.</param>
		public static void Randomize(double Number)
		{
			int num;
			ProjectData _projectData = ProjectData.GetProjectData();
			int numSeed = _projectData.m_rndSeed;
			if (BitConverter.IsLittleEndian)
			{
				// Both branches read the high-order four bytes of the double.
				num = BitConverter.ToInt32(BitConverter.GetBytes(Number), 4);
			}
			else
			{
				num = BitConverter.ToInt32(BitConverter.GetBytes(Number), 0);
			}
			num = (((num & 0xffff) ^ (num >> 0x10)) << 8);
			numSeed = (numSeed & -16776961) | num;
			_projectData.m_rndSeed = numSeed;
		}

        /// <summary>
        /// Returns a random number less than 1 and greater than or equal to 0.
        /// </summary>
        /// <returns>A random number</returns>
        [TargetedPatchingOptOut("Performance critical to inline this type of method across NGen image boundaries")]
		public static float Rnd()
		{
			return Rnd(1f);
		}

        /// <summary>
        /// A positive Number advances the 24-bit generator, zero repeats the last value, and a
        /// negative one reseeds from the float's bits first. Dividing by 16777220, just above 2^24,
        /// keeps results below 1.
        /// </summary>
        public static float Rnd(float Number)
		{
			ProjectData _projectData = ProjectData.GetProjectData();
			int numSeed = _projectData.m_rndSeed;
			long num;
			if (Number != 0.0)
			{
				if (Number < 0.0)
				{
					num = BitConverter.ToInt32(BitConverter.GetBytes(Number), 0);
					num &= 0xffffffff;
					// + binds tighter than &, so the whole sum is masked to 24 bits.
					numSeed = (int)(num + (num >> 0x18) & 0xffffffL);
				}
				numSeed = (int)((long)numSeed * 0x43fd43fdL + 0xc39ec3L & 0xffffffL);
			}
			_projectData.m_rndSeed = numSeed;
			float rnd = (numSeed) / 1.677722E+07f;
			return rnd;
		}
    }
}
