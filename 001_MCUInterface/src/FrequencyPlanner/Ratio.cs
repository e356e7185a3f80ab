using System;
using System.Collections;

namespace FrequencyPlanner
{
	/// <summary>
	/// Result of a range check: isFine is false when the value is out of range, and Feedback then says why.
	/// </summary>
	public class Status
	{
		public bool isFine;
		public string Feedback;

		public Status(bool fine, string feedback)
		{
			isFine = fine;
			Feedback = feedback;
		}
	}

	/// <summary>
	/// Greatest common divisor.
	/// </summary>
	public class GCD
	{
		/// <summary>
		/// Euclid's algorithm without recursion. GCD(a, 0) is |a|; GCD(0, 0) is 0.
		/// </summary>
		public static long ComputeGCD_Iterative(long a, long b)
		{
			a = Math.Abs(a);
			b = Math.Abs(b);
			while (b != 0)
			{
				long t = a % b;
				a = b;
				b = t;
			}
			return a;
		}
	}

	/// <summary>
	/// An integer fraction, printed as "numerator/denominator".
	/// </summary>
	public class Ratio
	{
		public long numerator;
		public long denominator;

		public Ratio(long num, long den)
		{
			numerator = num;
			denominator = den;
		}

		/// <summary>
		/// Divides both terms by their GCD, e.g. 3240/200 becomes 81/5 and 0/x becomes 0/1; 0/0 stays as it is.
		/// </summary>
		public void Reduce()
		{
			long g = GCD.ComputeGCD_Iterative(numerator, denominator);
			if (g > 1)
			{
				numerator /= g;
				denominator /= g;
			}
		}

		public override string ToString()
		{
			return numerator.ToString() + "/" + denominator.ToString();
		}
	}

	/// <summary>
	/// Ratios of CKIN2..4 to CKIN1 (input list) or of CKOUT2..5 to CKOUT1 (output list; with frame sync, index 5 is
	/// FS_OUT to CKOUT2). An index that was never set reads as 1/1.
	/// </summary>
	public class RatioList : ICloneable
	{
		private bool _isOutputList;
		private Hashtable _ratios = new Hashtable();

		public RatioList(bool isOutputList)
		{
			_isOutputList = isOutputList;
		}

		public void SetRatio(int index, Ratio r)
		{
			_ratios[index] = r;
		}

		public Ratio GetRatio(int index)
		{
			Ratio r = (Ratio)_ratios[index];
			return r ?? new Ratio(1, 1);
		}

		public void ReduceAll()
		{
			foreach (Ratio r in _ratios.Values)
			{
				r.Reduce();
			}
		}

		/// <summary>
		/// Deep copy: the ratios are copied too.
		/// </summary>
		public object Clone()
		{
			RatioList copy = new RatioList(_isOutputList);
			foreach (DictionaryEntry e in _ratios)
			{
				Ratio r = (Ratio)e.Value;
				copy._ratios[e.Key] = new Ratio(r.numerator, r.denominator);
			}
			return copy;
		}
	}
}
