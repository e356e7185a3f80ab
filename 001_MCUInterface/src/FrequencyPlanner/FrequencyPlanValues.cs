using System;
using System.Text;

namespace FrequencyPlanner
{
	/// <summary>
	/// A full plan for a register-controlled chip. Frequencies in Hz; dividers as divide ratios, not register codes.
	/// CKINn = f3 x N3n, fosc = f3 x N2 (N2 = N2_HS x N2_LS), CKOUTn = fosc / (N1_HS x NCn_LS), N1 = N1_HS x NC1_LS.
	/// </summary>
	public class FrequencyPlanValuesM
	{
		public long fin1, fin2, fin3, fin4, fout1, fout2, fout3, fout4, fout5;
		public double f3, fosc, xaxbFreq;
		public long N1, N1_HS, NC1_LS, NC2_LS, NC3_LS, NC4_LS, NC5_LS, N2, N2_HS, N2_LS, N31, N32, N33, N34, numerator, denominator;
		public RatioList inputRatios, outputRatios;
		public bool useFSYNC, useNarrowband, useFreeRun, isIdlePlan;

		public FrequencyPlanValuesM()
		{
			inputRatios = new RatioList(false);
			outputRatios = new RatioList(true);
		}

		/// <summary>
		/// A plan from one row of an inexact search: CKOUT1 is the actual output (foutActual). The other inputs and
		/// outputs start equal to CKIN1 and CKOUT1.
		/// </summary>
		public FrequencyPlanValuesM(FrequencyPlanValuesInexact p)
			: this()
		{
			fin1 = (long)Math.Round(p.f3 * p.N31);
			fin2 = fin3 = fin4 = fin1;
			N31 = N32 = N33 = N34 = p.N31;
			fout1 = fout2 = fout3 = fout4 = fout5 = (long)Math.Round(p.foutActual);
			NC1_LS = NC2_LS = NC3_LS = NC4_LS = NC5_LS = p.NC1_LS;
			f3 = p.f3;
			fosc = p.fosc;
			N1 = p.N1;
			N1_HS = p.N1_HS;
			N2 = p.N2;
			N2_HS = p.N2_HS;
			N2_LS = p.N2_LS;
			numerator = p.numerator;
			denominator = p.denominator;
			useNarrowband = true;
		}

		/// <summary>
		/// A plan from one row of a free-run search: CKIN2 is the XA-XB input (N32), and CKOUT1 is the requested
		/// output (foutUser), as the free-run wizard copies it.
		/// </summary>
		public FrequencyPlanValuesM(FrequencyPlanValuesFreeRun p)
			: this((FrequencyPlanValuesInexact)p)
		{
			fin1 = fin3 = fin4 = (long)Math.Round(p.fin);
			fin2 = (long)Math.Round(p.xaxbFreq);
			N32 = p.N32;
			xaxbFreq = p.xaxbFreq;
			fout1 = fout2 = fout3 = fout4 = fout5 = (long)Math.Round(p.foutUser);
			useFreeRun = true;
		}

		/// <summary>
		/// The requested CKOUT1/CKIN1 ratio, numerator/denominator in lowest terms.
		/// </summary>
		public Ratio ReduceCKOUTtoCKINRatio()
		{
			Ratio r = new Ratio(numerator, denominator);
			r.Reduce();
			return r;
		}
	}

	/// <summary>
	/// One row of an inexact search (CKIN1 to CKOUT1). foutError is in ppm: (foutActual - foutUser) / foutUser x 1e6.
	/// </summary>
	public class FrequencyPlanValuesInexact
	{
		public double foutActual, foutUser, f3, fosc, foutError;
		public long N1, N2, N31, N1_HS, NC1_LS, N2_HS, N2_LS, numerator, denominator;
	}

	/// <summary>
	/// One row of a free-run search: locked to CKIN1 (fin / N31 = f3), free running from XA-XB (xaxbFreq / N32).
	/// foutActual is the free-run output xaxbFreq x N2 / (N32 x N1), and ratio is foutActual / xaxbFreq.
	/// </summary>
	public class FrequencyPlanValuesFreeRun : FrequencyPlanValuesInexact
	{
		public double fin, xaxbFreq, ratio;
		public long N32;
	}

	/// <summary>
	/// One row of a pin-controlled chip's frequency table.
	/// </summary>
	public class FrequencyPlanValuesPin
	{
		public long fin, fout, fsyncout;
		public double f3;
		public string multiFactor = "";
		public string tableName = "";
		public int settingNumber;
		public string FRQSEL = "";
		public string FRQTBL = "";
		public bool useFSYNC;
	}

	/// <summary>
	/// An Si5316 plan: CKOUT = CKIN, with the FRQSEL[1:0] band that holds CKIN.
	/// </summary>
	public class FrequencyPlanValuesSi5316
	{
		public long fin, fout;
		public double f3;
		public string FRQSEL = "";

		public override string ToString()
		{
			StringBuilder sb = new StringBuilder();
			sb.Append("CKIN Frequency (MHz)\r\n  CKIN1: " + (fin / 1e6).ToString("f6") + "\r\n\r\n");
			sb.Append("CKOUT Frequency (MHz)\r\n  CKOUT1: " + (fout / 1e6).ToString("f6") + "\r\n\r\n");
			sb.Append("f3: " + (f3 / 1e6).ToString("f6") + " MHz\r\n\r\n");
			sb.Append("Device Settings\r\n  FRQSEL[1:0]: " + FRQSEL + "\r\n\r\n");
			return sb.ToString();
		}
	}
}
