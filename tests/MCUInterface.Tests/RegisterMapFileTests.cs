/*
 * Tests text parsing of register maps, where each line pairs a decimal address with a hex value
 * ending in 'h', and '#' starts a comment. DUTBase.GenericReadRegisterMapTextFile reads a single
 * map, and malformed lines make it throw CommunicationException. A RegisterMap built from a stream
 * either keeps repeated addresses or refuses them, depending on its boolean flag. ClockFileReader
 * splits input into #REGISTER_MAP sections.
 */
using System;
using System.Collections;
using System.IO;
using System.Text;
using MCUInterface;
using Xunit;

namespace MCUInterface.Tests
{
	public class RegisterMapFileTests
	{
		/// <summary>
		/// Encodes the text as ASCII so each test can feed an in-memory reader.
		/// </summary>
		private static StreamReader Reader(string text)
		{
			return new StreamReader(new MemoryStream(Encoding.ASCII.GetBytes(text)));
		}

		[Fact]
		public void ReadsPairsSkippingCommentsAndBlankLines()
		{
			// Only three pairs survive here, because the header comment, the blank line, the
			// whitespace-only line and the trailing "# note" are all ignored.
			RegisterMap map = DUTBase.GenericReadRegisterMapTextFile(Reader("# header\n\n  5, 0Ah\n10,1Fh # note\n   \n255, FFh\n"));

			Assert.Equal(3, map.Count);
			Assert.Equal(new byte[] { 5, 10, 255 }, new[] { map.Address(0), map.Address(1), map.Address(2) });
			Assert.Equal(new byte[] { 0x0A, 0x1F, 0xFF }, new[] { map.Register(0), map.Register(1), map.Register(2) });
		}

		[Theory]
		[InlineData("5\n")]				// one element
		[InlineData("256, 0Ah\n")]		// address out of range
		[InlineData("x, 0Ah\n")]		// address not a number
		[InlineData("5, 0A\n")]			// missing 'h'
		[InlineData("5, ZZh\n")]		// value not hex
		public void BadLineThrows(string text)
		{
			Assert.Throws<CommunicationException>(() => DUTBase.GenericReadRegisterMapTextFile(Reader(text)));
		}

		[Fact]
		public void ListModeKeepsRepeatedAddressesUniqueModeRefusesThem()
		{
			// Only the underlying MemoryStream is passed on, not the reader.
			RegisterMap list = new RegisterMap(Reader("5, 01h\n5, 02h\n").BaseStream, false);
			Assert.Equal(2, list.Count);
			Assert.Equal(2, list.Register(1));
			// Looking up by address throws when that address repeats.
			Assert.Throws<ArgumentException>(() => list.GetRegister(5));

			Assert.Throws<ArgumentOutOfRangeException>(() => new RegisterMap(Reader("5, 01h\n5, 02h\n").BaseStream, true));
			RegisterMap unique = new RegisterMap(Reader("5, 01h\n6, 02h\n").BaseStream, true);
			Assert.Equal(2, unique.GetRegister(6));
		}

		[Fact]
		public void MultipleSectionsAreReturnedInFileOrder()
		{
			// The leading "# header" line forms no section, so three maps are expected.
			string text = "# header\n#REGISTER_MAP\n0, 01h\n1, 02h\n#END_REGISTER_MAP\n#REGISTER_MAP\n0, 03h\n#END_REGISTER_MAP\n#REGISTER_MAP\n0, 04h\n";

			ArrayList maps = new ClockFileReader().ParseMultipleRegMapSections(Reader(text));

			Assert.Equal(3, maps.Count);
			Assert.Equal(2, ((RegisterMap)maps[0]).Count);
			Assert.Equal(2, ((RegisterMap)maps[0]).GetRegister(1));
			Assert.Equal(3, ((RegisterMap)maps[1]).GetRegister(0));
			// a section the input ends in before its end token
			Assert.Equal(4, ((RegisterMap)maps[2]).GetRegister(0));
		}

		[Fact]
		public void RepeatedAddressInASectionThrows()
		{
			string text = "#REGISTER_MAP\n0, 01h\n0, 02h\n#END_REGISTER_MAP\n";

			Assert.Throws<ArgumentOutOfRangeException>(() => new ClockFileReader().ParseMultipleRegMapSections(Reader(text)));
		}
	}
}
