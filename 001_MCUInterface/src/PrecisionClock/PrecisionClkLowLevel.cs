using System;
using System.IO;
using MCUInterface;

namespace PrecisionClock
{
	/// <summary>
	/// Raw register access to one DSPLL (slave address -1) or to a slave device on the EVB
	/// (slave address 0 and up) through the MCU.
	/// DUT commands (CommunicateWithDUT): command is the chip's serial instruction byte
	/// (CMD_SET_ADDRESS, CMD_WRITE, CMD_READ, CMD_READ_INCREMENT), data is the register address or
	/// the value written, and in I2C mode one optional byte follows: the 7-bit I2C address of the
	/// DSPLL. The device keeps the register pointer. Byte 1 of the reply is the value read.
	/// Slave devices (CommunicateWithSlaveDevice): the pointer is kept here; a write sends
	/// [address, value], a read sends [address] and receives one byte.
	/// </summary>
	public class PrecisionClkLowLevel : ILowLevelController
	{
		public const byte CMD_SET_ADDRESS = 0x00;
		public const byte CMD_WRITE = 0x40;
		public const byte CMD_READ = 0x80;
		public const byte CMD_READ_INCREMENT = 0xA0;

		// RST_REG is bit 7 and ICAL bit 6 of register 136 (chip register map)
		private const byte RESET_ICAL_REGISTER = 136;
		private const byte RST_REG = 0x80;
		private const byte ICAL = 0x40;
		private const int TIMEOUT_MS = 100;

		private F32xMCUCommunication _mcu = new F32xMCUCommunication();
		private F32xMCUCommunication.CommunicationModeType _mode = F32xMCUCommunication.CommunicationModeType.SPI;
		private int _i2cAddress = PrecisionClockEVB.Identifier.I2C_ADDR_A;
		private int _slaveAddress = -1;
		private byte _address;

		public PrecisionClkLowLevel()
		{
		}

		/// <summary>
		/// SPI (the default) or I2C; used from the next Open.
		/// </summary>
		public F32xMCUCommunication.CommunicationModeType CommunicationMode
		{
			get { return _mode; }
			set { _mode = value; }
		}

		/// <summary>
		/// 7-bit I2C address of the DSPLL, used in I2C mode.
		/// </summary>
		public int I2C_ADDRESS
		{
			get { return _i2cAddress; }
			set { _i2cAddress = value; }
		}

		public void Open(string serialNumber)
		{
			Open(serialNumber, -1);
		}

		public void Open(string serialNumber, int slaveAddress)
		{
			_slaveAddress = slaveAddress;
			_mcu.CommunicationWithDUTMode = _mode;
			_mcu.Open(serialNumber);
		}

		/// <summary>
		/// Reads a register map text file ("addr, XXh" lines) and writes it to the open device.
		/// </summary>
		public void ReadRegisterMapFile(string fileName)
		{
			WriteMap(DUTBase.GenericReadRegisterMapTextFile(fileName));
		}

		public void SetAddress(byte address)
		{
			_address = address;
			if (_slaveAddress < 0) SendToDUT(CMD_SET_ADDRESS, address);
		}

		public void Write(byte data)
		{
			if (_slaveAddress < 0)
			{
				SendToDUT(CMD_WRITE, data);
				return;
			}
			byte[] packet = new byte[] { _address, data };
			_mcu.CommunicateWithSlaveDevice((byte)_slaveAddress, ref packet, 0, TIMEOUT_MS);
		}

		public byte Read()
		{
			if (_slaveAddress < 0) return SendToDUT(CMD_READ, 0);
			byte[] packet = new byte[] { _address };
			return _mcu.CommunicateWithSlaveDevice((byte)_slaveAddress, ref packet, 1, TIMEOUT_MS)[1];
		}

		/// <summary>
		/// Reads the register at the pointer and moves the pointer to the next address.
		/// </summary>
		public byte ReadAndIncrement()
		{
			if (_slaveAddress < 0) return SendToDUT(CMD_READ_INCREMENT, 0);
			byte data = Read();
			_address++;
			return data;
		}

		/// <summary>
		/// Writes every register of the map to the open device.
		/// </summary>
		public void WriteMap(RegisterMap map)
		{
			for (int i = 0; i < map.Count; i++)
			{
				SetAddress(map.Address(i));
				Write(map.Register(i));
			}
		}

		/// <summary>
		/// Soft reset through the RST_REG bit.
		/// </summary>
		public void Reset()
		{
			SetAddress(RESET_ICAL_REGISTER);
			Write(RST_REG);
		}

		/// <summary>
		/// Starts the internal calibration through the ICAL bit.
		/// </summary>
		public void SetICAL()
		{
			SetAddress(RESET_ICAL_REGISTER);
			Write(ICAL);
		}

		public string QueryMCUFirmwareVersion()
		{
			return _mcu.QueryMicrocodeVersion().ToString("0.00", System.Globalization.CultureInfo.InvariantCulture);
		}

		/// <summary>
		/// Safe to call when Open failed or was never called.
		/// </summary>
		public void Close()
		{
			_mcu.Close();
		}

		byte SendToDUT(byte command, byte data)
		{
			byte[] i2cAddress = null;
			if (_mode == F32xMCUCommunication.CommunicationModeType.I2C) i2cAddress = new byte[] { (byte)_i2cAddress };
			return _mcu.CommunicateWithDUT(command, data, i2cAddress, TIMEOUT_MS)[1];
		}
	}
}
