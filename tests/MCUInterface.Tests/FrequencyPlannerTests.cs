/*
 * Checks the frequency planner against the divider rules and frequency equations instead of
 * against fixed divider values: exact, inexact and free-run plans, VCO bands per DSPLL, two-output
 * ratios, loop-bandwidth rows, fine-latency codes, Ratio reduction and input and output range
 * checks. AssertDividers holds the rules that the plan tests share. The free-run test sets static
 * limits on FrequencyPlanFreeRun, which then stay set for any later planner call in the same
 * process.
 */
using System;
using FrequencyPlanner;
using PrecisionClock;
using Xunit;

namespace MCUInterface.Tests
{
	public class FrequencyPlannerTests
	{
		/// <summary>
		/// Only the first of the four flags is set, so the tests expect a plan for DSPLL A alone
		/// and null or empty results at index 1.
		/// </summary>
		private static readonly bool[] DIE_A = { true, false, false, false };

		/// <summary>
		/// Every divider within its set and the plan's equations: fosc = f3 x N2 in 4.85..5.67 GHz, fout = fosc / N1.
		/// </summary>
		private static void AssertDividers(double fin, double f3, double fosc, double fout, long n1, long n1hs, long nc1, long n2, long n2hs, long n2ls, long n31)
		{
			// N1 and N2 must each be the product of their high-speed and low-speed parts, so a
			// plan that only fixes the total fails here.
			Assert.Equal(n1, n1hs * nc1);
			Assert.InRange(n1hs, 4, 11);
			Assert.True(nc1 == 1 || nc1 % 2 == 0);
			Assert.Equal(n2, n2hs * n2ls);
			Assert.InRange(n2hs, 4, 11);
			Assert.Equal(0, n2ls % 2);
			// 1 << 19 is 524288, the largest N31 the test allows.
			Assert.InRange(n31, 1, 1 << 19);
			Assert.Equal(fin / n31, f3, 1e-6);
			Assert.InRange(fosc, 4.85e9, 5.67e9);
			Assert.Equal(f3 * n2, fosc, 1e-3);
			// A 0.5 Hz tolerance allows for fout being held as a rounded whole number of hertz.
			Assert.Equal(fosc / n1, fout, 0.5);
		}

		[Fact]
		public void ExactPlanMeetsTheRatio()
		{
			FrequencyPlanValuesM[] plans = FrequencyPlanInexact.RunApolloFindDividers(19440000, 8, 1, DIE_A);

			FrequencyPlanValuesM p = plans[0];
			Assert.Null(plans[1]);
			// fout = fin x N2 / (N31 x N1), so a ratio of 8/1 means N2 = 8 x N1 x N31; here 19.44
			// MHz x 8 gives the 155.52 MHz asserted below.
			Assert.Equal(p.N2, p.N1 * p.N31 * 8);
			Assert.Equal(19440000, p.fin1);
			Assert.Equal(155520000, p.fout1);
			AssertDividers(19440000, p.f3, p.fosc, p.fout1, p.N1, p.N1_HS, p.NC1_LS, p.N2, p.N2_HS, p.N2_LS, p.N31);
		}

		[Fact]
		public void NoExactPlanGivesNullAndInexactPlansStayWithinTheLimitSortedByError()
		{
			// 19.44 MHz x 999983 / 125000: the prime numerator forces f3 below 2 kHz for an exact plan.
			Assert.Null(FrequencyPlanInexact.RunApolloFindDividers(19440000, 999983, 125000, DIE_A));

			FrequencyPlanListInexact[] lists = FrequencyPlanInexact.RunApolloFindDividersAdvanced(19440000, 999983, 125000, DIE_A, 1, 16000, 500, false, false);

			FrequencyPlanListInexact list = lists[0];
			Assert.Equal(0, lists[1].Count);
			Assert.NotEqual(0, list.Count);
			for (int i = 0; i < list.Count; i++)
			{
				FrequencyPlanValuesInexact p = list[i];
				Assert.True(Math.Abs(p.foutError) <= 1);
				// The list must be sorted by the size of the error, so index 0 is always the
				// closest plan.
				Assert.True(i == 0 || Math.Abs(list[i - 1].foutError) <= Math.Abs(p.foutError));
				Assert.True(p.f3 >= 16000);
				Assert.Equal((p.foutActual - p.foutUser) / p.foutUser * 1e6, p.foutError, 1e-6);
				AssertDividers(19440000, p.f3, p.fosc, p.foutActual, p.N1, p.N1_HS, p.NC1_LS, p.N2, p.N2_HS, p.N2_LS, p.N31);
			}
		}

