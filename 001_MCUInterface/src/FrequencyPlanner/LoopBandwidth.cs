using System;
using System.Collections.Generic;
using PrecisionClock;

namespace FrequencyPlanner
{
	/// <summary>
	/// Rows of available loop bandwidths, ascending BWSEL code k; the row at Count - 1 is the one written to the device.
	/// </summary>
	public class LoopBandwidthValues
	{
		private List<int> _k = new List<int>();
		private List<double> _f3dB = new List<double>();
		private List<string> _pin = new List<string>();

		public int Count
		{
			get { return _k.Count; }
		}

		public void Add(int k, double f3dB, string bwselPin)
		{
			_k.Add(k);
			_f3dB.Add(f3dB);
			_pin.Add(bwselPin);
		}

		public int GetkItem(int row)
		{
			return _k[row];
		}

		public double Getf3dbItem(int row)
		{
			return _f3dB[row];
		}

		public string GetBwselPinItem(int row)
		{
			return _pin[row];
		}

		/// <summary>
		/// The bandwidth of BWSEL code k; 0 when k is not a row.
		/// </summary>
		public double Get_f3dB_ByK(int k)
		{
			int row = _k.IndexOf(k);
			return row < 0 ? 0 : _f3dB[row];
		}
	}

	/// <summary>
	/// Loop bandwidths a plan allows. The data sheets give each chip's bandwidth span (Si5324, Si5327, Si5369 and
	/// Si5374/75/76: 4 Hz to 525 Hz; Si5316, Si5319, Si5323, Si5326, Si5366 and Si5368: 60 Hz to 8.4 kHz; wideband
	/// Si5322, Si5325, Si5365 and Si5367: 30 kHz to 1.3 MHz; Si5328: 0.05 Hz to 6 Hz), not the value per BWSEL. Within
	/// the span this model doubles the bandwidth per BWSEL step: f3dB(k) = f3 x 2^(k - 15), k = 0..15 (pins: 0..8).
	/// That step rule and the BWSEL pin levels of each k are assumed (not in the code).
	/// </summary>
	public class LoopBandwidth
	{
		private ChipTypeOption _chipType;

		public LoopBandwidth(ChipTypeOption chipType)
		{
			_chipType = chipType;
		}

		public LoopBandwidthValues CalculateBandwidths(FrequencyPlanValuesM plan)
		{
			return Rows(plan.f3, 15);
		}

		public LoopBandwidthValues CalculateBandwidths(FrequencyPlanValuesPin plan)
		{
			return Rows(plan.f3, 8);
		}

		public LoopBandwidthValues CalculateBandwidths(FrequencyPlanValuesSi5316 plan)
		{
			return Rows(plan.f3, 8);
		}

		/// <summary>
		/// The rows whose bandwidth lies in the chip's span, ascending k; when none does, the row nearest the span
		/// alone, so a plan always has a setting to write. Pin rows carry the BWSEL[1:0] levels (L, M, H) of k.
		/// </summary>
		private LoopBandwidthValues Rows(double f3, int kMax)
		{
			double lo = 4, hi = 525;
			switch (_chipType)
			{
				case ChipTypeOption.Si5316: case ChipTypeOption.Si5319: case ChipTypeOption.Si5323: case ChipTypeOption.Si5326: case ChipTypeOption.Si5366: case ChipTypeOption.Si5368:
					lo = 60; hi = 8400; break;
				case ChipTypeOption.Si5322: case ChipTypeOption.Si5325: case ChipTypeOption.Si5365: case ChipTypeOption.Si5367:
					lo = 30e3; hi = 1.3e6; break;
				case ChipTypeOption.Si5328:
					lo = 0.05; hi = 6; break;
			}
			LoopBandwidthValues values = new LoopBandwidthValues();
			int nearest = 0;
			for (int k = 0; k <= kMax; k++)
			{
				double f = f3 * Math.Pow(2, k - 15);
				if (f >= lo && f <= hi)
				{
					values.Add(k, f, Pins(k));
				}
				if (f <= hi)
				{
					nearest = k;
				}
			}
			if (values.Count == 0)
			{
				values.Add(nearest, f3 * Math.Pow(2, nearest - 15), Pins(nearest));
			}
			return values;
		}

		private static string Pins(int k)
		{
			return "LMH".Substring(k / 3 % 3, 1) + "LMH".Substring(k % 3, 1);
		}
	}
}
