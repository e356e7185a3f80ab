using System;
using System.Collections;
using PrecisionClock;

namespace FrequencyPlanner
{
	/// <summary>
	/// Frequency tables of the pin-controlled chips: every pairing of a table input with a table output. Inputs and
	/// outputs are the standard SONET (19.44 x 2^n MHz) and datacom (Ethernet) rates; SONET_DATACOM maps SONET inputs
	/// to datacom outputs. A row's f3 is GCD(fin, fout), its pins FRQSEL = the output's index in L/M/H levels and
	/// FRQTBL = the table (L SONET, M datacom, H SONET to datacom); the second table (8A34042/45) is named "B".
	/// With frame sync, SONET rows give an 8 kHz FS_OUT (the SONET frame rate). The code gives no table: the rates
	/// and the FRQSEL/FRQTBL codes are assumed, not the chips' published tables.
	/// </summary>
	public class FrequencyPlanPin
	{
		public enum FrequencyTypeOption
		{
			Datacom,
			SONET,
			SONET_DATACOM
		}

		private static readonly long[] SONET = { 19440000, 38880000, 77760000, 155520000, 311040000, 622080000 };
		private static readonly long[] DATACOM = { 25000000, 62500000, 125000000, 156250000, 312500000 };

		private bool _secondTable;

		public FrequencyPlanPin(bool secondTable)
		{
			_secondTable = secondTable;
		}

		public ArrayList GetInputFreqs(FrequencyTypeOption type)
		{
			return new ArrayList(type == FrequencyTypeOption.Datacom ? DATACOM : SONET);
		}

		public ArrayList GetEntries(FrequencyTypeOption type, long finHz, bool useFsync)
		{
			ArrayList rows = new ArrayList();
			long[] outs = type == FrequencyTypeOption.SONET ? SONET : DATACOM;
			for (int i = 0; i < outs.Length; i++)
			{
				FrequencyPlanValuesPin p = new FrequencyPlanValuesPin();
				long g = GCD.ComputeGCD_Iterative(finHz, outs[i]);
				p.fin = finHz;
				p.fout = outs[i];
				p.f3 = g;
				p.multiFactor = (outs[i] / g).ToString() + "/" + (finHz / g).ToString();
				p.tableName = _secondTable ? "B" : "A";
				p.settingNumber = i + 1;
				p.FRQSEL = "LMH".Substring(i / 3, 1) + "LMH".Substring(i % 3, 1);
				p.FRQTBL = "MLH".Substring((int)type, 1);
				p.useFSYNC = useFsync && type == FrequencyTypeOption.SONET;
				p.fsyncout = p.useFSYNC ? 8000 : 0;
				rows.Add(p);
			}
			return rows;
		}
	}

	/// <summary>
	/// CKOUT3/CKOUT4 frequencies the DIV34 pins give.
	/// </summary>
	public class Div34Values
	{
		private ArrayList _f = new ArrayList();

		public int Count
		{
			get { return _f.Count; }
		}

		public double GetItem_FrequencyHz(int row)
		{
			return (double)_f[row];
		}

		internal void Add(double fHz)
		{
			_f.Add(fHz);
		}
	}

	/// <summary>
	/// DIV34 planner: CKOUT3 and CKOUT4 are CKOUT1 divided by 1, 2, 4, 8, 16 or 32 (assumed divider set; not in the code).
	/// </summary>
	public class Div34
	{
		private ChipTypeOption _chipType;

		public Div34(ChipTypeOption chipType)
		{
			_chipType = chipType;
		}

		/// <summary>
		/// The flag is not used (callers always pass false).
		/// </summary>
		public Div34Values FindDividers(FrequencyPlanValuesPin plan, bool flag)
		{
			Div34Values values = new Div34Values();
			for (int d = 1; d <= 32; d *= 2)
			{
				values.Add((double)plan.fout / d);
			}
			return values;
		}
	}
}