		[Fact]
		public void FreeRunPlansShareF3BetweenCkin1AndXaxb()
		{
			FrequencyPlanFreeRun planner = new FrequencyPlanFreeRun();
			// Both fields are static, so these limits stay set after this test for any later use
			// of the class.
			FrequencyPlanFreeRun.MAXIMUM_FOUT_ERROR_PPM = 1;
			FrequencyPlanFreeRun.MINIMUM_F3_LIMIT_HZ = 16000;

			FrequencyPlanListFreeRun fixedXaxb = planner.GetFrequencyPlans(121109000, 19440000, 8, 1, false);
			FrequencyPlanListFreeRun band = planner.GetFrequencyPlansXAXBRange((FrequencyPlanFreeRun.XAXBFreqBandType)5, 19440000, 8, 1);

			Assert.NotEqual(0, fixedXaxb.Count);
			Assert.NotEqual(0, band.Count);
			foreach (FrequencyPlanListFreeRun list in new[] { fixedXaxb, band })
			{
				for (int i = 0; i < list.Count; i++)
				{
					FrequencyPlanValuesFreeRun p = list[i];
					Assert.Equal(19440000.0 / p.N31, p.f3, 1e-6);
					// f3 comes from CKIN1 exactly, and the XA-XB side need only come within 1 ppm
					// of it, because N32 has to be a whole number.
					Assert.True(Math.Abs(p.xaxbFreq / p.N32 - p.f3) / p.f3 * 1e6 <= 1);
					Assert.Equal(p.xaxbFreq * p.N2 / (p.N32 * p.N1), p.foutActual, 1e-3);
					Assert.True(Math.Abs(p.foutError) <= 1);
					Assert.True(i == 0 || Math.Abs(list[i - 1].foutError) <= Math.Abs(p.foutError));
				}
			}
			Assert.Equal(121109000, fixedXaxb[0].xaxbFreq);
			for (int i = 0; i < band.Count; i++)
			{
				// The test expects the band given by the cast from 5 to hold every XA-XB frequency
				// within 37 to 41 MHz.
				Assert.InRange(band[i].xaxbFreq, 37e6, 41e6);
			}
		}

		[Fact]
		public void VcoManagementGivesEachDspllItsOwnFoscBand()
		{
			FrequencyPlanFreeRun planner = new FrequencyPlanFreeRun();
			FrequencyPlanListFreeRun all = planner.GetFrequencyPlansXAXBRange(FrequencyPlanFreeRun.XAXBFreqBandType.BAND_109_125MHz, 19440000, 8, 1);
			FrequencyPlanListFreeRun a = planner.SelectPlansByLetter(all, "a", true);
			FrequencyPlanListFreeRun b = planner.SelectPlansByLetter(all, "b", true);

			Assert.NotEqual(0, a.Count);
			Assert.NotEqual(0, b.Count);
			for (int i = 0; i < a.Count; i++)
			{
				for (int j = 0; j < b.Count; j++)
				{
					// Every plan for A has to lie below every plan for B, so that the two DSPLLs
					// never share a VCO frequency.
					Assert.True(a[i].fosc < b[j].fosc);
				}
			}
			// With the flag false, the selection for "c" must give back as many plans as it was
			// given.
			Assert.Equal(all.Count, planner.SelectPlansByLetter(all, "c", false).Count);
		}

		[Fact]
		public void MultipleOutputsGetDividersForTheirRatios()
		{
			RatioList ins = new RatioList(false), outs = new RatioList(true);
			// Index 2 is the second input or output: CKIN2 = 2 x CKIN1 needs N32 = 2 x N31 to
			// reach the same f3, and CKOUT2 = CKOUT1 / 2 needs NC2_LS = 2 x NC1_LS, so 155.52 MHz
			// gives 77.76 MHz.
			ins.SetRatio(2, new Ratio(2, 1));
			outs.SetRatio(2, new Ratio(1, 2));
			FrequencyPlanMultiple planner = new FrequencyPlanMultiple();

			FrequencyPlanListM list = planner.FindDividers(19440000, 8, 1, true, false, ins, outs);

			Assert.NotEqual(0, list.Count);
			FrequencyPlanValuesM p = list[0];
			Assert.Equal(2 * p.NC1_LS, p.NC2_LS);
			Assert.Equal(77760000, p.fout2);
			Assert.Equal(2 * p.N31, p.N32);
			Assert.Equal(38880000, p.fin2);
		}

