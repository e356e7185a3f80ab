using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using MCUInterface;
using FrequencyPlanner;

namespace PrecisionClock
{
	/// <summary>
	/// Saves and opens the register maps of the four DSPLLs A to D in one file: a header, then per
	/// DSPLL an optional profile with its frequency plan and a #REGISTER_MAP section.
	/// </summary>
	public class Si537xFileMgr
	{
		private const string LETTERS = "ABCD";
		/// <summary>
		/// CKIN1 of a plan read back from registers alone: the XA-XB frequency 006 uses for the
		/// idle plans (frmMain GetFreqPlanFromDevice(121109000)).
		/// </summary>
		private const long DEFAULT_FIN_HZ = 121109000;

		private ChipTypeOption _chipType;
		private PrecisionClk[] _duts;
		private PrecisionClkPin[] _pins;
		private FrequencyPlanValuesM[] _plans;
		private int[] _inputCounts;
		private int[] _outputCounts;
		private LoopBandwidthValues[] _loopBw;
		private double[] _errors;

		/// <summary>
		/// A small concrete ClockFileWriter (the base has protected constructors only).
		/// </summary>
		private class FileWriter : ClockFileWriter
		{
			public FileWriter(string fileName) : base(fileName) { }
		}

		public Si537xFileMgr(ChipTypeOption chipType, PrecisionClk[] duts, PrecisionClkPin[] pins)
			: this(chipType, duts, pins, null, null, null, null, null)
		{
		}

		public Si537xFileMgr(ChipTypeOption chipType, PrecisionClk[] duts, PrecisionClkPin[] pins, FrequencyPlanValuesM[] plans, int[] inputCounts, int[] outputCounts, LoopBandwidthValues[] loopBw, double[] errors)
		{
			_chipType = chipType;
			_duts = duts;
			_pins = pins;
			_plans = plans;
			_inputCounts = inputCounts;
			_outputCounts = outputCounts;
			_loopBw = loopBw;
			_errors = errors;
		}

		/// <summary>
		/// Writes the header, then for DSPLL A to D its plan (when there is one) and its register map.
		/// </summary>
		public void SaveFile(string fileName)
		{
			FileWriter writer = new FileWriter(fileName);
			try
			{
				AssemblyName name = Assembly.GetExecutingAssembly().GetName();
				writer.WriteHeader(name.Name, name.Version.ToString(), DateTime.Now.ToShortDateString(), _chipType.ToString());
				for (int i = 0; i < LETTERS.Length; i++)
				{
					if (_plans != null && _plans[i] != null)
						WritePlan(writer, i);
					writer.WriteComment("DSPLL " + LETTERS[i]);
					writer.WriteBeginRegMap();
					RegisterMap map = _duts[i].Map;
					for (int j = 0; j < map.Count; j++)
					{
						writer.WriteRegister(map.Address(j), map.Register(j));
					}
					writer.WriteEndRegMap();
				}
			}
			finally
			{
				writer.Close();
			}
		}

		private void WritePlan(ClockFileWriter writer, int i)
		{
			FrequencyPlanValuesM plan = _plans[i];
			string dspll = "DSPLL " + LETTERS[i];
			writer.WriteBeginProfile(dspll);
			writer.WriteBeginInput("CKIN1", "1", plan.fin1);
			writer.WriteEndInput();
			if (_inputCounts != null && _inputCounts[i] > 1)
			{
				writer.WriteBeginInput("CKIN2", "2", plan.fin2);
				writer.WriteEndInput();
			}
			writer.WriteBeginPLL(dspll, plan.fosc);
			writer.WriteFrequencyMHz("f3", plan.f3);
			writer.WriteComment("N1_HS: " + plan.N1_HS + ", NC1_LS: " + plan.NC1_LS + ", NC2_LS: " + plan.NC2_LS + ", N2_HS: " + plan.N2_HS + ", N2_LS: " + plan.N2_LS + ", N31: " + plan.N31 + ", N32: " + plan.N32);
			writer.WriteEndPLL();
			writer.WriteBeginOutput("CKOUT1", "1", plan.fout1);
			writer.WriteEndOutput();
			if (_outputCounts != null && _outputCounts[i] > 1)
			{
				writer.WriteBeginOutput("CKOUT2", "2", plan.fout2);
				writer.WriteEndOutput();
			}
			if (_loopBw != null && _loopBw[i] != null && _loopBw[i].Count > 0)
			{
				int row = _loopBw[i].Count - 1;
				writer.WriteComment("BWSEL_REG: " + _loopBw[i].GetkItem(row) + ", loop bandwidth (Hz): " + _loopBw[i].Getf3dbItem(row));
			}
			if (_errors != null && _errors.Length > i)
				writer.WriteComment("CKOUT1 error (ppm): " + _errors[i]);
			writer.WriteEndProfile();
		}

		/// <summary>
		/// Loads section A to D into device 0 to 3 (the file must hold exactly four), then takes each
		/// plan from the loaded dividers, with CKIN1 from the DSPLL's profile when the file has one.
		/// </summary>
		public void ParseFile(string fileName)
		{
			ClockFileReader reader = new ClockFileReader();
			ArrayList maps = reader.ParseMultipleRegMapSections(fileName);
			if (maps.Count != LETTERS.Length)
			{
				DUTException dutE = new DUTException("ParseFile: The file holds " + maps.Count + " register maps instead of one for each of the four DSPLLs. file = " + fileName);
				dutE.Log();
				throw dutE;
			}

			for (int i = 0; i < LETTERS.Length; i++)
			{
				RegisterMap map = (RegisterMap)maps[i];
				for (int j = 0; j < map.Count; j++)
				{
					_duts[i].WriteRegister(map.Address(j), map.Register(j));
				}
			}

			long[] finHz = new long[] { DEFAULT_FIN_HZ, DEFAULT_FIN_HZ, DEFAULT_FIN_HZ, DEFAULT_FIN_HZ };
			foreach (ArrayList profile in reader.ParseMultipleProfileHeaders(fileName))
			{
				int i = LETTERS.IndexOf(reader.GetElement("name", ':', profile).ToUpper().Replace("DSPLL ", ""));
				List<Dictionary<string, string>> inputs = reader.GetInputList(string.Join("\n", (string[])profile.ToArray(typeof(string))));
				if (i >= 0 && inputs.Count > 0)
					finHz[i] = (long)Math.Round(double.Parse(inputs[0]["Frequency (MHz)"]) * 1e6);
			}

			_plans = new FrequencyPlanValuesM[LETTERS.Length];
			_loopBw = new LoopBandwidthValues[LETTERS.Length];
			for (int i = 0; i < LETTERS.Length; i++)
			{
				_plans[i] = _duts[i].GetFrequencies(finHz[i], true, true);
				_loopBw[i] = new LoopBandwidth(_chipType).CalculateBandwidths(_plans[i]);
			}
		}

		public FrequencyPlanValuesM GetFreqPlan(int deviceNumber)
		{
			return _plans[deviceNumber];
		}

		public LoopBandwidthValues GetLoopBw(int deviceNumber)
		{
			return _loopBw[deviceNumber];
		}
	}
}
