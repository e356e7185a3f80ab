using System;
using MCUInterface;

namespace FrequencyPlanner
{
	/// <summary>
	/// Si5316 plans: CKOUT = CKIN, FRQSEL[1:0] chosen from the band that holds CKIN. Bands as the Si5316 wizard lists
	/// them (about +/-15% around 19.44 x 2^n MHz); f3 is taken as CKIN / 2^n, about 19.44 MHz in every band (assumed).
	/// </summary>
	public class FrequencyPlanSi5316
	{
		private static readonly double[] LOW = { 19.38e6, 38.75e6, 77.50e6, 155.00e6, 310.00e6, 620.00e6 };
		private static readonly double[] HIGH = { 22.28e6, 44.56e6, 89.13e6, 178.25e6, 356.50e6, 710.00e6 };
		private static readonly string[] FRQSEL = { "LL", "LM", "LH", "ML", "MM", "MH" };

		/// <summary>
		/// Throws a DUTException when no band holds finHz.
		/// </summary>
		public FrequencyPlanValuesSi5316 FindSolution(long finHz)
		{
			int band = Band(finHz);
			if (band < 0)
			{
				DUTException ex = new DUTException("No Si5316 FRQSEL band holds " + (finHz / 1e6).ToString("f6") + " MHz.");
				ex.Log();
				throw ex;
			}
			FrequencyPlanValuesSi5316 plan = new FrequencyPlanValuesSi5316();
			plan.fin = finHz;
			plan.fout = finHz;
			plan.f3 = finHz / Math.Pow(2, band);
			plan.FRQSEL = FRQSEL[band];
			return plan;
		}

		internal static int Band(long finHz)
		{
			for (int i = 0; i < LOW.Length; i++)
			{
				if (finHz >= LOW[i] && finHz <= HIGH[i])
				{
					return i;
				}
			}
			return -1;
		}

		internal static string BandText(int band)
		{
			return (LOW[band] / 1e6).ToString("f2") + " to " + (HIGH[band] / 1e6).ToString("f2") + " (FRQSEL[1:0] = " + FRQSEL[band] + ")";
		}
	}
}
