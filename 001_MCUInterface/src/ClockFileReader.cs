using System;
using System.IO;
using System.Text;
using System.Collections;
using System.Text.RegularExpressions;
using System.Collections.Generic;


namespace MCUInterface
{
	/// <summary>
	/// Contains methods for clock simulation files and device profile files.
	/// </summary>
	public class ClockFileReader
	{

		/// <summary>
		/// One dictionary per INPUT or OUTPUT block, mapping each "key: value" line to its text.
		/// </summary>
		public class ChannelList : List<Dictionary<string, string>>
		{
		}


		/// <summary>
		/// This token is located in the [profile] section of the Profile file
		/// and is used to embed the target software .exe versioning information in
		/// the .WCF and .DPF files.  This token name must match the software EXE file.
		/// </summary>
		public const string SOFTWARE_VER = "software version";

		/// <summary>
		/// Public and mutable, shared by every instance.
		/// </summary>
		public static string TEMP_REG_MAP_DIR = "";

		private const string TEMP_REG_MAP_FILE = "tempRegMapFile.txt";

		/// <summary>
		/// Parses a register map configuration file.
		/// Throws FileParserException if an error occurred while 
		/// parsing the file.
		/// </summary>
		/// <param name="fileName">file name</param>
		public RegisterMap ParseRegMapFile(string fileName)
		{
			StreamReader stream = new StreamReader(fileName);
			RegisterMap map = ParseRegMapFile(stream);
			stream.Close();
			return map;
		}

		/// <summary>
		/// Parses a register map configuration file.
		/// Throws FileParserException if an error occurred while 
		/// parsing the file.  The file address order may contain duplicate
		/// addresses.
		/// </summary>
		/// <param name="sr">the stream reader</param>
		public RegisterMap ParseRegMapFile(StreamReader sr)
		{
			// pass the stream encapsulated by the reader
			return new RegisterMap(sr.BaseStream, false);
		}

		/// <summary>
		/// Parses a register map configuration section that may exist with 
		/// other sections in a bigger file.
		/// Throws FileParserException if an error occurred while 
		/// parsing the file.
		/// </summary>
		/// <param name="reader">stream of valid data with a comment token at the start of the stream (#REGISTER_MAP)</param>
		/// <returns>a RegisterMap</returns>
		public RegisterMap ParseRegMapFileSection(StreamReader reader)
		{

			if (reader == null)
				throw new ArgumentOutOfRangeException("file reader", "The file reader is null.");

			bool readNow = false;
			StreamWriter writer = null;
			StreamReader rtnReader = null;

			string tempFileName = string.Empty;
			// A fresh temporary file is created for each call, and the finally block removes it
			// whatever the outcome.
			tempFileName = System.IO.Path.GetTempFileName();
			System.IO.FileInfo fi = new System.IO.FileInfo(tempFileName);
			fi.Attributes = FileAttributes.Temporary;

			try
			{
				string line;
				// Lines before the opening token are skipped, so the reader may sit anywhere
				// before a section.
				while (true)
				{
					line = reader.ReadLine();
					// At end of input with no opening token the result is null; with an unclosed
					// section the lines read so far are still parsed.
					if (line == null)
					{
						// see if we ever started reading this section
						if (readNow == false)
						{
							// we never found anything - this is an empty section
							return null;
						}
						writer.Close();
						break;	// escape from loop
					}
					// Matched as a substring. "#END_REGISTER_MAP" does not contain "#REGISTER_MAP"
					// (the '#' comes before END), so the end token reaches the branch below.
					if (line.IndexOf("#REGISTER_MAP") > -1)
					{
						readNow = true;
						writer = new StreamWriter(tempFileName, false);
					}
					else if (line.IndexOf("#END_REGISTER_MAP") > -1)
					{
						if(writer != null)
							writer.Close();
						// Stops right after the end token so the reader is left at the next
						// section for repeated calls.
						break;
					}
					else // just a comment or data
					{
						if (readNow == true)
						{
							writer.WriteLine(line);
						}
						// else we haven't gotten down to the reg map
					}
				}
				rtnReader = new StreamReader(tempFileName);
				// Parsed in unique-address mode, so a repeated address inside a section throws
				// ArgumentOutOfRangeException.
				return new RegisterMap(rtnReader.BaseStream, true);
			}
			catch (Exception e)
			{
				throw e;
			}
			finally
			{
				// Readers and writers are closed before the delete, since the temp file cannot be
				// removed while open.
				if (rtnReader != null)
				{
					rtnReader.Close();
				}
				if (writer != null)
				{
					writer.Close();
				}
				if (fi.Exists)
				{
					File.Delete(tempFileName);
				}
			}
		}

