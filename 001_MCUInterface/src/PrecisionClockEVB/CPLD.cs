using PrecisionClock;

namespace PrecisionClockEVB
{
	/// <summary>
	/// The CPLD on the EVB, a slave device of 16 byte registers; its bits drive and read the
	/// DSPLL pins (see PrecisionClkLowLevelPin). Register 0 holds the CPLD build.
	/// </summary>
	public class CPLD
	{
		public const int SLAVE_ADDRESS = 1;
		public const byte BUILD_REGISTER = 0;

		private PrecisionClkLowLevelPin _cpld = new PrecisionClkLowLevelPin();

		public CPLD()
		{
		}

		public void Open(string mcuIdentifier)
		{
			_cpld.Open(mcuIdentifier);
		}

		/// <summary>
		/// Sets the mask bits of CPLD register address.
		/// </summary>
		public void SetDigitalBits(byte address, byte mask)
		{
			_cpld.WriteReg(address, (byte)(_cpld.ReadReg(address) | mask));
		}

		/// <summary>
		/// Clears the mask bits of CPLD register address.
		/// </summary>
		public void ClearDigitalBits(byte address, byte mask)
		{
			_cpld.WriteReg(address, (byte)(_cpld.ReadReg(address) & ~mask));
		}

		public void WriteDigitalIOPort(byte address, byte data)
		{
			_cpld.WriteReg(address, data);
		}

		public void Close()
		{
			_cpld.Close();
		}
	}
}
