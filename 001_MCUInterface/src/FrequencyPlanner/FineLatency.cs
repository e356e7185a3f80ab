using System;
using System.Collections.Generic;

namespace FrequencyPlanner
{
	/// <summary>
	/// One FLAT row: the step is 2^rank register LSBs and resolution ps.
	/// </summary>
	public class FineLatencyValues
	{
		public int rank;
		public int resolution;
	}

	/// <summary>
	/// FLAT rows by BWSEL code; only the plan's BWSEL codes have a row.
	/// </summary>
	public class FineLatencyTable
	{
		private Dictionary<int, FineLatencyValues> _rows = new Dictionary<int, FineLatencyValues>();

		internal void Add(int k, FineLatencyValues row)
		{
			_rows[k] = row;
		}

		/// <summary>
		/// Throws KeyNotFoundException when k is not one of the plan's BWSEL codes.
		/// </summary>
		public FineLatencyValues GetItem(int k)
		{
			return _rows[k];
		}
	}

	/// <summary>
	/// Fine latency (FLAT[14:0], 15-bit two's complement) and signed skew/CLAT conversions. The FLAT step per
	/// bandwidth is not in the code; this takes 1 ps per 2^7 LSBs for every BWSEL row (assumed), which spans
	/// +/-128 ps and covers the General tab's +/-110 ps.
	/// </summary>
	public class FineLatency
	{
		internal const byte FLAT_BITS = 15;
		private FineLatencyTable _table = new FineLatencyTable();

		public FineLatency(LoopBandwidthValues bw)
		{
			for (int row = 0; row < bw.Count; row++)
			{
				FineLatencyValues v = new FineLatencyValues();
				v.rank = 7;
				v.resolution = 1;
				_table.Add(bw.GetkItem(row), v);
			}
		}

		public FineLatencyTable FineLatencyTable
		{
			get { return _table; }
		}

		/// <summary>
		/// FLAT register value to ps: the signed value in steps of 2^rank LSBs, times resolution.
		/// </summary>
		public static long ConvertFromBinary(int regValue, int rank, int resolution)
		{
			return (FindTwosComplement(true, FLAT_BITS, regValue) >> rank) * resolution;
		}

		/// <summary>
		/// ps (a multiple of resolution) to the FLAT register value.
		/// </summary>
		public static int ConvertFromPicosecond(int ps, int rank, int resolution)
		{
			return (int)FindTwosComplement(false, FLAT_BITS, (ps / resolution) << rank);
		}

		/// <summary>
		/// toSigned: the low bits of value read as two's complement (8 bits: 0xFF gives -1). Otherwise: the signed
		/// value written as bits-wide two's complement (-1 gives 0xFF).
		/// </summary>
		public static long FindTwosComplement(bool toSigned, byte bits, int value)
		{
			long mask = (1L << bits) - 1;
			long raw = value & mask;
			if (toSigned && raw >= (1L << (bits - 1)))
			{
				return raw - (1L << bits);
			}
			return raw;
		}
	}
}