		/// <summary>
		/// Parses all the register maps in a file and returns an ArrayList of 
		/// RegisterMap objects with each item indicating a register map section
		/// in the text file.
		/// </summary>
		/// <param name="fileName"></param>
		/// <returns>Returns an ArrayList of RegisterMap objects.</returns>
		public ArrayList ParseMultipleRegMapSections(string fileName)
		{
			StreamReader reader = null;
			try
			{
				reader = new StreamReader(fileName);
				return ParseMultipleRegMapSections(reader);
			}
			catch (Exception e)
			{
				throw (e);
			}
			finally
			{
				if (reader != null)
					reader.Close();
			}
		}

		/// <summary>
		/// Parses all the register maps in a file and returns an ArrayList of 
		/// RegisterMap objects with each item indicating a register map section
		/// in the text file.
		/// </summary>
		/// <param name="reader"></param>
		/// <returns>Returns an ArrayList of RegisterMap objects.</returns>
		public ArrayList ParseMultipleRegMapSections(StreamReader reader)
		{
			ArrayList regMapList = new ArrayList();

			try
			{
				while (true)
				{
					// Peek returning -1 marks end of stream; each loop pass takes one register map
					// section.
					int avail = reader.Peek();
					if (avail == -1)
					{
						break;
					}
					RegisterMap map = ParseRegMapFileSection(reader);
					if (map != null)
					{
						// Each section is copied before storing it in the result list.
						regMapList.Add(map.Clone());
					}
				}
				return regMapList;
			}
			catch (Exception e)
			{
				throw (e);
			}
		}

		/// <summary>
		/// Parses a profile from a file.
		/// </summary>
		/// <param name="fileName">the profile text file</param>
		/// <returns>the profile lines as a single string</returns>
		public string ParseProfileHeaderString(string fileName)
		{
			StreamReader reader = null;
			try
			{
				reader = new StreamReader(fileName);
				return ParseProfileHeaderString(reader);
			}
			catch (Exception e)
			{
				throw (e);
			}
			finally
			{
				if (reader != null)
				{
					reader.Close();
				}
			}
		}

		/// <summary>
		/// Parses a profile from a file.
		/// </summary>
		/// <param name="reader">a valid stream reader</param>
		/// <returns>the profile lines as a single string</returns>
		public string ParseProfileHeaderString(StreamReader reader)
		{

			if (reader == null)
				throw new ArgumentOutOfRangeException("file reader", "The file reader is null.");

			StringBuilder rtnStr = new StringBuilder();
			bool readNow = false;
			while (true)
			{
				string line = reader.ReadLine();
				if (line == null)
				{
					// see if we ever started reading this section
					if (readNow == false)
					{
						// we never found anything - this is an empty section
						return null;
					}
					break;	// escape from loop
				}
				// A line containing "#PROFILE" starts collection, and lines after it up to the
				// next register map token are gathered.
				if (line.IndexOf("#PROFILE") > -1)
				{
					readNow = true;		// found the section
				}
				else if (line.IndexOf("#REGISTER_MAP") > -1)
				{
					// Stops at the register map token. "#END_PROFILE" does not contain "#PROFILE",
					// so the end token is collected like any other profile line.
					break;		// escape when we hit the next register map
				}
				else // just a comment or data
				{
					if (readNow == true)
					{
						// Keeps only the text between the first and second '#'. A line with no '#'
						// is left out.
						string[] split = line.Split(new char[] { '#' });
						if (split.Length > 1)
							rtnStr.AppendLine(split[1]);
					}
				}
			}
			return rtnStr.ToString();
		}


