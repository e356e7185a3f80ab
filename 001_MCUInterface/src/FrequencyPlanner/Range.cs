using System;
using PrecisionClock;

namespace FrequencyPlanner
{
	/// <summary>
	/// Per-chip frequency limits. The code gives none of these figures; they are the Si53xx family data sheets' figures:
	/// CKIN 2 kHz to 710 MHz (wideband parts Si5322/25/65/67: 10 MHz to 710 MHz); CKOUT 2 kHz (wideband 10 MHz) to
	/// 945 MHz, 970 to 1134 MHz and 1213 to 1417 MHz; Si5327, Si5374, Si5375 and Si5376 up to 808 MHz; Si5328 up to
	/// 346 MHz; f3 2 kHz to 2 MHz on narrowband parts, at least 10 MHz on wideband parts.
	/// </summary>
	public class Range
	{
		/// <summary>DCO (fosc) range of the Si53xx narrowband family: 4.85 to 5.67 GHz.</summary>
		internal const double FOSC_MIN = 4.85e9, FOSC_MAX = 5.67e9;
		internal const double F3_MIN_NARROWBAND = 2e3, F3_MIN_WIDEBAND = 10e6;

		private ChipTypeOption _chipType;

		public Range(ChipTypeOption chipType)
		{
			_chipType = chipType;
		}

		/// <summary>
		/// Highest phase-detector frequency f3 in Hz: 2 MHz narrowband; wideband parts taken as 40 MHz (an assumed figure).
		/// </summary>
		public double F3_MAX
		{
			get { return UseNarrowband ? 2e6 : 40e6; }
		}

		public bool UseNarrowband
		{
			get { return IsNarrowband(_chipType); }
		}

		internal static bool IsNarrowband(ChipTypeOption chipType)
		{
			return !(chipType == ChipTypeOption.Si5322 || chipType == ChipTypeOption.Si5325 || chipType == ChipTypeOption.Si5365 || chipType == ChipTypeOption.Si5367);
		}

		/// <summary>
		/// Checks fHz against the chip's CKIN range. The flag is not used (callers always pass false).
		/// </summary>
		public static Status IsValidInputFrequency(ChipTypeOption chipType, bool flag, long fHz)
		{
			double min = IsNarrowband(chipType) ? 2e3 : 10e6, max = 710e6;
			if (fHz < min || fHz > max)
			{
				return new Status(false, "The input frequency must be between " + (min / 1e6).ToString() + " MHz and " + (max / 1e6).ToString() + " MHz.");
			}
			return new Status(true, "");
		}

		/// <summary>
		/// Checks fHz against the chip's CKOUT ranges. The flags are not used (callers always pass false).
		/// </summary>
		public static Status IsValidOutputFrequency(ChipTypeOption chipType, bool flag1, bool flag2, long fHz)
		{
			double min = IsNarrowband(chipType) ? 2e3 : 10e6;
			double max = 1417e6;
			string bands;
			if (chipType == ChipTypeOption.Si5327 || chipType == ChipTypeOption.Si5374 || chipType == ChipTypeOption.Si5375 || chipType == ChipTypeOption.Si5376)
			{
				max = 808e6;
			}
			else if (chipType == ChipTypeOption.Si5328)
			{
				max = 346e6;
			}
			bool fine = fHz >= min && fHz <= max;
			if (max > 945e6)
			{
				fine = fine && (fHz <= 945e6 || (fHz >= 970e6 && fHz <= 1134e6) || fHz >= 1213e6);
				bands = (min / 1e6).ToString() + " to 945 MHz, 970 to 1134 MHz or 1213 to 1417 MHz.";
			}
			else
			{
				bands = (min / 1e6).ToString() + " to " + (max / 1e6).ToString() + " MHz.";
			}
			return new Status(fine, fine ? "" : "The output frequency must be within " + bands);
		}
	}
}
