using System;
using System.Collections.Generic;

namespace FrequencyPlanner
{
	/// <summary>
	/// Exact plans for several inputs and outputs: CKOUT1 = fin x num / den exactly, CKOUTn = CKOUT1 x outRatio(n)
	/// through NCn_LS = NC1_LS / outRatio(n) (1 or even, at most 2^20), CKINn = CKIN1 x inRatio(n) through
	/// N3n = N31 x inRatio(n) (at most 2^19). With frame sync, output ratio 5 is FS_OUT to CKOUT2, so
	/// NC5_LS = NC2_LS / ratio(5) (its limit is checked by the caller), and N33/N34 are left at rate 2^0.
	/// </summary>
	public class FrequencyPlanMultiple
	{
		/// <summary>Most N1 values tried.</summary>
		public int N1_MAX_FIND = 10000;
		/// <summary>Most values of N2 (N31) tried per N1.</summary>
		public int N2_MAX_FIND = 100;

		public FrequencyPlanListM FindDividers(double fin, long num, long den, bool useNarrowband, bool useFsync, RatioList inRatios, RatioList outRatios)
		{
			FrequencyPlanListM list = new FrequencyPlanListM();
			double f3Min = useNarrowband ? Range.F3_MIN_NARROWBAND : Range.F3_MIN_WIDEBAND, f3Max = useNarrowband ? 2e6 : 40e6;
			RatioList ins = (RatioList)inRatios.Clone(), outs = (RatioList)outRatios.Clone();
			List<FrequencyPlanValuesInexact> rows = FrequencyPlanInexact.FindExact<FrequencyPlanValuesInexact>(fin, num, den, f3Min, f3Max, N1_MAX_FIND, N2_MAX_FIND);
			foreach (FrequencyPlanValuesInexact r in rows)
			{
				FrequencyPlanValuesM m = Complete(r, fin, useFsync, ins, outs);
				if (m != null)
				{
					m.useNarrowband = useNarrowband;
					list.Add(m);
				}
			}
			return list;
		}

		/// <summary>
		/// Extends a CKIN1/CKOUT1 plan to the other clocks, trying each N1_HS split of N1; null when a divider fails.
		/// </summary>
		private static FrequencyPlanValuesM Complete(FrequencyPlanValuesInexact r, double fin, bool useFsync, RatioList ins, RatioList outs)
		{
			long[] n3 = new long[5];
			for (int n = 2; n <= 4; n++)
			{
				Ratio s = ins.GetRatio(n);
				if (s.denominator <= 0 || (r.N31 * s.numerator) % s.denominator != 0 || r.N31 * s.numerator / s.denominator > FrequencyPlanInexact.N3_MAX)
				{
					return null;
				}
				n3[n] = r.N31 * s.numerator / s.denominator;
			}
			for (long hs = FrequencyPlanInexact.SplitN1(r.N1, FrequencyPlanInexact.HS_MAX + 1); hs != 0; hs = FrequencyPlanInexact.SplitN1(r.N1, hs))
			{
				long[] nc = new long[6];
				nc[1] = r.N1 / hs;
				bool ok = true;
				for (int n = 2; n <= 5 && ok; n++)
				{
					Ratio t = outs.GetRatio(n);
					long basis = (useFsync && n == 5) ? nc[2] : nc[1];
					ok = t.numerator > 0 && (basis * t.denominator) % t.numerator == 0;
					if (ok)
					{
						nc[n] = basis * t.denominator / t.numerator;
						ok = (nc[n] == 1 || nc[n] % 2 == 0) && (nc[n] <= FrequencyPlanInexact.LS_MAX || (useFsync && n == 5));
					}
				}
				if (ok)
				{
					FrequencyPlanValuesM m = new FrequencyPlanValuesM(r);
					m.N1_HS = hs;
					m.NC1_LS = nc[1];
					m.NC2_LS = nc[2];
					m.NC3_LS = nc[3];
					m.NC4_LS = nc[4];
					m.NC5_LS = nc[5];
					m.fout1 = (long)Math.Round(r.fosc / r.N1);
					m.fout2 = (long)Math.Round(r.fosc / (hs * nc[2]));
					m.fout3 = (long)Math.Round(r.fosc / (hs * nc[3]));
					m.fout4 = (long)Math.Round(r.fosc / (hs * nc[4]));
					m.fout5 = (long)Math.Round(r.fosc / (hs * nc[5]));
					m.fin1 = (long)Math.Round(fin);
					m.N32 = n3[2];
					m.N33 = useFsync ? 0 : n3[3];
					m.N34 = useFsync ? 0 : n3[4];
					m.fin2 = (long)Math.Round(r.f3 * n3[2]);
					m.fin3 = (long)Math.Round(r.f3 * n3[3]);
					m.fin4 = (long)Math.Round(r.f3 * n3[4]);
					m.useFSYNC = useFsync;
					m.inputRatios = ins;
					m.outputRatios = outs;
					return m;
				}
			}
			return null;
		}
	}
}
