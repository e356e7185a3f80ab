using System;
using System.Collections.Generic;
using System.Xml;
using MCUInterface;
using ChipConfiguration;

namespace PrecisionClock
{
	/// <summary>
	/// Saves a DSPLL's writable settings and its pins to an XML settings file, and loads such a
	/// file back into the device objects.
	/// </summary>
	public class SettingsFileManager
	{
		/// <summary>
		/// The file entries that could not be loaded, one message each.
		/// </summary>
		public class LoadFileError : List<string>
		{
			public override string ToString()
			{
				return string.Join("\r\n", ToArray());
			}
		}

		private string _fileName;
		private ChipTypeOption _chipType;
		private PrecisionClkPin _pins;
		private PrecisionClk _dut;

		public SettingsFileManager(string fileName, ChipTypeOption chipType, PrecisionClkPin pins)
			: this(fileName, chipType, pins, null)
		{
		}

		public SettingsFileManager(string fileName, ChipTypeOption chipType, PrecisionClkPin pins, PrecisionClk dut)
		{
			_fileName = fileName;
			_chipType = chipType;
			_pins = pins;
			_dut = dut;
		}

		/// <summary>
		/// Writes the file: the chip, the DSPLL letter and a comment, then every writable setting
		/// (when there is a register device) and every pin by option name.
		/// </summary>
		public void Save2(string dspllLetter, string comment)
		{
			XmlDocument doc = new XmlDocument();
			XmlElement root = doc.CreateElement("settingsFile");
			root.SetAttribute("chip", _chipType.ToString());
			root.SetAttribute("dspll", dspllLetter);
			root.SetAttribute("comment", comment);
			doc.AppendChild(root);

			if (_dut != null)
			{
				for (int i = 0; i < _dut.SettingCount; i++)
				{
					settingType setting = _dut.GetSettingInformation(i);
					if (setting.readOnly2.BoolValue() || setting.selfClearing.BoolValue())
						continue;
					XmlElement e = doc.CreateElement("setting");
					e.SetAttribute("name", setting.name.Value);
					e.InnerText = _dut.ReadSetting(setting.name.Value).ToString();
					root.AppendChild(e);
				}
			}
			for (int i = 0; i < _pins.PinDescriptionCount; i++)
			{
				string name = _pins.GetPinDescription(i).name.Value;
				XmlElement e = doc.CreateElement("pin");
				e.SetAttribute("name", name);
				e.InnerText = _pins.GetPinAsString(name);
				root.AppendChild(e);
			}
			doc.Save(_fileName);
		}

		/// <summary>
		/// Loads the file into the pins (and settings) when it was saved for this chip. Entries
		/// that cannot be written are skipped and listed in the result.
		/// </summary>
		public LoadFileError CheckFileParametersAndLoad()
		{
			LoadFileError errors = new LoadFileError();
			XmlDocument doc = new XmlDocument();
			doc.Load(_fileName);
			XmlElement root = doc.DocumentElement;
			if (root.GetAttribute("chip") != _chipType.ToString())
			{
				errors.Add("The file is for " + root.GetAttribute("chip") + ", not for " + _chipType.ToString() + ".");
				return errors;
			}

			foreach (XmlElement e in root.SelectNodes("setting"))
			{
				try
				{
					if (_dut == null)
						throw new DUTException("There is no register device to load the setting into.");
					_dut.WriteSetting(e.GetAttribute("name"), ulong.Parse(e.InnerText));
				}
				catch (Exception ex)
				{
					errors.Add("Setting " + e.GetAttribute("name") + ": " + ex.Message);
				}
			}
			foreach (XmlElement e in root.SelectNodes("pin"))
			{
				try
				{
					_pins.SetPin(e.GetAttribute("name"), e.InnerText);
				}
				catch (Exception ex)
				{
					errors.Add("Pin " + e.GetAttribute("name") + ": " + ex.Message);
				}
			}
			return errors;
		}
	}
}
