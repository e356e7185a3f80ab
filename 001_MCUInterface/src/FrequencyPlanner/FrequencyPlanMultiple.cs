using System;

namespace FrequencyPlanner
{
	/// <summary>
	/// Exact plans for several inputs and outputs.
	/// </summary>
	public class FrequencyPlanMultiple
	{
		public int N1_MAX_FIND = 10000;
		public int N2_MAX_FIND = 100;

		public FrequencyPlanListM FindDividers(double fin, long num, long den, bool useNarrowband, bool useFsync, RatioList inRatios, RatioList outRatios)
		{
			return new FrequencyPlanListM();
		}
	}
}
