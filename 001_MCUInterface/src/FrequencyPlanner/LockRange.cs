using System;
using PrecisionClock;

namespace FrequencyPlanner
{
	/// <summary>
	/// Lock range text of a plan.
	/// </summary>
	public class LockRange
	{
		private ChipTypeOption _chipType;

		public LockRange(ChipTypeOption chipType)
		{
			_chipType = chipType;
		}

		public string FindRange(int inputCount, int outputCount, FrequencyPlanValuesM plan)
		{
			return "";
		}

		public string FindRange(FrequencyPlanValuesPin plan)
		{
			return "";
		}

		public string FindRange(FrequencyPlanValuesSi5316 plan)
		{
			return "";
		}
	}
}
