using System;

namespace FrequencyPlanner
{
	/// <summary>
	/// Free-run plans.
	/// </summary>
	public class FrequencyPlanFreeRun
	{
		public static double MAXIMUM_FOUT_ERROR_PPM = 1;
		public static long MINIMUM_F3_LIMIT_HZ = 16000;

		/// <summary>
		/// XA-XB bands; the values are the RATE_REG codes.
		/// </summary>
		public enum XAXBFreqBandType
		{
			BAND_55_66MHz = 4,
			BAND_37_41MHz = 5,
			BAND_109_125MHz = 6
		}

		public FrequencyPlanListFreeRun GetFrequencyPlans(double xaxbHz, double fin, long num, long den, bool flag = false)
		{
			return new FrequencyPlanListFreeRun();
		}

		public FrequencyPlanListFreeRun GetFrequencyPlansInexact(double xaxbHz, double fin, long num, long den, bool flag)
		{
			return new FrequencyPlanListFreeRun();
		}

		public FrequencyPlanListFreeRun GetFrequencyPlansXAXBRange(XAXBFreqBandType band, double fin, long num, long den)
		{
			return new FrequencyPlanListFreeRun();
		}

		public FrequencyPlanListFreeRun GetFrequencyPlansXAXBRangeInexact(XAXBFreqBandType band, double fin, long num, long den)
		{
			return new FrequencyPlanListFreeRun();
		}

		public FrequencyPlanListFreeRun SelectPlansByLetter(FrequencyPlanListFreeRun list, string letter, bool vcoManagement)
		{
			return list;
		}
	}
}
