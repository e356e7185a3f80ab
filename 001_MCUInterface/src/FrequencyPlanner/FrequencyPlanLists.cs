using System;
using System.Collections.Generic;
using System.IO;

namespace FrequencyPlanner
{
	/// <summary>
	/// The list part shared by the plan lists: Count, Item(index), Add and, for the planners, the rows themselves.
	/// </summary>
	public class FrequencyPlanList<T>
	{
		protected List<T> _items = new List<T>();

		public int Count
		{
			get { return _items.Count; }
		}

		public T this[int index]
		{
			get { return _items[index]; }
		}

		public void Add(T item)
		{
			_items.Add(item);
		}

		internal List<T> Items
		{
			get { return _items; }
		}

		internal void AddRange(IEnumerable<T> items)
		{
			_items.AddRange(items);
		}
	}

	/// <summary>
	/// Exact plans from FrequencyPlanMultiple.
	/// </summary>
	public class FrequencyPlanListM : FrequencyPlanList<FrequencyPlanValuesM>
	{
		/// <summary>
		/// Sorts by f3, lowest first.
		/// </summary>
		public void Sortf3Ascending()
		{
			_items.Sort((a, b) => a.f3.CompareTo(b.f3));
		}
	}

	/// <summary>
	/// Inexact plans, kept sorted with the smallest |error| first (then the highest f3).
	/// </summary>
	public class FrequencyPlanListInexact : FrequencyPlanList<FrequencyPlanValuesInexact>
	{
		internal static int CompareByError(FrequencyPlanValuesInexact a, FrequencyPlanValuesInexact b)
		{
			int c = Math.Abs(a.foutError).CompareTo(Math.Abs(b.foutError));
			return c != 0 ? c : b.f3.CompareTo(a.f3);
		}

		/// <summary>
		/// Writes the plans with the columns of the wizard's grid.
		/// </summary>
		public void SaveToCSVFile(string path)
		{
			using (StreamWriter w = new StreamWriter(path))
			{
				w.WriteLine("Plan Number,Actual CKOUT1 (MHz),Error (PPM),f3 (kHz),fosc (GHz),N1,N2,N3");
				for (int i = 0; i < _items.Count; i++)
				{
					FrequencyPlanValuesInexact p = _items[i];
					w.WriteLine(string.Join(",", (i + 1).ToString(), (p.foutActual / 1e6).ToString("f6"), p.foutError.ToString("f6"),
						(p.f3 / 1e3).ToString("f3"), (p.fosc / 1e9).ToString("f6"), p.N1.ToString(), p.N2.ToString(), p.N31.ToString()));
				}
			}
		}
	}

	/// <summary>
	/// Free-run plans, kept sorted with the smallest |error| first.
	/// </summary>
	public class FrequencyPlanListFreeRun : FrequencyPlanList<FrequencyPlanValuesFreeRun>
	{
		/// <summary>
		/// Writes the plans with the columns of the free-run wizard's grid.
		/// </summary>
		public void SaveToCSVFile(string path)
		{
			using (StreamWriter w = new StreamWriter(path))
			{
				w.WriteLine("Plan Number,Error (PPM),Actual CKOUT1 / OSC_P/OSC_N,OSC_P/OSC_N (MHz),Actual CKOUT1 (MHz),f3 (kHz),fosc (GHz),N1,N2,N31,N32");
				for (int i = 0; i < _items.Count; i++)
				{
					FrequencyPlanValuesFreeRun p = _items[i];
					w.WriteLine(string.Join(",", (i + 1).ToString(), p.foutError.ToString("f6"), p.ratio.ToString("f6"), (p.xaxbFreq / 1e6).ToString("f6"),
						(p.foutActual / 1e6).ToString("f6"), (p.f3 / 1e3).ToString("f3"), (p.fosc / 1e9).ToString("f6"),
						p.N1.ToString(), p.N2.ToString(), p.N31.ToString(), p.N32.ToString()));
				}
			}
		}
	}
}
