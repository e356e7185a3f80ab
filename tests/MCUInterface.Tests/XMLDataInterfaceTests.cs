using System.IO;
using System.Text;
using ChipConfiguration;
using MCUInterface;
using Xunit;

namespace MCUInterface.Tests
{
	public class XMLDataInterfaceTests
	{
		private const string CONFIG =
			"<chipConfig>" +
			"<group chip=\"Si5375\"><regMap>" +
			"<setting><name>ICAL</name><longName>Calibrate</longName><hidden>false</hidden><readOnly>false</readOnly><selfClearing>true</selfClearing><numberOfBits>1</numberOfBits>" +
			"<register><addr>136</addr><mask>64</mask><startBit>6</startBit><lsb>0</lsb></register></setting>" +
			"<setting><name>SECRET</name><longName>s</longName><hidden>true</hidden><readOnly>false</readOnly><selfClearing>false</selfClearing><numberOfBits>1</numberOfBits>" +
			"<register><addr>1</addr><mask>1</mask><startBit>0</startBit><lsb>0</lsb></register></setting>" +
			"</regMap><pinOut>" +
			"<pinDescription><name>RSTB_A</name><longName>Reset</longName><pinNumber>1</pinNumber><address>1</address><mask>1</mask><startBit>0</startBit>" +
			"<pinOption><name>0</name><value>0</value></pinOption><pinOption><name>1</name><value>1</value></pinOption></pinDescription>" +
			"</pinOut></group>" +
			"<group chip=\"common\"><regMap>" +
			"<setting><name>RST_REG</name><longName>Reset</longName><hidden>false</hidden><readOnly>false</readOnly><selfClearing>true</selfClearing><numberOfBits>1</numberOfBits>" +
			"<register><addr>136</addr><mask>128</mask><startBit>7</startBit><lsb>0</lsb></register></setting>" +
			"</regMap><pinOut>" +
			"<pinDescription><name>LED</name><longName>LED</longName><pinNumber>2</pinNumber><address>2</address><mask>2</mask><startBit>1</startBit>" +
			"<pinOption><name>0</name><value>0</value></pinOption></pinDescription>" +
			"</pinOut></group>" +
			"</chipConfig>";

		private static XMLDataInterface Load()
		{
			XMLDataInterface data = new XMLDataInterface();
			data.LoadXMLDataFromStream(new MemoryStream(Encoding.UTF8.GetBytes(CONFIG)));
			return data;
		}

		[Fact]
		public void RegisterMapHasChipThenCommonSettingsWithoutHiddenOnes()
		{
			HashedArrayList list = Load().GetRegisterMap("SI5375");

			Assert.Equal(2, list.Count);
			Assert.Equal("ical", list.GetKeybyIndex(0));
			Assert.Equal("rst_reg", list.GetKeybyIndex(1));
			Assert.Equal(136, ((settingType)list.GetValueByKey("ical")).GetregisterAt(0).addr.Value);
		}

		[Fact]
		public void PinOutHasChipThenCommonPins()
		{
			HashedArrayList list = Load().GetPinOut("si5375");

			Assert.Equal(2, list.Count);
			Assert.Equal("rstb_a", list.GetKeybyIndex(0));
			Assert.Equal("led", list.GetKeybyIndex(1));
		}

		[Fact]
		public void UnknownChipGivesNull()
		{
			XMLDataInterface data = Load();

			Assert.Null(data.GetRegisterMap("Si5999"));
			Assert.Null(data.GetPinOut("Si5999"));
		}
	}
}
