// Plain stand-in for the .NET Framework Chart control (System.Windows.Forms.DataVisualization),
// whose renderer is not rebuilt here: areas, axes, strip lines and legends only keep the
// settings the program gives them; the Chart paints its data as text lines without them.
using System.Collections.ObjectModel;
using System.Drawing;

namespace System.Windows.Forms.DataVisualization.Charting
{
	public class ChartAreaCollection : Collection<ChartArea> { }

	public class ChartArea
	{
		public string Name { get; set; } = "";
		public Color BackColor { get; set; }
		public ChartArea3DStyle Area3DStyle { get; } = new ChartArea3DStyle();
		public ElementPosition Position { get; } = new ElementPosition();
		public ElementPosition InnerPlotPosition { get; } = new ElementPosition();
		public ChartCursor CursorX { get; } = new ChartCursor();
		public ChartCursor CursorY { get; } = new ChartCursor();
		public Axis AxisX { get; } = new Axis();
		public Axis AxisY { get; } = new Axis();
	}

	public class ChartArea3DStyle
	{
		public bool Enable3D { get; set; }
	}

	/// <summary>Position in percent of the chart.</summary>
	public class ElementPosition
	{
		public bool Auto { get; set; } = true;
		public float X { get; set; }
		public float Y { get; set; }
		public float Width { get; set; }
		public float Height { get; set; }
	}

	// Named ChartCursor, not Cursor, so that Cursor in files importing this namespace stays
	// the Windows Forms one.
	public class ChartCursor
	{
		public bool IsUserEnabled { get; set; }
		public bool IsUserSelectionEnabled { get; set; }
	}

	public class Axis
	{
		public string Title { get; set; } = "";
		public LabelStyle LabelStyle { get; } = new LabelStyle();
		public int LabelAutoFitMinFontSize { get; set; } = 6;
		public TickMark MajorTickMark { get; } = new TickMark();
		public bool IsLabelAutoFit { get; set; } = true;
		public StripLinesCollection StripLines { get; } = new StripLinesCollection();
	}

	public class LabelStyle
	{
		public double Interval { get; set; }
	}

	public class TickMark
	{
		public double Interval { get; set; }
	}

	public class StripLinesCollection : Collection<StripLine> { }

	public class StripLine
	{
		public Color BorderColor { get; set; }
		public int BorderWidth { get; set; } = 1;
		public ChartDashStyle BorderDashStyle { get; set; }
		public Color ForeColor { get; set; }
		public double IntervalOffset { get; set; }
		public double StripWidth { get; set; }
		public string Text { get; set; } = "";
	}

	public class LegendCollection : Collection<Legend> { }

	public class Legend
	{
		public string Name { get; set; } = "";
		public float MaximumAutoSize { get; set; } = 50;
		public int ShadowOffset { get; set; }
		public LegendItemOrder LegendItemOrder { get; set; }
	}
}
