using System;
using System.Text;
using PrecisionClock;

namespace FrequencyPlanner
{
	/// <summary>
	/// Lock range text: with the dividers fixed, the clocks follow fosc across the DCO range (4.85 to 5.67 GHz), so
	/// CKINn spans FOSC_MIN..FOSC_MAX x N3n / N2 and CKOUTn spans FOSC_MIN..FOSC_MAX / (N1_HS x NCn_LS).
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
			StringBuilder sb = new StringBuilder("Lock Range (MHz)\r\n");
			long[] n3 = { plan.N31, plan.N32, plan.N33, plan.N34 };
			long[] nc = { plan.NC1_LS, plan.NC2_LS, plan.NC3_LS, plan.NC4_LS, plan.NC5_LS };
			int inputs = Math.Max(1, Math.Min(plan.useFSYNC ? 2 : 4, inputCount));
			for (int i = 0; i < inputs; i++)
			{
				sb.Append(Line("CKIN" + (i + 1).ToString(), (double)n3[i] / plan.N2));
			}
			for (int i = 0; i < Math.Max(1, Math.Min(5, outputCount)); i++)
			{
				sb.Append(Line("CKOUT" + (i + 1).ToString(), 1.0 / (plan.N1_HS * nc[i])));
			}
			return sb.Append("\r\n").ToString();
		}

		/// <summary>
		/// A pin plan gives no dividers: its fosc is taken as the lowest multiple of fout in the DCO range (assumed).
		/// </summary>
		public string FindRange(FrequencyPlanValuesPin plan)
		{
			double n1 = Math.Ceiling(Range.FOSC_MIN / plan.fout);
			return "Lock Range (MHz)\r\n" + Line("CKIN1", (double)plan.fin / (plan.fout * n1)) + Line("CKOUT1", 1.0 / n1) + "\r\n";
		}

		/// <summary>
		/// The Si5316 locks within the FRQSEL band that holds CKIN.
		/// </summary>
		public string FindRange(FrequencyPlanValuesSi5316 plan)
		{
			int band = FrequencyPlanSi5316.Band(plan.fin);
			if (band < 0)
			{
				return "";
			}
			return "Lock Range (MHz)\r\n  CKIN1: " + FrequencyPlanSi5316.BandText(band) + "\r\n\r\n";
		}

		/// <summary>
		/// One line: fosc range times the factor; "not available" when the factor is not a finite positive number.
		/// </summary>
		private static string Line(string name, double factor)
		{
			if (double.IsNaN(factor) || double.IsInfinity(factor) || factor <= 0)
			{
				return "  " + name + ": not available\r\n";
			}
			return "  " + name + ": " + (Range.FOSC_MIN * factor / 1e6).ToString("f6") + " to " + (Range.FOSC_MAX * factor / 1e6).ToString("f6") + "\r\n";
		}
	}
}
