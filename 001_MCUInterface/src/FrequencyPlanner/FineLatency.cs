using System;

namespace FrequencyPlanner
{
	/// <summary>
	/// One FLAT row: register LSBs per step as a power of two (rank) and the step in ps (resolution).
	/// </summary>
	public class FineLatencyValues
	{
		public int rank;
		public int resolution;
	}

	/// <summary>
	/// FLAT rows by BWSEL code.
	/// </summary>
	public class FineLatencyTable
	{
		public FineLatencyValues GetItem(int k)
		{
			throw new ArgumentOutOfRangeException("k");
		}
	}

	/// <summary>
	/// Fine latency (FLAT) and signed skew conversions.
	/// </summary>
	public class FineLatency
	{
		private FineLatencyTable _table = new FineLatencyTable();

		public FineLatency(LoopBandwidthValues bw)
		{
		}

		public FineLatencyTable FineLatencyTable
		{
			get { return _table; }
		}

		public static long ConvertFromBinary(int regValue, int rank, int resolution)
		{
			return 0;
		}

		public static int ConvertFromPicosecond(int ps, int rank, int resolution)
		{
			return 0;
		}

		public static long FindTwosComplement(bool toSigned, byte bits, int value)
		{
			return 0;
		}
	}
}