		/// <summary>
		///  We get our strings setup from a text file, we extract our strings
		///  out of text file here, this is a helper function to extract information
		///  on inputs of the gui.
		/// </summary>
		/// <param name="toBeParsed">Paramerter, holds Text To Be parsed</param>
		public ChannelList GetInputList(string toBeParsed)
		{
			// Matches text from a line starting "INPUT" to the next line starting "END_INPUT".
			// [^\000] matches any character but NUL, so it runs across lines, and the lazy
			// quantifier keeps each block separate.
			Regex r_inputHeaderString = new Regex("^INPUT([^\\000]+?)^END_INPUT", RegexOptions.Multiline);
			// Splits each line at its first colon; leading spaces go and the value runs to line
			// end. A later duplicate key overwrites the earlier one.
			Regex r_indivString = new Regex("^\\s*([^:]+):\\s*(.+?)$", RegexOptions.Multiline);
			ChannelList rethashArr = new ChannelList();
			foreach (Match match in r_inputHeaderString.Matches(toBeParsed))
			{
				string m_str = match.Result("$1");
				Dictionary<string, string> rethash = new Dictionary<string, string>();
				foreach (Match m in r_indivString.Matches(m_str))
				{
					rethash[m.Result("$1")] = m.Result("$2");
				}
				rethashArr.Add(rethash);
			}
			return rethashArr;
		}

		/// <summary>
		///  We get our strings setup from a text file, we extract our strings
		///  out of text file here, this is a helper function to extract information
		///  on outputs of the gui.
		/// </summary>
		/// <param name="toBeParsed">Paramerter, holds Text To Be parsed</param>
		public ChannelList GetOutputList(string toBeParsed)
		{
			// Same as the input pattern but for OUTPUT and END_OUTPUT blocks.
			Regex r_outputHeaderString = new Regex("^OUTPUT([^\\000]+?)^END_OUTPUT", RegexOptions.Multiline);
			Regex r_indivString = new Regex("^\\s*([^:]+):\\s*(.+?)$", RegexOptions.Multiline);
			ChannelList rethashArr = new ChannelList();
			foreach (Match match in r_outputHeaderString.Matches(toBeParsed))
			{
				string m_str = match.Result("$1");
				Dictionary<string, string> rethash = new Dictionary<string, string>();
				foreach (Match m in r_indivString.Matches(m_str))
				{
					rethash[m.Result("$1")] = m.Result("$2");
				}
				rethashArr.Add(rethash);
			}
			return rethashArr;
		}

		/// <summary>
		/// Parses all the profiles in a file and returns an ArrayList of 
		/// ArrayLists indicating the comments for each profile in the file.
		/// </summary>
		/// <param name="fileName">the profile text file</param>
		/// <returns>an ArrayList of comments</returns>
		public ArrayList ParseMultipleProfileHeaders(string fileName)
		{
			StreamReader reader = null;
			try
			{
				// Opened outside the main try, so a failed open throws before the finally block
				// runs.
				reader = new StreamReader(fileName);
			}
			catch (Exception e)
			{
				throw (e);
			}

			ArrayList profileHeaders = new ArrayList();

			try
			{
				while (true)
				{
					int avail = reader.Peek();
					if (avail == -1)
					{
						break;
					}
					// A null header means the rest of the stream held no profile and is left out
					// of the list.
					ArrayList header = ParseProfileHeader(reader);
					if (header != null)
					{
						profileHeaders.Add(header);
					}
				}
				return profileHeaders;
			}
			catch (Exception e)
			{
				throw (e);
			}
			finally
			{
				if (reader != null)
				{
					reader.Close();
				}
			}
		}

