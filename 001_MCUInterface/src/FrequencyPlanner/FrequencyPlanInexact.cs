using System;
using System.Collections.Generic;

namespace FrequencyPlanner
{
	/// <summary>
	/// Plans CKIN1 to CKOUT1 = fin x num / den, exactly or within MAXIMUM_FOUT_ERROR_PPM. The divider sets are the
	/// Si53xx/Si537x data sheets' figures: N1_HS 4..11, NCn_LS 1 or even up to 2^20, N2_HS 4..11, N2_LS even up to
	/// 2^20, N3 1..2^19; fosc 4.85 to 5.67 GHz (Range.FOSC_MIN/MAX).
	/// </summary>
	public class FrequencyPlanInexact
	{
		public static long MINIMUM_F3_LIMIT_HZ = 16000;
		public static double MAXIMUM_FOUT_ERROR_PPM = 1;
		/// <summary>
		/// Below this CKOUT1 (own figure: 1 MHz) the N1 values grow large, so the wizard holds f3 at 16 kHz or more.
		/// </summary>
		public const double CROSS_OVER_FREQ_HZ = 1e6;

		internal const long HS_MIN = 4, HS_MAX = 11, LS_MAX = 1 << 20, N3_MAX = 1 << 19;
		/// <summary>Searches keep at most this many rows (own figure), the lowest-error ones.</summary>
		internal const int MAX_ROWS = 1000;
		/// <summary>N1 values tried by the wizards that give no count (the Si537x wizard's default count).</summary>
		internal const long N1_COUNT_DEFAULT = 500;
		/// <summary>Most N1 x N31 pairs an inexact search tries (own figure: a second or two at most).</summary>
		internal const long MAX_PAIRS = 4000000;

		/// <summary>
		/// Splits N1 into N1_HS x NC_LS (NC_LS 1 or even), largest N1_HS first, starting below hsStart; 0 when none.
		/// </summary>
		internal static long SplitN1(long n1, long hsStart)
		{
			for (long hs = Math.Min(HS_MAX, hsStart - 1); hs >= HS_MIN; hs--)
			{
				long ls = n1 / hs;
				if (n1 % hs == 0 && (ls == 1 || ls % 2 == 0) && ls <= LS_MAX)
				{
					return hs;
				}
			}
			return 0;
		}

		/// <summary>
		/// Splits N2 into N2_HS x N2_LS (N2_LS even), largest N2_HS first; 0 when none.
		/// </summary>
		internal static long SplitN2(long n2)
		{
			for (long hs = HS_MAX; hs >= HS_MIN; hs--)
			{
				long ls = n2 / hs;
				if (n2 % hs == 0 && ls % 2 == 0 && ls >= 2 && ls <= LS_MAX)
				{
					return hs;
				}
			}
			return 0;
		}

		/// <summary>
		/// N1 values (ascending, at most maxCount) that split and put fosc = fout x N1 inside the DCO range.
		/// </summary>
		internal static List<long> N1Values(double fout, long maxCount)
		{
			List<long> list = new List<long>();
			if (!(fout > 0) || double.IsInfinity(fout))
			{
				return list;
			}
			long last = (long)Math.Min(Math.Floor(Range.FOSC_MAX / fout), HS_MAX * LS_MAX);
			for (long n1 = (long)Math.Max(HS_MIN, Math.Ceiling(Range.FOSC_MIN / fout)); n1 <= last && list.Count < maxCount; n1++)
			{
				if (SplitN1(n1, HS_MAX + 1) != 0)
				{
					list.Add(n1);
				}
			}
			return list;
		}

		/// <summary>
		/// Fills one row from fin and its dividers; foutError in ppm against foutUser.
		/// </summary>
		internal static T MakeRow<T>(double fin, double foutUser, long num, long den, long n1, long n2, long n31) where T : FrequencyPlanValuesInexact, new()
		{
			T p = new T();
			p.N1 = n1;
			p.N1_HS = SplitN1(n1, HS_MAX + 1);
			p.NC1_LS = n1 / p.N1_HS;
			p.N2 = n2;
			p.N2_HS = SplitN2(n2);
			p.N2_LS = n2 / p.N2_HS;
			p.N31 = n31;
			p.f3 = fin / n31;
			p.fosc = p.f3 * n2;
			p.foutActual = p.fosc / n1;
			p.foutUser = foutUser;
			p.foutError = (p.foutActual - foutUser) / foutUser * 1e6;
			p.numerator = num;
			p.denominator = den;
			return p;
		}

