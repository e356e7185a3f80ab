using Xunit;
namespace MCUInterface.Tests
{
	public class SmokeTests
	{
		[Fact]
		public void Enum_names_are_setting_names()
		{
			Assert.Equal("ICAL", PrecisionClock.PrecisionClockSettingType.ICAL.ToString());
		}
	}
}
