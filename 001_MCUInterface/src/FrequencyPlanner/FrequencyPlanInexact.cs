using System;

namespace FrequencyPlanner
{
	/// <summary>
	/// Plans CKIN1 to CKOUT1 = fin x num / den, exactly or within MAXIMUM_FOUT_ERROR_PPM.
	/// </summary>
	public class FrequencyPlanInexact
	{
		public static long MINIMUM_F3_LIMIT_HZ = 16000;
		public static double MAXIMUM_FOUT_ERROR_PPM = 1;
		public const double CROSS_OVER_FREQ_HZ = 1e6;

		public FrequencyPlanListInexact GetFrequencyPlans(double fin, long num, long den)
		{
			return new FrequencyPlanListInexact();
		}

		public FrequencyPlanListInexact GetUniqueFoscValues(FrequencyPlanListInexact list)
		{
			return list;
		}

		public static FrequencyPlanValuesM[] RunApolloFindDividers(double fin, long num, long den, bool[] dieWithPlans)
		{
			return null;
		}

		public static FrequencyPlanListInexact[] RunApolloFindDividersAdvanced(double fin, long num, long den, bool[] dieWithPlans, double maxErrorPpm, double minF3Hz, long maxN1Count, bool uniqueFosc, bool vcoManagement)
		{
			return new FrequencyPlanListInexact[] { new FrequencyPlanListInexact(), new FrequencyPlanListInexact(), new FrequencyPlanListInexact(), new FrequencyPlanListInexact() };
		}
	}
}