		/// <summary>
		/// Exact plans: N2 / (N1 x N31) = num / den, f3 = fin / N31 within [f3Min, f3Max]. For each N1, N2/N31 is
		/// num x N1 / den in lowest terms a/b, so N31 = b x m and N2 = a x m; m rises from the highest f3, and at most
		/// mCount values of m are kept per N1.
		/// </summary>
		internal static List<T> FindExact<T>(double fin, long num, long den, double f3Min, double f3Max, long n1Count, long mCount) where T : FrequencyPlanValuesInexact, new()
		{
			List<T> rows = new List<T>();
			long g = GCD.ComputeGCD_Iterative(num, den);
			if (g == 0 || fin <= 0)
			{
				return rows;
			}
			long p = num / g, q = den / g;
			double foutUser = fin * num / den;
			long n31Min = (long)Math.Max(1, Math.Ceiling(fin / f3Max)), n31Max = (long)Math.Min(N3_MAX, Math.Floor(fin / f3Min));
			foreach (long n1 in N1Values(foutUser, n1Count))
			{
				long g1 = GCD.ComputeGCD_Iterative(n1, q);
				long b = q / g1, n1r = n1 / g1;
				if (p > HS_MAX * LS_MAX / n1r)
				{
					continue;
				}
				long a = p * n1r, kept = 0;
				for (long m = (n31Min + b - 1) / b; m * b <= n31Max && a * m <= HS_MAX * LS_MAX && kept < mCount; m++)
				{
					if (SplitN2(a * m) != 0)
					{
						rows.Add(MakeRow<T>(fin, foutUser, num, den, n1, a * m, b * m));
						kept++;
					}
				}
			}
			return rows;
		}

		/// <summary>
		/// Inexact plans: for each N1 and N31 (f3 within [f3Min, f3Max]) every valid N2 within maxPpm of the ideal
		/// fout x N1 x N31 / fin. Sorted by |error|, at most MAX_ROWS rows. To stay quick, the N1 x N31 pairs tried are
		/// capped at MAX_PAIRS (fewer N1 values when the f3 range is wide).
		/// </summary>
		internal static FrequencyPlanListInexact FindInexact(double fin, long num, long den, double f3Min, double f3Max, double maxPpm, long n1Count)
		{
			List<FrequencyPlanValuesInexact> rows = new List<FrequencyPlanValuesInexact>();
			double foutUser = fin * num / den;
			long n31Min = (long)Math.Max(1, Math.Ceiling(fin / f3Max)), n31Max = (long)Math.Min(N3_MAX, Math.Floor(fin / f3Min));
			if (fin > 0 && n31Max >= n31Min)
			{
				foreach (long n1 in N1Values(foutUser, Math.Min(n1Count, Math.Max(1, MAX_PAIRS / (n31Max - n31Min + 1)))))
				{
					for (long n31 = n31Min; n31 <= n31Max; n31++)
					{
						double ideal = foutUser * n1 * n31 / fin, w = ideal * maxPpm * 1e-6;
						for (long n2 = (long)Math.Ceiling(ideal - w); n2 <= ideal + w && n2 <= HS_MAX * LS_MAX; n2++)
						{
							double fosc = fin * n2 / n31;
							int h = (int)(n2 / 2);
							// quick test first: N2 = N2_HS x N2_LS with N2_LS even means N2 / 2 has a factor 4..11
							if (n2 % 2 == 0 && (h % 4 == 0 || h % 5 == 0 || h % 6 == 0 || h % 7 == 0 || h % 9 == 0 || h % 11 == 0) && fosc >= Range.FOSC_MIN && fosc <= Range.FOSC_MAX && SplitN2(n2) != 0)
							{
								rows.Add(MakeRow<FrequencyPlanValuesInexact>(fin, foutUser, num, den, n1, n2, n31));
							}
						}
						if (rows.Count > 4 * MAX_ROWS)
						{
							Trim(rows);
						}
					}
				}
			}
			Trim(rows);
			FrequencyPlanListInexact list = new FrequencyPlanListInexact();
			list.AddRange(rows);
			return list;
		}

		/// <summary>
		/// Sorts by |error| (then highest f3) and keeps the first MAX_ROWS.
		/// </summary>
		internal static void Trim<T>(List<T> rows) where T : FrequencyPlanValuesInexact
		{
			rows.Sort(FrequencyPlanListInexact.CompareByError);
			if (rows.Count > MAX_ROWS)
			{
				rows.RemoveRange(MAX_ROWS, rows.Count - MAX_ROWS);
			}
		}

