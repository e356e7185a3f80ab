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
	/// Loop bandwidths a plan allows.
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
			return new LoopBandwidthValues();
		}

		public LoopBandwidthValues CalculateBandwidths(FrequencyPlanValuesPin plan)
		{
			return new LoopBandwidthValues();
		}

		public LoopBandwidthValues CalculateBandwidths(FrequencyPlanValuesSi5316 plan)
		{
			return new LoopBandwidthValues();
		}
	}
}
