using System.Threading;
using MCUInterface;

namespace PrecisionClock
{
	/// <summary>
	/// Pin access: the pins are bits of the CPLD registers on the EVB, reached as slave device
	/// PrecisionClockEVB.CPLD.SLAVE_ADDRESS. A pin address is a CPLD register number.
	/// </summary>
	public class PrecisionClkLowLevelPin : ILowLevelControllerPin
	{
		/// <summary>
		/// CPLD register holding RSTb of DSPLL A to D in bits 0 to 3.
		/// </summary>
		public const byte RSTB_REGISTER = 8;
		private const byte RSTB_A_BIT = 0;

		private PrecisionClkLowLevel _cpld = new PrecisionClkLowLevel();

		public PrecisionClkLowLevelPin()
		{
		}

		public void Open(string serialNumber)
		{
			_cpld.Open(serialNumber, PrecisionClockEVB.CPLD.SLAVE_ADDRESS);
		}

		public void WriteReg(byte address, byte data)
		{
			_cpld.SetAddress(address);
			_cpld.Write(data);
		}

		public byte ReadReg(byte address)
		{
			_cpld.SetAddress(address);
			return _cpld.Read();
		}

		public void SetPin(byte address, byte bitPosition, byte pinValue)
		{
			byte mask = (byte)(1 << bitPosition);
			byte data = ReadReg(address);
			WriteReg(address, (byte)(pinValue == 0 ? data & ~mask : data | mask));
		}

		public byte ReadPin(byte address, byte bitPosition)
		{
			return (byte)((ReadReg(address) >> bitPosition) & 1);
		}

		/// <summary>
		/// Pulses RSTb of DSPLL "A" to "D" low for 100 ms.
		/// </summary>
		public void Reset(char dspllLetter)
		{
			byte bit = (byte)(RSTB_A_BIT + "ABCD".IndexOf(char.ToUpper(dspllLetter)));
			SetPin(RSTB_REGISTER, bit, 0);
			Thread.Sleep(100);
			SetPin(RSTB_REGISTER, bit, 1);
		}

		public void Close()
		{
			_cpld.Close();
		}
	}
}
