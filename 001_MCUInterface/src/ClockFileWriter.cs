using System;
using System.IO;

namespace MCUInterface
{
	/// <summary>
	/// This class is used to write clock configuration files to a given
	/// stream or path name.
	/// </summary>
	public abstract class ClockFileWriter
	{
		// some string tokens to make it easier to write the file
		public const string COM = "# ";			// used to create a comment line
		/// <summary>
		/// Section tokens already end in CRLF and are written with Write, not WriteLine, so each
		/// stays on its own line without an extra blank line.
		/// </summary>
		public const string BEGIN_HEADER = "#HEADER\r\n";
		public const string BEGIN_PROFILE = "#PROFILE\r\n";
		public const string BEGIN_INPUT = "#INPUT\r\n";
		public const string BEGIN_PLL = "#PLL\r\n";
		public const string BEGIN_OUTPUT = "#OUTPUT\r\n";
		public const string BEGIN_REG_MAP = "#REGISTER_MAP\r\n";
		public const string BEGIN_CONTROL = "#CONTROL_FIELD\r\n";

		public const string END_HEADER = "#END_HEADER\r\n";
		public const string END_PROFILE = "#END_PROFILE\r\n";
		public const string END_INPUT = "#END_INPUT\r\n";
		public const string END_PLL = "#END_PLL\r\n";
		public const string END_OUTPUT = "#END_OUTPUT\r\n";
		public const string END_REG_MAP = "#END_REGISTER_MAP\r\n";
		public const string END_CONTROL = "#END_CONTROL_FIELD\r\n";
		/// <summary>
		/// Written into every header; readers can use it to tell which layout a file follows.
		/// </summary>
		public const string FILE_VERSION_NUMBER = "3";

		// members
		protected StreamWriter _sw;

		/// <summary>
		/// Constructor.
		/// </summary>
		/// <param name="fileName">the file name</param>
		protected ClockFileWriter(string fileName)
		{
			// This writer owns the stream it opens and releases it only in Close.
			_sw = new StreamWriter(fileName);
		}

		/// <summary>
		/// Constructor.
		/// </summary>
		/// <param name="sw">the stream writer</param>
		protected ClockFileWriter(StreamWriter sw)
		{
			// The caller's writer is taken as is; Close will also close it.
			_sw = sw;
		}

		/// <summary>
		/// Creates the header.  Normally this will be the first item you
		/// write to the file.
		/// </summary>
		/// <param name="softwarePkgName">software name string</param>
		/// <param name="releaseNumber">software number string</param>
		/// <param name="releaseDate">software date string</param>
		/// <param name="chipType">chip type string</param>
		public void WriteHeader(string softwarePkgName, string releaseNumber, string releaseDate, string chipType)
		{
			// write the section begin token
			_sw.Write(BEGIN_HEADER);

			// make some general comments at the beginning
			_sw.WriteLine("# Date: " + System.DateTime.Now.ToLongDateString() + " " + System.DateTime.Now.ToShortTimeString());
			// The header lines begin with "# " so they read as comments in the same way as the
			// other section lines.
			_sw.WriteLine("# File Version: " + FILE_VERSION_NUMBER);
			_sw.WriteLine("# Software Name: " + softwarePkgName);
			_sw.WriteLine("# Software Version: " + releaseNumber);
			_sw.WriteLine("# Software Date: " + releaseDate);
			_sw.WriteLine("# Part number: " + chipType);
			_sw.Write(END_HEADER);
		}

		/// <summary>
		/// Writes the specified frequency (name that as specified by the user) to the file.
		/// </summary>
		/// <param name="frequencyHz">the frequency in Hertz (Hz)</param>
		public void WriteFrequencyMHz(double frequencyHz)
		{
			// Uses the label "Frequency", which is what the PLL, input and output sections write.
			WriteFrequencyMHz("Frequency", frequencyHz);
		}

		/// <summary>
		/// Writes the specified frequency (name that as specified by the user) to the file.
		/// </summary>
		/// <param name="frequencyHz">the frequency in Hertz (Hz)</param>
		public void WriteFrequencyMHz(string name, double frequencyHz)
		{
			// Converts Hz to MHz with six decimals: 25000000 Hz gives "# Frequency (MHz):
			// 25.000000". The decimal separator follows the current culture.
			_sw.WriteLine(COM + name + " (MHz): " + String.Format("{0:0.000000}", frequencyHz / 1e6));
		}

		/// <summary>
		/// Writes the specified comment to the file.  This is a pass through 
		/// to the file stream writer.
		/// </summary>
		/// <param name="comment">the comment</param>
		public void WriteComment(string comment)
		{
			_sw.WriteLine(COM + comment);
		}

