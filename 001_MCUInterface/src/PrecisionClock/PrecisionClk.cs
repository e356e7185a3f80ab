using System;
using System.IO;
using System.Reflection;
using MCUInterface;
using FrequencyPlanner;

namespace PrecisionClock
{
	/// <summary>
	/// Register-based DUT: one DSPLL of the Si5374/Si5375/Si5376. Settings are bit fields of the
	/// in-memory register map (embedded reset map and chip configuration) that go to the device
	/// when connected. The divider settings hold register codes (N1_HS and N2_HS = divider - 4,
	/// NCn_LS, N2_LS and N3n = divider - 1); Get/SetFrequencies convert them.
	/// </summary>
	public class PrecisionClk : DUTBase
	{
		internal const string CONFIGURATION = "PrecisionClock.PrecisionClockConfiguration.xml";
		private const string REGISTER_MAP = "PrecisionClock.PrecisionClk_regMap.txt";

		private ChipTypeOption _chipType;

		public PrecisionClk()
			: base(GetResource(REGISTER_MAP), GetResource(CONFIGURATION))
		{
			_dut = new PrecisionClkLowLevel();
			_slaveAddress = -1;
		}

		/// <summary>
		/// An embedded resource of this assembly by its logical name.
		/// </summary>
		internal static Stream GetResource(string name)
		{
			return Assembly.GetExecutingAssembly().GetManifestResourceStream(name);
		}

		/// <summary>
		/// Selects the chip's settings; slave address -1 is the DUT itself. The I2C state set by
		/// EnableI2C is kept.
		/// </summary>
		public void Open(bool connected, ChipTypeOption chipType, string mcuIdentifier)
		{
			Open(connected, chipType, mcuIdentifier, -1);
		}

		public void Open(bool connected, ChipTypeOption chipType, string mcuIdentifier, int slaveAddress)
		{
			Open(connected, chipType.ToString(), mcuIdentifier, slaveAddress);
			_chipType = chipType;
		}

		public ChipTypeOption ChipType
		{
			get { return _chipType; }
		}

		/// <summary>
		/// Talks to the DSPLL over I2C at this 7-bit address, or over SPI when enable is false.
		/// </summary>
		public void EnableI2C(bool enable, byte i2cAddress)
		{
			PrecisionClkLowLevel link = (PrecisionClkLowLevel)_dut;
			if (enable)
			{
				link.CommunicationMode = F32xMCUCommunication.CommunicationModeType.I2C;
				link.I2C_ADDRESS = i2cAddress;
			}
			else
			{
				link.CommunicationMode = F32xMCUCommunication.CommunicationModeType.SPI;
			}
		}

		/// <summary>
		/// The in-memory register map (for the file managers).
		/// </summary>
		internal RegisterMap Map
		{
			get { return _map; }
		}

		public void WriteSetting(PrecisionClockSettingType setting, ulong settingValue)
		{
			WriteSetting(setting.ToString(), settingValue);
		}

		public ulong ReadSetting(PrecisionClockSettingType setting)
		{
			return ReadSetting(setting.ToString());
		}

		public void WriteSettingDecimalFormat(PrecisionClockSettingType setting, decimal settingValue)
		{
			WriteSettingDecimalFormat(setting.ToString(), settingValue);
		}

		protected override void WriteSettingDecimalFormat(string settingName, decimal settingValue)
		{
			WriteSetting(settingName, Convert.ToUInt64(settingValue));
		}

		protected override decimal ReadSettingDecimalFormat(string settingName)
		{
			return ReadSetting(settingName);
		}

		/// <summary>
		/// The wideband register chips are Si5325 and Si5367; the others, Si537x included, are
		/// narrowband.
		/// </summary>
		public bool IsNarrowband
		{
			get { return _chipType != ChipTypeOption.Si5325 && _chipType != ChipTypeOption.Si5367; }
		}

		/// <summary>
		/// The Si537x DSPLLs have no frame sync output.
		/// </summary>
		public bool IsFsyncEnabled
		{
			get { return false; }
		}

		/// <summary>
		/// The plan the divider settings give for CKIN1 = finHz: f3 = CKIN1 / N31,
		/// fosc = f3 x N2_HS x N2_LS, CKOUTn = fosc / (N1_HS x NCn_LS). CKIN2 (f3 x N32, the
		/// XA-XB input in free run) and CKOUT2 are filled in when asked for.
		/// </summary>
		public FrequencyPlanValuesM GetFrequencies(long finHz, bool withCkin2, bool withCkout2)
		{
			FrequencyPlanValuesM plan = new FrequencyPlanValuesM();
			plan.N1_HS = (long)ReadSetting("N1_HS") + 4;
			plan.NC1_LS = (long)ReadSetting("NC1_LS") + 1;
			plan.NC2_LS = (long)ReadSetting("NC2_LS") + 1;
			plan.N2_HS = (long)ReadSetting("N2_HS") + 4;
			plan.N2_LS = (long)ReadSetting("N2_LS") + 1;
			plan.N31 = (long)ReadSetting("N31") + 1;
			plan.N32 = (long)ReadSetting("N32") + 1;
			plan.N1 = plan.N1_HS * plan.NC1_LS;
			plan.N2 = plan.N2_HS * plan.N2_LS;
			plan.useFreeRun = ReadSetting("FREE_RUN") == 1;
			plan.useNarrowband = IsNarrowband;
			plan.useFSYNC = IsFsyncEnabled;

			plan.fin1 = finHz;
			plan.f3 = (double)finHz / plan.N31;
			plan.fosc = plan.f3 * plan.N2;
			plan.fout1 = (long)Math.Round(plan.fosc / plan.N1);
			if (withCkin2)
			{
				plan.fin2 = (long)Math.Round(plan.f3 * plan.N32);
				plan.inputRatios.SetRatio(2, new Ratio(plan.N32, plan.N31));
				if (plan.useFreeRun)
					plan.xaxbFreq = plan.fin2;
			}
			if (withCkout2)
			{
				plan.fout2 = (long)Math.Round(plan.fosc / (plan.N1_HS * plan.NC2_LS));
				plan.outputRatios.SetRatio(2, new Ratio(plan.NC1_LS, plan.NC2_LS));
			}
			plan.inputRatios.ReduceAll();
			plan.outputRatios.ReduceAll();

			// CKOUT1 / CKIN1 = N2 / (N1 x N31)
			Ratio ratio = new Ratio(plan.N2, plan.N1 * plan.N31);
			ratio.Reduce();
			plan.numerator = ratio.numerator;
			plan.denominator = ratio.denominator;
			return plan;
		}

		/// <summary>
		/// Writes the plan's dividers (as register codes) and its free run mode.
		/// </summary>
		public void SetFrequencies(FrequencyPlanValuesM plan)
		{
			WriteSetting("N1_HS", (ulong)(plan.N1_HS - 4));
			WriteSetting("NC1_LS", (ulong)(plan.NC1_LS - 1));
			WriteSetting("NC2_LS", (ulong)(plan.NC2_LS - 1));
			WriteSetting("N2_HS", (ulong)(plan.N2_HS - 4));
			WriteSetting("N2_LS", (ulong)(plan.N2_LS - 1));
			WriteSetting("N31", (ulong)(plan.N31 - 1));
			WriteSetting("N32", (ulong)(plan.N32 - 1));
			WriteSetting("FREE_RUN", plan.useFreeRun ? 1UL : 0UL);
		}
	}
}
