using PrecisionClock;

namespace PrecisionClockEVB
{
	/// <summary>
	/// The board-ID EEPROM on the EVB, a slave device; byte 0 holds the EVB type.
	/// </summary>
	public class EEPROM
	{
		public const int SLAVE_ADDRESS = 0;
		private const byte EVB_TYPE_ADDRESS = 0;

		public enum EVBType
		{
			None = 0,
			Si5326BMO,
			Si5368OMO,
			Si5316Leapfrog,
			Si5319Leapfrog,
			Si5322_3Leapfrog,
			Si5325_6Leapfrog,
			Si5365_6Leapfrog,
			Si5367_8Leapfrog,
			Si5324Leapfrog,
			Si5369Leapfrog,
			Si5327Leapfrog,
			Si5328Leapfrog
		}

		private string _mcuIdentifier;
		private int _slaveAddress;

		/// <param name="slaveAddress">Slave address of the EEPROM on the EVB (SLAVE_ADDRESS)</param>
		public EEPROM(string mcuIdentifier, int slaveAddress)
		{
			_mcuIdentifier = mcuIdentifier;
			_slaveAddress = slaveAddress;
		}

		/// <summary>
		/// An unknown type number gives None.
		/// </summary>
		public EVBType ReadEVBVersion()
		{
			PrecisionClkLowLevel eeprom = new PrecisionClkLowLevel();
			try
			{
				eeprom.Open(_mcuIdentifier, _slaveAddress);
				eeprom.SetAddress(EVB_TYPE_ADDRESS);
				byte type = eeprom.Read();
				return System.Enum.IsDefined(typeof(EVBType), (int)type) ? (EVBType)type : EVBType.None;
			}
			finally
			{
				eeprom.Close();
			}
		}
	}
}