		/// <summary>
		/// Writes the specified line to the file.  This is a pass through 
		/// to the file stream writer.
		/// </summary>
		/// <param name="line">the line</param>
		public void WriteLine(string line)
		{
			_sw.WriteLine(line);
		}

		/// <summary>
		/// Writes the specified register address and data to the file in 
		/// proper format.
		/// </summary>
		/// <param name="addr">the address</param>
		/// <param name="data">the register value</param>
		public void WriteRegister(byte addr, byte data)
		{
			// Differs from RegisterMap's format by a space after the comma: address 5, value 10
			// gives "  5, 0Ah".
			string registerFields = addr.ToString().PadLeft(3, ' ') + ", " +
									data.ToString("X").PadLeft(2, '0') + "h";
			_sw.WriteLine(registerFields);
		}

		/// <summary>
		/// Writes a token to the file that represents the start of 
		/// a Register Map.
		/// </summary>
		public void WriteBeginRegMap()
		{
			_sw.Write(BEGIN_REG_MAP);
		}

		/// <summary>
		/// Writes a token to the file that represents the end of 
		/// a Register Map.
		/// </summary>
		public void WriteEndRegMap()
		{
			_sw.Write(END_REG_MAP);
		}

		/// <summary>
		/// Writes a token to the file that represents the start of 
		/// a Control Field region.
		/// </summary>
		public void WriteBeginControlField()
		{
			_sw.Write(BEGIN_CONTROL);
		}

		/// <summary>
		/// Writes a token to the file that represents the end of 
		/// a Control Field region.
		/// </summary>
		public void WriteEndControlField()
		{
			_sw.Write(END_CONTROL);
		}

		/// <summary>
		/// Writes a token to the file that represents the start of 
		/// a Profile region.
		/// </summary>
		/// <param name="name">the profile's name</param>
		public void WriteBeginProfile(string name)
		{
			_sw.Write(BEGIN_PROFILE);
			// The name follows straight after the token, which the header readers pick up as a
			// "#"-split line.
			_sw.WriteLine("# Name: " + name);
		}

		/// <summary>
		/// Writes a token to the file that represents the end of 
		/// a Profile region.
		/// </summary>
		public void WriteEndProfile()
		{
			_sw.Write(END_PROFILE);
		}

		/// <summary>
		/// Writes a token to the file that represents the start of 
		/// a PLL region.
		/// </summary>
		/// <param name="name">the channel's name</param>
		/// <param name="frequencyHz">the PLL frequency in Hertz</param>
		public void WriteBeginPLL(string name, double frequencyHz)
		{
			_sw.Write(BEGIN_PLL);
			_sw.WriteLine("# Name: " + name);
			WriteFrequencyMHz(frequencyHz);
		}

		/// <summary>
		/// Writes a token to the file that represents the end of 
		/// a PLL region.
		/// </summary>
		public void WriteEndPLL()
		{
			_sw.Write(END_PLL);
		}

		/// <summary>
		/// Writes a token to the file that represents the start of 
		/// an Input channel region.
		/// </summary>
		/// <param name="name">the channel's name</param>
		/// <param name="channel">the channel</param>
		/// <param name="frequencyHz">the input's frequency in Hertz</param>
		public void WriteBeginInput(string name, string channel, double frequencyHz)
		{
			_sw.Write(BEGIN_INPUT);
			_sw.WriteLine("# Name: " + name);
			_sw.WriteLine("# Channel: " + channel);
			WriteFrequencyMHz(frequencyHz);
		}

		/// <summary>
		/// Writes a token to the file that represents the end of 
		/// an Input channel region.
		/// </summary>
		public void WriteEndInput()
		{
			_sw.Write(END_INPUT);
		}

		/// <summary>
		/// Writes a token to the file that represents the start of 
		/// an Output channel region.
		/// </summary>
		/// <param name="name">the channel's name</param>
		/// <param name="channel">the channel</param>
		/// <param name="frequencyHz">the output's frequency in Hertz</param>
		public void WriteBeginOutput(string name, string channel, double frequencyHz)
		{
			_sw.Write(BEGIN_OUTPUT);
			_sw.WriteLine("# Name: " + name);
			_sw.WriteLine("# Channel: " + channel);
			WriteFrequencyMHz(frequencyHz);
		}

		/// <summary>
		/// Writes a token to the file that represents the end of 
		/// an Output channel region.
		/// </summary>
		public void WriteEndOutput()
		{
			_sw.Write(END_OUTPUT);
		}

		/// <summary>
		/// Closes the writer.
		/// </summary>
		public void Close()
		{
			// Flushes before closing so buffered text reaches the file.
			_sw.Flush();
			_sw.Close();
		}
	}
}
