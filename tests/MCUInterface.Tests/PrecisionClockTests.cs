/*
 * Exercises PrecisionClk and PrecisionClkPin on an Si5375 through whole round trips: a setting
 * that spans two registers, refused writes, the settings and pins the code looks up by name, a
 * frequency plan written as register codes and read back, and the two file formats, Si537xFileMgr
 * and SettingsFileManager. Most tests open the device off board with OpenDut; one theory case
 * works on the board with a second device object reading back.
 */
using System;
using System.IO;
using FrequencyPlanner;
using MCUInterface;
using PrecisionClock;
using Xunit;

namespace MCUInterface.Tests
{
	public class PrecisionClockTests
	{
		private static PrecisionClk OpenDut()
		{
			// The false first argument is the same off-board mode as the false case of the theory
			// below.
			PrecisionClk dut = new PrecisionClk();
			dut.Open(false, ChipTypeOption.Si5375, "Precision Clock EVB");
			return dut;
		}

		[Theory]
		[InlineData(false)]
		[InlineData(true)]	// on the stand-in board, DSPLL D (I2C 0x6B), read back by a second device object
		public void SettingSpanningTwoRegistersIsWrittenAndReadBack(bool onBoard)
		{
			PrecisionClk dut = new PrecisionClk();
			dut.Open(onBoard, ChipTypeOption.Si5375, "EVB0001");
			dut.EnableI2C(true, 0x6B);
			ulong flatValid = dut.ReadSetting(PrecisionClockSettingType.FLAT_VALID);

			dut.WriteSetting(PrecisionClockSettingType.FLAT, 0x1234);

			// On the board, the read-back comes from a fresh object, so the value has to come from
			// the device and not from the writer's in-memory copy.
			PrecisionClk check = dut;
			if (onBoard)
			{
				check = new PrecisionClk();
				check.EnableI2C(true, 0x6B);
				check.Open(true, ChipTypeOption.Si5375, "EVB0001");
			}
			Assert.Equal(0x1234UL, check.ReadSetting(PrecisionClockSettingType.FLAT));
			Assert.Equal(flatValid, check.ReadSetting(PrecisionClockSettingType.FLAT_VALID));
			// 0x1234 is split so that 0x12 is in the low 7 bits of register 17 and 0x34 is in
			// register 18; the top bit of register 17 is masked off here.
			Assert.Equal(0x12, check.ReadInMemoryRegister(17) & 0x7F);
			Assert.Equal(0x34, check.ReadInMemoryRegister(18));
		}

		[Theory]
		[InlineData(PrecisionClockSettingType.BWSEL_REG, 16)]	// 4 bits
		[InlineData(PrecisionClockSettingType.LOL_INT, 1)]		// read-only status
		public void RefusedWriteThrowsAndLeavesTheRegister(PrecisionClockSettingType setting, ulong value)
		{
			PrecisionClk dut = OpenDut();
			// The register byte is read before and after, so the test proves that a refused write
			// changes nothing.
			byte before = dut.ReadInMemoryRegister((byte)dut.GetSettingInformation(setting.ToString()).register.addr.Value);

			Assert.Throws<DUTException>(() => dut.WriteSetting(setting, value));
			Assert.Equal(before, dut.ReadInMemoryRegister((byte)dut.GetSettingInformation(setting.ToString()).register.addr.Value));
		}

		[Fact]
		public void ChipHasEverySettingAndPinTheCodeUsesAndUnknownChipIsRefused()
		{
			// PrecisionClk must refuse to open a chip type it has no configuration for.
			Assert.Throws<DUTException>(() => new PrecisionClk().Open(false, ChipTypeOption.Si5324, "Precision Clock EVB"));
			PrecisionClk dut = OpenDut();
			PrecisionClkPin pins = new PrecisionClkPin();
			pins.Open(false, ChipTypeOption.Si5375, "Precision Clock EVB");

			foreach (string name in Enum.GetNames(typeof(PrecisionClockSettingType)))
				Assert.Equal(name.ToLower(), dut.GetSettingInformation(name).name.Value.ToLower());
			// A lookup must succeed for each of these names, or the test fails.
			foreach (string name in new[] { "N1_HS", "NC1_LS", "NC2_LS", "N2_HS", "N2_LS", "N31", "N32", "FREE_RUN" })
				dut.GetSettingInformation(name);
			foreach (string name in new[] { "RSTb", "ref_lol" })
				pins.GetPinDescription(name);
			foreach (string letter in new[] { "A", "B", "C", "D" })
				foreach (string pin in new[] { "RSTB_", "CS_CA_", "CS_OUTPUT_ENABLE_", "IRQ_", "LOL_" })
					Assert.Equal(pin + letter, pins.GetPinDescription(pin.ToLower() + letter).name.Value);
		}

		[Fact]
		public void PinIsSetByOptionNameAndReadBackAsString()
		{
			PrecisionClkPin pins = new PrecisionClkPin();
			pins.Open(false, ChipTypeOption.Si5375, "Precision Clock EVB");

			pins.SetPin("rstb_B", "0");

			Assert.Equal("0", pins.GetPinAsString("RSTB_B"));
			// Setting DSPLL B's reset must leave DSPLL A's reset pin at "1".
			Assert.Equal("1", pins.GetPinAsString("RSTB_A"));
		}

