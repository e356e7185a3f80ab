using System.Text;
using MCUInterface;

namespace PrecisionClockEVB
{
	/// <summary>
	/// The serial-number device on the EVB, a slave device that answers with the board's serial
	/// number as ASCII text.
	/// </summary>
	public static class SerialNumberDevice
	{
		public const int SLAVE_ADDRESS = 2;
		private const byte SERIAL_NUMBER_LENGTH = 16;

		/// <param name="slaveAddress">Slave address of the device on the EVB (SLAVE_ADDRESS)</param>
		public static string ReadSerialNumberDevice(string mcuIdentifier, int slaveAddress)
		{
			F32xMCUCommunication mcu = new F32xMCUCommunication();
			try
			{
				mcu.Open(mcuIdentifier);
				byte[] none = null;
				byte[] reply = mcu.CommunicateWithSlaveDevice((byte)slaveAddress, ref none, SERIAL_NUMBER_LENGTH, 100);
				return Encoding.ASCII.GetString(reply, 1, reply.Length - 1).TrimEnd('\0');
			}
			finally
			{
				mcu.Close();
			}
		}
	}
}
