// Plain stand-in for the .NET Framework Chart control (System.Windows.Forms.DataVisualization),
// whose renderer is not rebuilt here: series and points hold the data that the Chart paints as
// text lines; their appearance properties are kept but not drawn.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
	/// <summary>Series by index or by current name; any change repaints the chart.</summary>
	public class SeriesCollection : Collection<Series>
	{
		private readonly Chart m_Chart;

		internal SeriesCollection(Chart chart) { m_Chart = chart; }

		public Series this[string name]
		{
			get
			{
				return this.FirstOrDefault(s => s.Name == name)
					?? throw new ArgumentException("No series named '" + name + "' in the SeriesCollection.");
			}
		}

		public Series Add(string name)
		{
			var s = new Series { Name = name };
			Add(s);
			return s;
		}

		protected override void InsertItem(int index, Series item)
		{
			base.InsertItem(index, item);
			m_Chart.Invalidate();
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			m_Chart.Invalidate();
		}
	}

	/// <summary>Appearance shared by series and points.</summary>
	public class DataPointCustomProperties
	{
		internal readonly Dictionary<string, string> m_Proprietes = new Dictionary<string, string>();

		public Color Color { get; set; }
		public Color BackSecondaryColor { get; set; }
		public ChartHatchStyle BackHatchStyle { get; set; }
		public Color BorderColor { get; set; }
		public int BorderWidth { get; set; } = 1;
		public string ToolTip { get; set; } = "";

		public void SetCustomProperty(string name, string propertyValue) { m_Proprietes[name] = propertyValue; }
	}

	public class Series : DataPointCustomProperties
	{
		public string Name { get; set; } = "";
		public string ChartArea { get; set; } = "";
		public string Legend { get; set; } = "";
		public SeriesChartType ChartType { get; set; }
		public string CustomProperties { get; set; } = "";
		public bool IsValueShownAsLabel { get; set; }
		public bool IsVisibleInLegend { get; set; } = true;
		public Color LabelBackColor { get; set; }
		public string LegendText { get; set; } = "";
		public string Label { get; set; } = "";
		public string LabelFormat { get; set; } = "";
		public string LegendToolTip { get; set; } = "";
		public int ShadowOffset { get; set; }
		public int MarkerSize { get; set; } = 5;
		public string XValueMember { get; set; } = "";
		public string YValueMembers { get; set; } = "";
		public DataPointCollection Points { get; } = new DataPointCollection();
	}

	public class DataPointCollection : Collection<DataPoint>
	{
		/// <summary>A point labelled x with the values y (DBNull counts as 0).</summary>
		public int AddXY(object xValue, params object[] yValue)
		{
			Add(new DataPoint
			{
				AxisLabel = Convert.ToString(xValue),
				YValues = yValue.Select(y => y is DBNull ? 0 : Convert.ToDouble(y)).ToArray()
			});
			return Count - 1;
		}
	}

	public class DataPoint : DataPointCustomProperties
	{
		public string AxisLabel { get; set; } = "";
		public double[] YValues { get; set; } = { 0 };

		/// <summary>Custom property by name, e.g. point("Exploded") = "true".</summary>
		public string this[string name]
		{
			get { string v; return m_Proprietes.TryGetValue(name, out v) ? v : ""; }
			set { m_Proprietes[name] = value; }
		}
	}
}
