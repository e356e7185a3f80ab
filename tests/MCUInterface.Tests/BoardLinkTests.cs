using System;
using MCUInterface;
using PrecisionClock;
using PrecisionClockEVB;
using Xunit;

namespace MCUInterface.Tests
{
	/// <summary>
	/// The board link on the stand-in board (libSiUSBXp.so, serial number EVB0001 by default).
	/// </summary>
	public class BoardLinkTests
	{
		const string SERIAL = "EVB0001";

		private static PrecisionClkLowLevel OpenI2C(int i2cAddress)
		{
			PrecisionClkLowLevel dut = new PrecisionClkLowLevel();
			dut.CommunicationMode = F32xMCUCommunication.CommunicationModeType.I2C;
			dut.I2C_ADDRESS = i2cAddress;
			dut.Open(SERIAL);
			return dut;
		}

		private static byte ReadRegister(int i2cAddress, byte address)
		{
			PrecisionClkLowLevel dut = OpenI2C(i2cAddress);
			try
			{
				dut.SetAddress(address);
				return dut.Read();
			}
			finally
			{
				dut.Close();
			}
		}

		[Fact]
		public void DSPLLsAtTwoI2CAddressesKeepTheirOwnRegisters()
		{
			PrecisionClkLowLevel dut = OpenI2C(0x68);
			dut.SetAddress(31);
			dut.Write(0x5A);
			dut.Close();
			dut = OpenI2C(0x69);
			dut.SetAddress(31);
			dut.Write(0xA5);
			dut.Close();

			Assert.Equal(0x5A, ReadRegister(0x68, 31));
			Assert.Equal(0xA5, ReadRegister(0x69, 31));
		}

		[Fact]
		public void ReadAndIncrementWalksTheAddresses()
		{
			PrecisionClkLowLevel dut = new PrecisionClkLowLevel();
			try
			{
				dut.Open(SERIAL, -1);
				dut.SetAddress(0);
				byte[] walked = { dut.ReadAndIncrement(), dut.ReadAndIncrement(), dut.ReadAndIncrement() };
				byte[] single = new byte[3];
				for (byte i = 0; i < 3; i++)
				{
					dut.SetAddress(i);
					single[i] = dut.Read();
				}
				Assert.Equal(single, walked);
				Assert.NotEqual(walked[0], walked[1]);
			}
			finally
			{
				dut.Close();
			}
		}

		[Fact]
		public void WriteMapWritesEveryRegister()
		{
			RegisterMap map = new RegisterMap(true);
			map.AddRegister(40, 0x20);
			map.AddRegister(42, 0x31);
			PrecisionClkLowLevel dut = OpenI2C(0x6A);
			dut.WriteMap(map);
			dut.Close();

			Assert.Equal(0x20, ReadRegister(0x6A, 40));
			Assert.Equal(0x31, ReadRegister(0x6A, 42));
		}

		[Fact]
		public void OpenWithNoBoardThrowsCommunicationException()
		{
			PrecisionClkLowLevel dut = new PrecisionClkLowLevel();
			Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", "1");
			try
			{
				Assert.Throws<CommunicationException>(() => dut.Open(SERIAL, -1));
			}
			finally
			{
				Environment.SetEnvironmentVariable("SIUSBXP_NO_BOARD", null);
				dut.Close();
			}
		}

		[Theory]
		[InlineData(Identifier.QueryTypeOption.SerialNumber, "EVB0001")]
		[InlineData(Identifier.QueryTypeOption.MCUVersion, "1.00")]
		[InlineData(Identifier.QueryTypeOption.QueryCPLDCode, "3")]
		[InlineData(Identifier.QueryTypeOption.EVB_Type, "None")]
		public void QueryReadsTheBoard(Identifier.QueryTypeOption what, string text)
		{
			Assert.Equal(text, Identifier.Query(SERIAL, what));
		}

		[Theory]
		[InlineData("A", true, 0x68)]
		[InlineData("d", true, 0x6B)]
		[InlineData("b", false, 0x6D)]
		public void I2CAddressOfADSPLL(string letter, bool isA2Zero, int address)
		{
			Assert.Equal(address, Identifier.GetI2CAddress(letter, isA2Zero));
		}

		[Fact]
		public void EEPROMHoldsTheEVBType()
		{
			PrecisionClkLowLevel eeprom = new PrecisionClkLowLevel();
			try
			{
				eeprom.Open(SERIAL, EEPROM.SLAVE_ADDRESS);
				eeprom.SetAddress(0);
				eeprom.Write((byte)EEPROM.EVBType.Si5319Leapfrog);
				Assert.Equal(EEPROM.EVBType.Si5319Leapfrog, new EEPROM(SERIAL, EEPROM.SLAVE_ADDRESS).ReadEVBVersion());
				eeprom.Write((byte)EEPROM.EVBType.None);
			}
			finally
			{
				eeprom.Close();
			}
		}

		[Fact]
		public void CPLDSetsAndClearsPinBits()
		{
			CPLD cpld = new CPLD();
			PrecisionClkLowLevelPin pins = new PrecisionClkLowLevelPin();
			try
			{
				cpld.Open(SERIAL);
				cpld.WriteDigitalIOPort(2, 0x01);
				cpld.SetDigitalBits(2, 0xC0);
				cpld.ClearDigitalBits(2, 0x40);
				pins.Open(SERIAL);
				Assert.Equal(0x81, pins.ReadReg(2));
			}
			finally
			{
				pins.Close();
				cpld.Close();
			}
		}
	}
}
