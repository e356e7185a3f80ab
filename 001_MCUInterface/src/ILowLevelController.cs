namespace MCUInterface
{
	/// <summary>
	/// Defines the communication protocol from the user interface to the low level controller
	/// </summary>
	public interface ILowLevelController
	{
		/// <summary>
		/// Opens a connection with a USB to I2C adapter
		/// </summary>
		/// <param name="serialNumber">Serial number of the adapter</param>
		/// <param name="slaveAddress">I2C address of the slave device</param>
		void Open(string serialNumber, int slaveAddress);

		/// <summary>
		/// Loads an xml file containing the register names their addresses and defaults
		/// </summary>
		/// <param name="fileName">The name of the register map file</param>
		void ReadRegisterMapFile(string fileName);

		/// <summary>
		/// Sets the I2C address of the slave device
		/// </summary>
		/// <param name="address">I2C address of the slave device</param>
		void SetAddress(byte address);

		/// <summary>
		/// Writes one byte to the register set for the I2C transaction
		/// </summary>
		/// <param name="data">data to be written</param>
		void Write(byte data);

		/// <summary>
		/// Reads one byte from the registers after I2C transaction
		/// </summary>
		/// <returns>byte from slave device</returns>
		byte Read();

		/// <summary>
		/// Closes the connection and frees the system resources
		/// </summary>
		void Close();
	}
	
	public interface  ILowLevelControllerPin
	{
		void Open(string serialNumber);
		void WriteReg(byte address, byte data);
		byte ReadReg(byte address);
		void SetPin(byte address, byte bitPosition, byte pinValue);
		byte ReadPin(byte address, byte bitPosition);
		void Close();
	}
}