		/// <summary>
		/// For VCO management: splits the distinct fosc values (1 Hz) into at most four contiguous bands and keeps the
		/// rows whose fosc lies in band die (0..3), in list order. With fewer distinct values, dies share bands.
		/// </summary>
		internal static List<T> SelectByFoscBand<T>(IList<T> rows, int die) where T : FrequencyPlanValuesInexact
		{
			List<double> fosc = new List<double>();
			foreach (T r in rows)
			{
				double f = Math.Round(r.fosc);
				if (!fosc.Contains(f)) fosc.Add(f);
			}
			fosc.Sort();
			int bands = Math.Min(4, fosc.Count);
			List<T> kept = new List<T>();
			foreach (T r in rows)
			{
				if (fosc.IndexOf(Math.Round(r.fosc)) * bands / fosc.Count == die % bands)
				{
					kept.Add(r);
				}
			}
			return kept;
		}

		/// <summary>
		/// Inexact plans for the wizard's MINIMUM_F3_LIMIT_HZ and MAXIMUM_FOUT_ERROR_PPM; f3 at most 2 MHz.
		/// </summary>
		public FrequencyPlanListInexact GetFrequencyPlans(double fin, long num, long den)
		{
			return FindInexact(fin, num, den, MINIMUM_F3_LIMIT_HZ, 2e6, MAXIMUM_FOUT_ERROR_PPM, N1_COUNT_DEFAULT);
		}

		/// <summary>
		/// Keeps the first (lowest-error) plan of each fosc value (1 Hz).
		/// </summary>
		public FrequencyPlanListInexact GetUniqueFoscValues(FrequencyPlanListInexact list)
		{
			FrequencyPlanListInexact unique = new FrequencyPlanListInexact();
			List<double> seen = new List<double>();
			for (int i = 0; i < list.Count; i++)
			{
				double f = Math.Round(list[i].fosc);
				if (!seen.Contains(f))
				{
					seen.Add(f);
					unique.Add(list[i]);
				}
			}
			return unique;
		}

		/// <summary>
		/// The exact plan for each selected DSPLL (A to D = 0 to 3): the one with the highest f3 (2 kHz to 2 MHz),
		/// then the largest N1_HS. Unselected entries are null. Returns null when no exact plan exists.
		/// </summary>
		public static FrequencyPlanValuesM[] RunApolloFindDividers(double fin, long num, long den, bool[] dieWithPlans)
		{
			List<FrequencyPlanValuesInexact> rows = FindExact<FrequencyPlanValuesInexact>(fin, num, den, Range.F3_MIN_NARROWBAND, 2e6, N1_COUNT_DEFAULT, 1);
			if (rows.Count == 0)
			{
				return null;
			}
			rows.Sort((x, y) => x.f3 != y.f3 ? y.f3.CompareTo(x.f3) : y.N1_HS.CompareTo(x.N1_HS));
			FrequencyPlanValuesM[] plans = new FrequencyPlanValuesM[4];
			for (int die = 0; die < 4; die++)
			{
				if (dieWithPlans[die])
				{
					plans[die] = new FrequencyPlanValuesM(rows[0]);
				}
			}
			return plans;
		}

		/// <summary>
		/// Inexact plans for each DSPLL (four lists; unselected ones empty). With vcoManagement each DSPLL keeps the
		/// plans of its own fosc band, so the four VCOs run apart.
		/// </summary>
		public static FrequencyPlanListInexact[] RunApolloFindDividersAdvanced(double fin, long num, long den, bool[] dieWithPlans, double maxErrorPpm, double minF3Hz, long maxN1Count, bool uniqueFosc, bool vcoManagement)
		{
			FrequencyPlanListInexact all = FindInexact(fin, num, den, minF3Hz, 2e6, maxErrorPpm, maxN1Count);
			if (uniqueFosc)
			{
				all = new FrequencyPlanInexact().GetUniqueFoscValues(all);
			}
			FrequencyPlanListInexact[] lists = new FrequencyPlanListInexact[4];
			for (int die = 0; die < 4; die++)
			{
				lists[die] = new FrequencyPlanListInexact();
				if (dieWithPlans[die])
				{
					lists[die].AddRange(vcoManagement ? SelectByFoscBand(all.Items, die) : all.Items);
				}
			}
			return lists;
		}
	}
}
