using System;
using System.Collections.Generic;

namespace FrequencyPlanner
{
	/// <summary>
	/// Free-run plans: locked, CKIN1 / N31 = f3 and CKOUT1 = f3 x N2 / N1; free running, the DSPLL takes f3 from
	/// XA-XB / N32, so CKOUT1 becomes xaxb x N2 / (N32 x N1), whose error against fin x num / den must be at most
	/// MAXIMUM_FOUT_ERROR_PPM. Both f3 values are at least MINIMUM_F3_LIMIT_HZ.
	/// </summary>
	public class FrequencyPlanFreeRun
	{
		public static double MAXIMUM_FOUT_ERROR_PPM = 1;
		public static long MINIMUM_F3_LIMIT_HZ = 16000;

		/// <summary>
		/// XA-XB bands; the values are the RATE_REG codes (5 and 6; the 55 MHz band has no code in the Si537x wizards).
		/// </summary>
		public enum XAXBFreqBandType
		{
			BAND_55_66MHz = 4,
			BAND_37_41MHz = 5,
			BAND_109_125MHz = 6
		}

		/// <summary>
		/// Plans whose CKIN1 path is exact. The flag is not used.
		/// </summary>
		public FrequencyPlanListFreeRun GetFrequencyPlans(double xaxbHz, double fin, long num, long den, bool flag = false)
		{
			return Plans(CkinPlans(fin, num, den, false), xaxbHz, 0, 0);
		}

		/// <summary>
		/// Plans whose CKIN1 path may itself be inexact (within the same ppm limit). The flag is not used.
		/// </summary>
		public FrequencyPlanListFreeRun GetFrequencyPlansInexact(double xaxbHz, double fin, long num, long den, bool flag)
		{
			return Plans(CkinPlans(fin, num, den, true), xaxbHz, 0, 0);
		}

		/// <summary>
		/// Exact CKIN1 plans, each with the XA-XB frequency (1 Hz) in the band nearest its middle.
		/// </summary>
		public FrequencyPlanListFreeRun GetFrequencyPlansXAXBRange(XAXBFreqBandType band, double fin, long num, long den)
		{
			double lo, hi;
			BandLimits(band, out lo, out hi);
			return Plans(CkinPlans(fin, num, den, false), 0, lo, hi);
		}

		public FrequencyPlanListFreeRun GetFrequencyPlansXAXBRangeInexact(XAXBFreqBandType band, double fin, long num, long den)
		{
			double lo, hi;
			BandLimits(band, out lo, out hi);
			return Plans(CkinPlans(fin, num, den, true), 0, lo, hi);
		}

		/// <summary>
		/// The plans for DSPLL "a" to "d". With vcoManagement each DSPLL keeps the plans of its own fosc band.
		/// </summary>
		public FrequencyPlanListFreeRun SelectPlansByLetter(FrequencyPlanListFreeRun list, string letter, bool vcoManagement)
		{
			FrequencyPlanListFreeRun selected = new FrequencyPlanListFreeRun();
			selected.AddRange(vcoManagement ? FrequencyPlanInexact.SelectByFoscBand(list.Items, "abcd".IndexOf(letter.ToLower())) : list.Items);
			return selected;
		}

		/// <summary>
		/// Band limits in Hz, as the wizards list them: 37 to 41, 55 to 61 and 109 to 125.5 MHz.
		/// </summary>
		private static void BandLimits(XAXBFreqBandType band, out double lo, out double hi)
		{
			switch (band)
			{
				case XAXBFreqBandType.BAND_37_41MHz: lo = 37e6; hi = 41e6; break;
				case XAXBFreqBandType.BAND_55_66MHz: lo = 55e6; hi = 61e6; break;
				default: lo = 109e6; hi = 125.5e6; break;
			}
		}

		private static List<FrequencyPlanValuesFreeRun> CkinPlans(double fin, long num, long den, bool inexact)
		{
			if (!inexact)
			{
				return FrequencyPlanInexact.FindExact<FrequencyPlanValuesFreeRun>(fin, num, den, MINIMUM_F3_LIMIT_HZ, 2e6, FrequencyPlanInexact.N1_COUNT_DEFAULT, FrequencyPlanInexact.MAX_ROWS);
			}
			List<FrequencyPlanValuesFreeRun> rows = new List<FrequencyPlanValuesFreeRun>();
			FrequencyPlanListInexact list = FrequencyPlanInexact.FindInexact(fin, num, den, MINIMUM_F3_LIMIT_HZ, 2e6, MAXIMUM_FOUT_ERROR_PPM, FrequencyPlanInexact.N1_COUNT_DEFAULT);
			for (int i = 0; i < list.Count; i++)
			{
				FrequencyPlanValuesInexact p = list[i];
				rows.Add(FrequencyPlanInexact.MakeRow<FrequencyPlanValuesFreeRun>(fin, p.foutUser, num, den, p.N1, p.N2, p.N31));
			}
			return rows;
		}

		/// <summary>
		/// Adds the XA-XB side to each CKIN1 plan: with a fixed xaxb, N32 = xaxb / f3 rounded; with a band (lo, hi),
		/// N32 puts xaxb = f3 x N32 nearest the band's middle.
		/// </summary>
		private static FrequencyPlanListFreeRun Plans(List<FrequencyPlanValuesFreeRun> rows, double xaxb, double lo, double hi)
		{
			List<FrequencyPlanValuesFreeRun> kept = new List<FrequencyPlanValuesFreeRun>();
			foreach (FrequencyPlanValuesFreeRun p in rows)
			{
				double x = xaxb;
				long n32 = (long)Math.Round((hi > 0 ? (lo + hi) / 2 : xaxb) / p.f3);
				if (hi > 0)
				{
					x = Math.Round(p.f3 * n32);
					if (x < lo || x > hi)
					{
						continue;
					}
				}
				if (n32 < 1 || n32 > FrequencyPlanInexact.N3_MAX || x / n32 < MINIMUM_F3_LIMIT_HZ || x / n32 * p.N2 < Range.FOSC_MIN || x / n32 * p.N2 > Range.FOSC_MAX)
				{
					continue;
				}
				p.fin = p.f3 * p.N31;
				p.xaxbFreq = x;
				p.N32 = n32;
				p.foutActual = x / n32 * p.N2 / p.N1;
				p.foutError = (p.foutActual - p.foutUser) / p.foutUser * 1e6;
				p.ratio = p.foutActual / x;
				if (Math.Abs(p.foutError) <= MAXIMUM_FOUT_ERROR_PPM)
				{
					kept.Add(p);
				}
				if (kept.Count > 4 * FrequencyPlanInexact.MAX_ROWS)
				{
					FrequencyPlanInexact.Trim(kept);
				}
			}
			FrequencyPlanInexact.Trim(kept);
			FrequencyPlanListFreeRun list = new FrequencyPlanListFreeRun();
			list.AddRange(kept);
			return list;
		}
	}
}
