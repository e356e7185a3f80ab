using System;
using System.Collections;
using PrecisionClock;

namespace FrequencyPlanner
{
	/// <summary>
	/// Frequency tables of the pin-controlled chips.
	/// </summary>
	public class FrequencyPlanPin
	{
		public enum FrequencyTypeOption
		{
			Datacom,
			SONET,
			SONET_DATACOM
		}

		private bool _secondTable;

		public FrequencyPlanPin(bool secondTable)
		{
			_secondTable = secondTable;
		}

		public ArrayList GetInputFreqs(FrequencyTypeOption type)
		{
			return new ArrayList();
		}

		public ArrayList GetEntries(FrequencyTypeOption type, long finHz, bool useFsync)
		{
			return new ArrayList();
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
	/// DIV34 planner.
	/// </summary>
	public class Div34
	{
		private ChipTypeOption _chipType;

		public Div34(ChipTypeOption chipType)
		{
			_chipType = chipType;
		}

		public Div34Values FindDividers(FrequencyPlanValuesPin plan, bool flag)
		{
			return new Div34Values();
		}
	}
}