		/// <summary>
		/// Parses a profile from a file.
		/// </summary>
		/// <param name="fileName">the profile text file</param>
		/// <returns>an ArrayList of comments</returns>
		public ArrayList ParseProfileHeader(string fileName)
		{
			StreamReader reader = null;
			try
			{
				reader = new StreamReader(fileName);
				return ParseProfileHeader(reader);
			}
			catch (Exception e)
			{
				throw (e);
			}
			finally
			{
				if (reader != null)
				{
					reader.Close();
				}
			}
		}

		/// <summary>
		/// Parses a profile from a file.
		/// </summary>
		/// <param name="reader">a valid stream reader</param>
		/// <returns>an ArrayList of comments</returns>
		public ArrayList ParseProfileHeader(StreamReader reader)
		{

			if (reader == null)
				throw new ArgumentOutOfRangeException("file reader", "The file reader is null.");

			ArrayList lines = new ArrayList();
			bool readNow = false;
			try
			{
				while (true)
				{
					string line = reader.ReadLine();
					if (line == null)
					{
						// see if we ever started reading this section
						if (readNow == false)
						{
							// we never found anything - this is an empty section
							return null;
						}
						break;	// escape from loop
					}
					if (line.IndexOf("#PROFILE") > -1)
					{
						readNow = true;		// found the section
					}
					else if (line.IndexOf("#REGISTER_MAP") > -1)
					{
						break;		// escape when we hit the next register map
					}
					else // just a comment or data
					{
						if (readNow == true)
						{
							// Keeps the text between the first and second '#'; a line with no '#'
							// is left out.
							string[] split = line.Split(new char[] {'#'});
							if (split.Length > 1)
								lines.Add(split[1]);
						}
					}
				}
			}
			catch (Exception e)
			{
				throw (e);
			}
			return lines;
		}

		/// <summary>
		/// Scans an ArrayList looking for a line token with the
		/// specified value and splits the line based on the
		/// specified char.
		/// </summary>
		/// <param name="search">the search token</param>
		/// <param name="splitChar">the character to split the line on</param>
		/// <param name="headerLines">an ArrayList of comments</param>
		/// <returns>the parsed string data</returns>
		public string GetElement(string search, char splitChar, ArrayList headerLines)
		{
			// Matching is case-insensitive, and the first line that contains the token wins.
			string searchToken = search.ToLower();
			for (int i = 0; i < headerLines.Count; ++i)
			{
				string line = (String)(headerLines[i]);
				line = line.ToLower();
				if (line.IndexOf(searchToken) > -1)
				{
					string[] split = line.Split(new char[] { splitChar });
					// The returned value is lower-cased. A matched line without splitChar throws
					// IndexOutOfRangeException.
					return split[1].Trim();
				}
			}
			// An empty string means no line matched.
			return "";
		}

		/// <summary>
		/// Scans an ArrayList looking for a line token with the
		/// specified value and returns the line.
		/// </summary>
		/// <param name="search">the search token</param>
		/// <param name="headerLines">an ArrayList of comments</param>
		/// <returns>the data on the line</returns>
		public string GetLine(string search, ArrayList headerLines)
		{
			for (int i = 0; i < headerLines.Count; ++i)
			{
				string line = (String)(headerLines[i]);
				line = line.ToLower();
				// Only the line is lower-cased here, so a search string with capital letters never
				// matches.
				if (line.IndexOf(search) > -1)
				{
					return line;
				}
			}
			return "";
		}


		/// <summary>
		/// Scans an ArrayList to extract the software version string from
		/// the profile.
		/// </summary>
		/// <param name="headerLines">an ArrayList of comments</param>
		/// <returns>the data on the line</returns>
		public string GetSoftwareVersion(ArrayList headerLines)
		{
			for (int i = 0; i < headerLines.Count; ++i)
			{
				string line = (String)(headerLines[i]);
				line = line.ToLower();
				// Expects "software version = value"; the value comes back lower-cased and
				// trimmed.
				if (line.IndexOf(SOFTWARE_VER) > -1)
				{
					string[] split = line.Split(new char[] { '=' });
					return split[1].Trim();
				}
			}
			return "";
		}

	}
}