		private static FrequencyPlanValuesM Plan()
		{
			// N1 = 5 x 8 = 40 and N2 = 10 x 50000 = 500000, so with CKIN1 at 19.44 MHz, f3 = 19.44
			// MHz / 2000 = 9720 Hz and fosc = 4.86 GHz.
			FrequencyPlanValuesM plan = new FrequencyPlanValuesM();
			plan.N1_HS = 5;
			plan.NC1_LS = 8;
			plan.NC2_LS = 16;
			plan.N2_HS = 10;
			plan.N2_LS = 50000;
			plan.N31 = 2000;
			plan.N32 = 1000;
			return plan;
		}

		[Fact]
		public void FrequencyPlanIsWrittenAsRegisterCodesAndReadBack()
		{
			PrecisionClk dut = OpenDut();

			dut.SetFrequencies(Plan());
			FrequencyPlanValuesM read = dut.GetFrequencies(19440000, true, true);

			Assert.Equal(new byte[] { 0xC0, 0xC3, 0x4F }, new[] { dut.ReadInMemoryRegister(40), dut.ReadInMemoryRegister(41), dut.ReadInMemoryRegister(42) });
			Assert.Equal(new long[] { 5, 8, 16, 10, 50000, 2000, 1000 }, new[] { read.N1_HS, read.NC1_LS, read.NC2_LS, read.N2_HS, read.N2_LS, read.N31, read.N32 });
			// fout1 = 4.86 GHz / 40 = 121.5 MHz, fout2 = 4.86 GHz / (5 x 16) = 60.75 MHz, fin2 =
			// 9720 Hz x 1000 = 9.72 MHz, and 121.5 / 19.44 reduces to 25/4.
			Assert.Equal(4.86e9, read.fosc, 0);
			Assert.Equal(121500000L, read.fout1);
			Assert.Equal(60750000L, read.fout2);
			Assert.Equal(9720000L, read.fin2);
			Assert.Equal(new long[] { 25, 4 }, new[] { read.numerator, read.denominator });
		}

		[Fact]
		public void FourDspllFileIsSavedAndParsedBack()
		{
			string file = Path.GetTempFileName();
			PrecisionClk[] duts = new PrecisionClk[4];
			PrecisionClkPin[] pins = new PrecisionClkPin[4];
			FrequencyPlanValuesM[] plans = new FrequencyPlanValuesM[4];
			for (int i = 0; i < 4; i++)
			{
				duts[i] = OpenDut();
				// Each DSPLL gets its own BWSEL_REG value, 1 to 4, so a section loaded into the
				// wrong device shows up.
				duts[i].WriteSetting(PrecisionClockSettingType.BWSEL_REG, (ulong)(i + 1));
				pins[i] = new PrecisionClkPin();
			}
			duts[0].SetFrequencies(Plan());
			plans[0] = duts[0].GetFrequencies(19440000, true, true);

			// Only plans[0] is set, so only DSPLL A gets a profile, and the zero counts keep CKIN2
			// and CKOUT2 out of it.
			new Si537xFileMgr(ChipTypeOption.Si5375, duts, pins, plans, new int[4], new int[4], new LoopBandwidthValues[4], new double[4]).SaveFile(file);
			Assert.Equal(4, new ClockFileReader().ParseMultipleRegMapSections(file).Count);
			// a blank line after a profile, as an editor leaves it
			File.WriteAllText(file, File.ReadAllText(file).Replace("#END_PROFILE\r\n", "#END_PROFILE\r\n\r\n"));

			PrecisionClk[] read = new PrecisionClk[4];
			for (int i = 0; i < 4; i++)
				read[i] = OpenDut();
			Si537xFileMgr mgr = new Si537xFileMgr(ChipTypeOption.Si5375, read, pins);
			mgr.ParseFile(file);
			File.Delete(file);

			for (int i = 0; i < 4; i++)
				Assert.Equal((ulong)(i + 1), read[i].ReadSetting(PrecisionClockSettingType.BWSEL_REG));
			// ParseFile takes CKIN1 from A's profile, so the plan read back from the registers
			// gets 19.44 MHz again instead of the default, and with it 121.5 MHz at CKOUT1.
			Assert.Equal(19440000L, mgr.GetFreqPlan(0).fin1);
			Assert.Equal(121500000L, mgr.GetFreqPlan(0).fout1);
		}

		[Fact]
		public void SettingsFileIsSavedAndLoadedOnlyForItsChip()
		{
			string file = Path.GetTempFileName();
			PrecisionClk dut = OpenDut();
			PrecisionClkPin pins = new PrecisionClkPin();
			pins.Open(false, ChipTypeOption.Si5375, "Precision Clock EVB");
			dut.WriteSetting(PrecisionClockSettingType.BWSEL_REG, 9);
			pins.SetPin("lol_c", "1");
			new SettingsFileManager(file, ChipTypeOption.Si5375, pins, dut).Save2("C", "");

			// The values are changed after saving, so only a load that works can bring back 9 and
			// "1".
			dut.WriteSetting(PrecisionClockSettingType.BWSEL_REG, 2);
			pins.SetPin("lol_c", "0");
			// For the wrong chip there is exactly one error, the chip message, and nothing is
			// loaded.
			Assert.Single(new SettingsFileManager(file, ChipTypeOption.Si5374, pins, dut).CheckFileParametersAndLoad());
			Assert.Empty(new SettingsFileManager(file, ChipTypeOption.Si5375, pins, dut).CheckFileParametersAndLoad());
			File.Delete(file);

			Assert.Equal(9UL, dut.ReadSetting(PrecisionClockSettingType.BWSEL_REG));
			Assert.Equal("1", pins.GetPinAsString("LOL_C"));
		}
	}
}
