using System.Globalization;
using PrecisionClock;

namespace PrecisionClockEVB
{
	/// <summary>
	/// EVB identification texts and the DSPLL I2C address and letter rules.
	/// </summary>
	public class Identifier
	{
		/// <summary>
		/// I2C address of DSPLL A; B to D follow at +1 to +3, and A2 = 1 adds 4.
		/// </summary>
		public const int I2C_ADDR_A = 0x68;

		/// <summary>
		/// The programs spell the four queries three ways; equal names have equal values.
		/// </summary>
		public enum QueryTypeOption
		{
			SerialNumber = 0,
			EVBSerial = 0,
			QuerySerialNumber = 0,
			MCUFirmwareVersion = 1,
			MCUVersion = 1,
			QueryVersion = 1,
			CPLDBuild = 2,
			CPLDVersion = 2,
			QueryCPLDCode = 2,
			EVB_Type = 3,
			EVBType = 3,
			QueryBoard = 3
		}

		public Identifier()
		{
		}

		/// <summary>
		/// Returns the display text of one query. Throws CommunicationException when the board
		/// cannot be reached.
		/// </summary>
		public static string Query(string mcuIdentifier, QueryTypeOption what)
		{
			switch (what)
			{
				case QueryTypeOption.SerialNumber:
					return SerialNumberDevice.ReadSerialNumberDevice(mcuIdentifier, SerialNumberDevice.SLAVE_ADDRESS);
				case QueryTypeOption.MCUFirmwareVersion:
					PrecisionClkLowLevel mcu = new PrecisionClkLowLevel();
					try
					{
						mcu.Open(mcuIdentifier);
						return mcu.QueryMCUFirmwareVersion();
					}
					finally
					{
						mcu.Close();
					}
				case QueryTypeOption.CPLDBuild:
					PrecisionClkLowLevelPin cpld = new PrecisionClkLowLevelPin();
					try
					{
						cpld.Open(mcuIdentifier);
						return cpld.ReadReg(CPLD.BUILD_REGISTER).ToString();
					}
					finally
					{
						cpld.Close();
					}
				default:
					return new EEPROM(mcuIdentifier, EEPROM.SLAVE_ADDRESS).ReadEVBVersion().ToString();
			}
		}

		/// <summary>
		/// I2C address of DSPLL "A" to "D" (any case).
		/// </summary>
		public static byte GetI2CAddress(string letter, bool isA2Zero)
		{
			return (byte)(I2C_ADDR_A + "ABCD".IndexOf(letter.ToUpper(CultureInfo.InvariantCulture)) + (isA2Zero ? 0 : 4));
		}

		/// <summary>
		/// 0 to 3 gives "A" to "D"; other numbers give an empty string.
		/// </summary>
		public static string GetApolloLetter(int deviceNumber)
		{
			return deviceNumber >= 0 && deviceNumber < 4 ? "ABCD".Substring(deviceNumber, 1) : "";
		}

		/// <summary>
		/// Display name of the chip for window titles.
		/// </summary>
		public static string GetApolloString(ChipTypeOption chipType)
		{
			return chipType.ToString();
		}
	}
}