		[Fact]
		public void BandwidthRowsAscendWithinTheChipSpanAndAlwaysGiveOneToWrite()
		{
			FrequencyPlanValuesM plan = new FrequencyPlanValuesM();
			// With f3 = 16 kHz every row must fall in 4 to 525 Hz, with k rising, and looking f3dB
			// up by k must give back the same row.
			plan.f3 = 16000;
			LoopBandwidth lbw = new LoopBandwidth(ChipTypeOption.Si5374);

			LoopBandwidthValues rows = lbw.CalculateBandwidths(plan);

			Assert.NotEqual(0, rows.Count);
			for (int i = 0; i < rows.Count; i++)
			{
				Assert.InRange(rows.Getf3dbItem(i), 4, 525);
				Assert.True(i == 0 || rows.GetkItem(i - 1) < rows.GetkItem(i));
				Assert.Equal(rows.Getf3dbItem(i), rows.Get_f3dB_ByK(rows.GetkItem(i)));
			}
			plan.f3 = 0;
			// Even with f3 = 0 there must be exactly one row, so a caller always has a value to
			// write.
			Assert.Equal(1, lbw.CalculateBandwidths(plan).Count);
		}

		[Theory]
		[InlineData(-128)]
		[InlineData(127)]
		public void TwosComplementRoundTrips(int signedValue)
		{
			long raw = FineLatency.FindTwosComplement(false, 8, signedValue);

			// In 8 bits, -128 maps to 128 and 127 to itself, and reading in signed mode must undo
			// that.
			Assert.InRange(raw, 0, 255);
			Assert.Equal(signedValue, FineLatency.FindTwosComplement(true, 8, (int)raw));
		}

		[Theory]
		[InlineData(-110)]
		[InlineData(40)]
		public void FlatPicosecondsRoundTrip(int ps)
		{
			LoopBandwidthValues bw = new LoopBandwidthValues();
			bw.Add(3, 100, "");
			FineLatencyValues row = new FineLatency(bw).FineLatencyTable.GetItem(3);

			int reg = FineLatency.ConvertFromPicosecond(ps, row.rank, row.resolution);

			// The code must fit in 15 bits, 0 to 32767, whatever the sign of the picoseconds.
			Assert.InRange(reg, 0, (1 << 15) - 1);
			Assert.Equal(ps, FineLatency.ConvertFromBinary(reg, row.rank, row.resolution));
		}

		[Theory]
		[InlineData(3240, 200, "81/5")]
		[InlineData(0, 7, "0/1")]
		public void RatioReducesToLowestTerms(long num, long den, string expected)
		{
			Ratio r = new Ratio(num, den);
			r.Reduce();
			Assert.Equal(expected, r.ToString());
		}

		[Fact]
		public void RatioListReadsUnsetIndexesAsOneToOne()
		{
			RatioList list = new RatioList(true);
			list.SetRatio(2, new Ratio(4, 2));
			list.ReduceAll();

			Assert.Equal("2/1", list.GetRatio(2).ToString());
			// An index that was never set reads as 1/1, and ReduceAll turns 4/2 into 2/1.
			Assert.Equal("1/1", list.GetRatio(5).ToString());
		}

		[Theory]
		[InlineData(ChipTypeOption.Si5374, 19440000, true)]
		[InlineData(ChipTypeOption.Si5374, 1000, false)]
		[InlineData(ChipTypeOption.Si5374, 711000000, false)]
		[InlineData(ChipTypeOption.Si5325, 5000000, false)]
		public void RangeChecksCkin(ChipTypeOption chip, long fHz, bool fine)
		{
			Status s = Range.IsValidInputFrequency(chip, false, fHz);

			Assert.Equal(fine, s.isFine);
			// A valid frequency must also give an empty Feedback, and a refused one must give some
			// text.
			Assert.Equal(fine, s.Feedback == "");
		}

		[Theory]
		[InlineData(ChipTypeOption.Si5374, 155520000, true)]
		[InlineData(ChipTypeOption.Si5374, 900000000, false)]
		[InlineData(ChipTypeOption.Si5368, 960000000, false)]
		[InlineData(ChipTypeOption.Si5368, 1000000000, true)]
		public void RangeChecksCkout(ChipTypeOption chip, long fHz, bool fine)
		{
			Assert.Equal(fine, Range.IsValidOutputFrequency(chip, false, false, fHz).isFine);
		}
	}
}
