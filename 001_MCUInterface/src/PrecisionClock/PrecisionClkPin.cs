using System;
using MCUInterface;
using FrequencyPlanner;

namespace PrecisionClock
{
	/// <summary>
	/// Pin-based DUT: the EVB CPLD registers that drive and read the chip's pins (RSTB, CS_CA,
	/// IRQ, LOL, ...). Pins are set and read by option name through the chip configuration.
	/// </summary>
	public class PrecisionClkPin : DUTBasePin
	{
		private const string REGISTER_MAP = "PrecisionClock.PrecisionClkPin_regMap.txt";

		private ChipTypeOption _chipType;

		public PrecisionClkPin()
			: base(PrecisionClk.GetResource(REGISTER_MAP), PrecisionClk.GetResource(PrecisionClk.CONFIGURATION))
		{
			_dut = new PrecisionClkLowLevelPin();
			_slaveAddress = -1;
		}

		public void Open(bool connected, ChipTypeOption chipType, string mcuIdentifier)
		{
			Open(connected, chipType.ToString(), mcuIdentifier, -1);
			_chipType = chipType;
		}

		/// <summary>
		/// Refreshes the in-memory pin registers from the board (when connected).
		/// </summary>
		public void ReadAllPins()
		{
			for (int i = 0; i < _map.Count; i++)
			{
				ReadRegister(_map.Address(i));
			}
		}

		/// <summary>
		/// Writes every in-memory pin register to the board (when connected).
		/// </summary>
		public void WriteAllPins()
		{
			for (int i = 0; i < _map.Count; i++)
			{
				WriteRegister(_map.Address(i), _map.Register(i));
			}
		}

		/// <summary>
		/// The wideband pin-controlled chips are Si5322 and Si5365; the others are narrowband.
		/// </summary>
		public bool IsNarrowband
		{
			get { return _chipType != ChipTypeOption.Si5322 && _chipType != ChipTypeOption.Si5365; }
		}

		/// <summary>
		/// Frame sync is on when the chip's CK_CONF pin is "1".
		/// </summary>
		public bool IsFsyncEnabled
		{
			get { return ContainsPin("CK_CONF") && GetPinAsString("CK_CONF") == "1"; }
		}

		/// <summary>
		/// Sets the BWSEL pins to the loop bandwidth code.
		/// </summary>
		public void SetBWSEL(byte bwsel)
		{
			SetPin("BWSEL", bwsel);
		}

		/// <summary>
		/// The table settings the FRQSEL and FRQTBL pins hold.
		/// </summary>
		public FrequencyPlanValuesPin GetFrequencies()
		{
			FrequencyPlanValuesPin plan = new FrequencyPlanValuesPin();
			plan.FRQSEL = GetPinAsString("FRQSEL");
			plan.FRQTBL = GetPinAsString("FRQTBL");
			plan.useFSYNC = IsFsyncEnabled;
			return plan;
		}

		public FrequencyPlanValuesSi5316 GetFrequenciesSi5316()
		{
			FrequencyPlanValuesSi5316 plan = new FrequencyPlanValuesSi5316();
			plan.FRQSEL = GetPinAsString("FRQSEL");
			return plan;
		}

		public void SetFrequencies(FrequencyPlanValuesPin plan)
		{
			SetPin("FRQSEL", plan.FRQSEL);
			SetPin("FRQTBL", plan.FRQTBL);
		}

		public void SetFrequencies(FrequencyPlanValuesSi5316 plan)
		{
			SetPin("FRQSEL", plan.FRQSEL);
		}
	}
}
