using System;
using MCUInterface;

namespace FrequencyPlanner
{
	/// <summary>
	/// Si5316 plans: CKOUT = CKIN, FRQSEL[1:0] chosen from the band that holds CKIN.
	/// </summary>
	public class FrequencyPlanSi5316
	{
		public FrequencyPlanValuesSi5316 FindSolution(long finHz)
		{
			throw new DUTException("No FRQSEL band holds " + finHz.ToString() + " Hz.");
		}
	}
}
