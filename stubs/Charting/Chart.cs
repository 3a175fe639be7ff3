// Plain stand-in for the .NET Framework Chart control (System.Windows.Forms.DataVisualization),
// whose renderer is not rebuilt here: it holds the chart's data and paints it as text lines,
// one line a point ("series: label = value"), series after series.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;

namespace System.Windows.Forms.DataVisualization.Charting
{
	public class Chart : Control, ISupportInitialize
	{
		public Chart()
		{
			ChartAreas = new ChartAreaCollection();
			Legends = new LegendCollection();
			Series = new SeriesCollection(this);
			DataManipulator = new DataManipulator(this);
		}

		public ChartAreaCollection ChartAreas { get; }
		public LegendCollection Legends { get; }
		public SeriesCollection Series { get; }
		public DataManipulator DataManipulator { get; }
		public object DataSource { get; set; }
		public GradientStyle BackGradientStyle { get; set; }

		/// <summary>Raised before each painting (screen or SaveImage).</summary>
		public event EventHandler Customize;

		public void BeginInit() { }
		public void EndInit() { }

		/// <summary>Refills every series from DataSource, walked in its current order: X
		/// (XValueMember) becomes the AxisLabel, Y comes from the column named YValueMembers.</summary>
		public void DataBind()
		{
			foreach (var s in Series)
			{
				s.Points.Clear();
				foreach (object ligne in (IEnumerable)DataSource)
				{
					var colonnes = TypeDescriptor.GetProperties(ligne);
					s.Points.AddXY(colonnes[s.XValueMember].GetValue(ligne), colonnes[s.YValueMembers].GetValue(ligne));
				}
			}
			Invalidate();
		}

		/// <summary>The point whose text line is under (x, y).</summary>
		public HitTestResult HitTest(int x, int y)
		{
			var resultat = new HitTestResult();
			int ligne = y >= 0 && x >= 0 && x < Width ? y / Font.Height : -1;
			foreach (var s in Series)
			{
				if (ligne >= 0 && ligne < s.Points.Count)
				{
					resultat.ChartElementType = ChartElementType.DataPoint;
					resultat.Series = s;
					resultat.PointIndex = ligne;
					break;
				}
				ligne -= s.Points.Count;
			}
			return resultat;
		}

		/// <summary>Writes what Paint shows as a bitmap; the stream is left at position 0.</summary>
		public void SaveImage(Stream imageStream, ImageFormat format)
		{
			using (var image = new Bitmap(Math.Max(Width, 1), Math.Max(Height, 1)))
			{
				using (var g = Graphics.FromImage(image))
				{
					g.Clear(BackColor);
					Dessiner(g);
				}
				image.Save(imageStream, format);
			}
			imageStream.Position = 0;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Dessiner(e.Graphics);
		}

		private void Dessiner(Graphics g)
		{
			Customize?.Invoke(this, EventArgs.Empty);
			int ligne = 0;
			using (var pinceau = new SolidBrush(ForeColor))
				foreach (var s in Series)
					foreach (var p in s.Points)
						g.DrawString(s.Name + ": " + p.AxisLabel + " = " + p.YValues.FirstOrDefault(), Font, pinceau, 0, ligne++ * Font.Height);
		}
	}

	public class HitTestResult
	{
		public ChartElementType ChartElementType { get; set; }
		public int PointIndex { get; set; } = -1;
		public Series Series { get; set; }
	}

	public class DataManipulator
	{
		private readonly Chart m_Chart;

		internal DataManipulator(Chart chart)
		{
			m_Chart = chart;
			Statistics = new StatisticFormula(chart);
		}

		public StatisticFormula Statistics { get; }

		/// <summary>Replaces the points of the series named output (created and appended when no
		/// series has that name) with copies of the points of the series named input.</summary>
		public void CopySeriesValues(string inputSeries, string outputSeries)
		{
			var copies = m_Chart.Series[inputSeries].Points
				.Select(p => new DataPoint { AxisLabel = p.AxisLabel, YValues = (double[])p.YValues.Clone() }).ToList();
			var sortie = m_Chart.Series.FirstOrDefault(s => s.Name == outputSeries) ?? m_Chart.Series.Add(outputSeries);
			sortie.Points.Clear();
			copies.ForEach(sortie.Points.Add);
			m_Chart.Invalidate();
		}
	}

	public class StatisticFormula
	{
		private readonly Chart m_Chart;

		internal StatisticFormula(Chart chart) { m_Chart = chart; }

		/// <summary>Average of the first Y values; throws (from here) on an empty series.</summary>
		[MethodImpl(MethodImplOptions.NoInlining)]
		public double Mean(string inputSeriesName)
		{
			var points = m_Chart.Series[inputSeriesName].Points;
			if (points.Count == 0)
				throw new InvalidOperationException("Series '" + inputSeriesName + "' has no points.");
			return points.Average(p => p.YValues[0]);
		}
	}

	public enum SeriesChartType { Point, Bar, StackedColumn, Pie }
	public enum GradientStyle { TopBottom }
	public enum LegendItemOrder { ReversedSeriesOrder }
	public enum ChartElementType { Nothing, DataPoint, LegendItem }
	public enum ChartHatchStyle { None, Percent10 }
	public enum ChartDashStyle { Dash }
}
