// Stand-in for the TeeChart ActiveX renderer (the OCX behind AxTeeChart.AxTChart) where there is
// no COM. A plain managed chart: one line series with square pointers, a header, left and bottom
// axes, a tool list whose tool 1 is an annotation, and zoom. It answers, through ComStandInProxy,
// the ITChart / ISeries / IValueLists / IValueList / IAxes / IAxis / ITitles / IStrings /
// IToolList / ITools / IAnnotationTool / IZoom members the program calls, keeps the points and
// axis ranges, converts screen <-> value linearly, draws, and raises OnMouseDown / OnMouseMove /
// OnMouseUp through AxTChart's own event multicaster (AxTChartEventMulticaster).
// Without OcxState (the designer's saved chart) the chart starts as that saved chart is presumed
// to be: one red line series with visible pointers and two tools, tool 1 an annotation.
namespace AxTeeChart
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Drawing.Drawing2D;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using TeeChart;

    static class StandInFactory
    {
        public static IAxStandInControl Create(AxHost host)
        {
            return host is AxTChart ? new TChartStandIn(host) : null;
        }
    }

    /// <summary>A stand-in object reached through one transparent proxy.</summary>
    public abstract class StandInObject : MarshalByRefObject
    {
        object proxy;
        protected abstract Type[] Interfaces { get; }

        internal object Proxy
        {
            get { return proxy ?? (proxy = ComStandInProxy.Wrap(this, Interfaces)); }
        }
    }

    /// <summary>ITChart: the chart.</summary>
    public class TChartStandIn : StandInObject, IAxStandInControl
    {
        const int PointerSize = 4;                      // half size of a square pointer, in pixels

        readonly AxHost host;
        readonly List<SeriesStandIn> series = new List<SeriesStandIn>();
        readonly TitlesStandIn header;
        readonly AxesStandIn axes;
        readonly ZoomStandIn zoom;
        readonly ToolListStandIn tools;
        Point zoomStart, zoomEnd;
        bool zooming;

        public TChartStandIn(AxHost host)
        {
            this.host = host;
            header = new TitlesStandIn(this, "TeeChart");
            axes = new AxesStandIn(this);
            zoom = new ZoomStandIn(this);
            tools = new ToolListStandIn(this);
            series.Add(new SeriesStandIn(this, 0x0000FF));
            AutoRepaint = true;
        }

        protected override Type[] Interfaces { get { return new[] { typeof(ITChart) }; } }
        object IAxStandInControl.Ocx { get { return Proxy; } }

        // ---- ITChart members ----
        public bool ClipPoints { get; set; }
        public bool AutoRepaint { get; set; }
        public object Series(int seriesIndex) { return series[seriesIndex].Proxy; }
        public object get_aSeries(int seriesIndex) { return series[seriesIndex].Proxy; }
        public int SeriesCount { get { return series.Count; } }
        public object Header { get { return header.Proxy; } }
        public object Axis { get { return axes.Proxy; } }
        public object Zoom { get { return zoom.Proxy; } }
        public object Tools { get { return tools.Proxy; } }
        public void Repaint() { host.Invalidate(); }
        public void RemoveAllSeries() { series.Clear(); Changed(); }

        internal void Changed()
        {
            if (AutoRepaint)
                host.Invalidate();
        }

        /// <summary>The area inside the axes, in the control's pixels.</summary>
        internal Rectangle PlotRect
        {
            get
            {
                Rectangle r = host.ClientRectangle;
                return Rectangle.FromLTRB(r.Left + 55, r.Top + 30, Math.Max(r.Left + 56, r.Right - 60), Math.Max(r.Top + 31, r.Bottom - 28));
            }
        }

        internal IEnumerable<SeriesStandIn> AllSeries { get { return series; } }

        // ---- drawing ----
        public void Paint(Graphics g, Rectangle bounds)
        {
            g.SmoothingMode = SmoothingMode.None;
            using (var back = new LinearGradientBrush(bounds, Color.White, Color.FromArgb(0xE8, 0xE8, 0xF0), LinearGradientMode.Vertical))
                g.FillRectangle(back, bounds);
            Rectangle plot = PlotRect;
            g.FillRectangle(Brushes.White, plot);
            using (var font = new Font("Arial", 8f))
            using (var titleFont = new Font("Arial", 10f, FontStyle.Bold))
            using (var grid = new Pen(Color.Silver) { DashStyle = DashStyle.Dot })
            {
                string title = header.Caption;
                if (header.Visible && title.Length > 0)
                {
                    SizeF s = g.MeasureString(title, titleFont);
                    g.DrawString(title, titleFont, Brushes.Navy, bounds.Left + (bounds.Width - s.Width) / 2, bounds.Top + 6);
                }
                axes.LeftAxis.Draw(g, plot, font, grid);
                axes.BottomAxis.Draw(g, plot, font, grid);
                g.DrawRectangle(Pens.Gray, plot);

                Region clip = g.Clip;
                if (ClipPoints)
                    g.SetClip(Rectangle.Inflate(plot, 1, 1));
                foreach (SeriesStandIn s in series)
                    s.Draw(g);
                g.Clip = clip;

                foreach (ToolStandIn t in tools.All)
                    t.Draw(g, bounds, font);
            }
            if (zooming)
                using (var pen = new Pen(Color.Black) { DashStyle = DashStyle.Dash })
                    g.DrawRectangle(pen, Rectangle.FromLTRB(Math.Min(zoomStart.X, zoomEnd.X), Math.Min(zoomStart.Y, zoomEnd.Y), Math.Max(zoomStart.X, zoomEnd.X), Math.Max(zoomStart.Y, zoomEnd.Y)));
        }

        // ---- mouse: events first (as the control fires them), then the chart's own zoom ----
        /// <summary>
        /// AxTChart's sink (its private eventMulticaster, which CreateSink would make and hook to
        /// the OCX's connection point), made here the same way when there is none yet.
        /// </summary>
        AxTChartEventMulticaster Events
        {
            get
            {
                FieldInfo f = typeof(AxTChart).GetField("eventMulticaster", BindingFlags.Instance | BindingFlags.NonPublic);
                var m = (AxTChartEventMulticaster)f.GetValue(host);
                if (m == null)
                    f.SetValue(host, m = new AxTChartEventMulticaster((AxTChart)host));
                return m;
            }
        }

        static EMouseButton Button(MouseButtons b)
        {
            return b == MouseButtons.Right ? EMouseButton.mbRight : b == MouseButtons.Middle ? EMouseButton.mbMiddle : EMouseButton.mbLeft;
        }

        static EShiftState Shift()
        {
            Keys k = Control.ModifierKeys;
            EShiftState s = EShiftState.ssNone;
            if ((k & Keys.Shift) != 0) s |= EShiftState.ssShift;
            if ((k & Keys.Alt) != 0) s |= EShiftState.ssAlt;
            if ((k & Keys.Control) != 0) s |= EShiftState.ssCtrl;
            return s;
        }

        public void MouseDown(MouseEventArgs e)
        {
            Events.OnMouseDown(Button(e.Button), Shift(), e.X, e.Y);
            if (zoom.Enable && e.Button == MouseButtons.Left && PlotRect.Contains(e.Location))
            {
                zooming = true;
                zoomStart = zoomEnd = e.Location;
            }
        }

        public void MouseMove(MouseEventArgs e)
        {
            Events.OnMouseMove(Shift(), e.X, e.Y);
            if (zooming)
            {
                zoomEnd = e.Location;
                host.Invalidate();
            }
            Cursor c = Cursors.Default;
            foreach (SeriesStandIn s in series)
                if (s.Cursor != 0 && s.Clicked(e.X, e.Y) >= 0)
                    c = Cursors.Hand;
            if (host.Cursor != c)
                host.Cursor = c;
        }

        public void MouseUp(MouseEventArgs e)
        {
            if (zooming)
            {
                zooming = false;
                if (zoomEnd.X > zoomStart.X + 3 && zoomEnd.Y > zoomStart.Y + 3)
                {
                    // Dragged right and down: zoom to the box.
                    axes.BottomAxis.ZoomTo(axes.BottomAxis.ScreenToValue(zoomStart.X), axes.BottomAxis.ScreenToValue(zoomEnd.X));
                    axes.LeftAxis.ZoomTo(axes.LeftAxis.ScreenToValue(zoomEnd.Y), axes.LeftAxis.ScreenToValue(zoomStart.Y));
                }
                else if (zoomEnd.X < zoomStart.X - 3 || zoomEnd.Y < zoomStart.Y - 3)
                    zoom.Undo();
                host.Invalidate();
            }
            Events.OnMouseUp(Button(e.Button), Shift(), e.X, e.Y);
        }

        internal void UndoZoom()
        {
            axes.BottomAxis.ZoomTo(double.NaN, double.NaN);
            axes.LeftAxis.ZoomTo(double.NaN, double.NaN);
            Changed();
        }

        internal static Color OleColor(uint c)
        {
            return ColorTranslator.FromOle((int)c);
        }

        internal static void DrawPointer(Graphics g, Color color, int x, int y)
        {
            using (var b = new SolidBrush(color))
                g.FillRectangle(b, x - PointerSize, y - PointerSize, 2 * PointerSize + 1, 2 * PointerSize + 1);
            g.DrawRectangle(Pens.Black, x - PointerSize, y - PointerSize, 2 * PointerSize + 1, 2 * PointerSize + 1);
        }

        internal static bool Hits(int px, int py, int x, int y)
        {
            return Math.Abs(px - x) <= PointerSize + 1 && Math.Abs(py - y) <= PointerSize + 1;
        }

        internal ZoomStandIn ZoomState { get { return zoom; } }
        internal AxesStandIn Axes { get { return axes; } }
    }

    /// <summary>ISeries: a line series with pointers; X values in ValueLists(0), Y in ValueLists(1).</summary>
    public class SeriesStandIn : StandInObject
    {
        const uint TeeColor = 0x20000000;               // clTeeColor: "the series' colour"
        readonly TChartStandIn chart;
        readonly List<double> xs = new List<double>(), ys = new List<double>();
        readonly List<uint> colors = new List<uint>();
        readonly List<string> labels = new List<string>();
        readonly ValueListStandIn xList, yList;
        readonly ValueListsStandIn lists;

        public SeriesStandIn(TChartStandIn chart, uint color)
        {
            this.chart = chart;
            Color = color;
            Active = true;
            xList = new ValueListStandIn(chart, xs, "X");
            yList = new ValueListStandIn(chart, ys, "Y");
            lists = new ValueListsStandIn(xList, yList);
        }

        protected override Type[] Interfaces { get { return new[] { typeof(ISeries) }; } }

        public bool Active { get; set; }
        public uint Color { get; set; }
        public short Cursor { get; set; }
        public string Title { get; set; }
        public int Count { get { return xs.Count; } }
        public object XValues { get { return xList.Proxy; } }
        public object YValues { get { return yList.Proxy; } }
        public object ValueLists { get { return lists.Proxy; } }

        /// <summary>The Y value of a point (ISeries.get_/set_PointValue; also found by name).</summary>
        [IndexerName("PointValue")]
        public double this[int index]
        {
            get { return ys[index]; }
            set { ys[index] = value; chart.Changed(); }
        }

        public int AddXY(double AX, double AY, string ALabel, uint Value)
        {
            xs.Add(AX);
            ys.Add(AY);
            labels.Add(ALabel ?? "");
            colors.Add(Value);
            chart.Changed();
            return xs.Count - 1;
        }

        public int Add(double AValue, string ALabel, uint Value)
        {
            return AddXY(xs.Count, AValue, ALabel, Value);
        }

        public void Clear()
        {
            xs.Clear(); ys.Clear(); labels.Clear(); colors.Clear();
            chart.Changed();
        }

        public void Delete(int Index)
        {
            xs.RemoveAt(Index); ys.RemoveAt(Index); labels.RemoveAt(Index); colors.RemoveAt(Index);
            chart.Changed();
        }

        public int CalcXPos(int SomeValueIndex) { return CalcXPosValue(xs[SomeValueIndex]); }
        public int CalcYPos(int SomeValueIndex) { return CalcYPosValue(ys[SomeValueIndex]); }
        public int CalcXPosValue(double SomeValue) { return chart.Axes.BottomAxis.ValueToScreen(SomeValue); }
        public int CalcYPosValue(double SomeValue) { return chart.Axes.LeftAxis.ValueToScreen(SomeValue); }
        public double XScreenToValue(int ScreenCoord) { return chart.Axes.BottomAxis.ScreenToValue(ScreenCoord); }
        public double YScreenToValue(int ScreenCoord) { return chart.Axes.LeftAxis.ScreenToValue(ScreenCoord); }

        /// <summary>The index of the point whose pointer is under (x, y), or -1.</summary>
        public int Clicked(int XCoord, int YCoord)
        {
            if (!Active)
                return -1;
            for (int i = xs.Count - 1; i >= 0; i--)
                if (TChartStandIn.Hits(CalcXPos(i), CalcYPos(i), XCoord, YCoord))
                    return i;
            return -1;
        }

        internal Color PointColor(int i)
        {
            uint c = colors[i];
            return TChartStandIn.OleColor((c & 0xFF000000) != 0 ? Color : c);
        }

        internal double Min(bool x) { List<double> l = x ? xs : ys; double m = double.MaxValue; foreach (double v in l) m = Math.Min(m, v); return m; }
        internal double Max(bool x) { List<double> l = x ? xs : ys; double m = double.MinValue; foreach (double v in l) m = Math.Max(m, v); return m; }

        internal void Draw(Graphics g)
        {
            if (!Active)
                return;
            for (int i = 1; i < xs.Count; i++)
                using (var pen = new Pen(PointColor(i), 2))
                    g.DrawLine(pen, CalcXPos(i - 1), CalcYPos(i - 1), CalcXPos(i), CalcYPos(i));
            for (int i = 0; i < xs.Count; i++)
                TChartStandIn.DrawPointer(g, PointColor(i), CalcXPos(i), CalcYPos(i));
        }
    }

    /// <summary>IValueList: one list of a series' values; Value(i) is its default member.</summary>
    public class ValueListStandIn : StandInObject
    {
        readonly TChartStandIn chart;
        readonly List<double> values;

        public ValueListStandIn(TChartStandIn chart, List<double> values, string name)
        {
            this.chart = chart;
            this.values = values;
            Name = name;
        }

        protected override Type[] Interfaces { get { return new[] { typeof(IValueList) }; } }

        public string Name { get; set; }
        public int Count { get { return values.Count; } }

        /// <summary>Reading past Count gives 0, as the control's unchecked value array does.</summary>
        [IndexerName("Value")]
        public double this[int Index]
        {
            get { return Index >= 0 && Index < values.Count ? values[Index] : 0; }
            set { values[Index] = value; chart.Changed(); }
        }
    }

    /// <summary>IValueLists: Items(0) is the X list, Items(1) the Y list.</summary>
    public class ValueListsStandIn : StandInObject
    {
        readonly ValueListStandIn[] lists;
        public ValueListsStandIn(params ValueListStandIn[] lists) { this.lists = lists; }
        protected override Type[] Interfaces { get { return new[] { typeof(IValueLists) }; } }
        public int Count { get { return lists.Length; } }

        [IndexerName("Items")]
        public object this[int Index] { get { return lists[Index].Proxy; } }
    }

    /// <summary>IAxes: the chart's axes.</summary>
    public class AxesStandIn : StandInObject
    {
        public AxesStandIn(TChartStandIn chart)
        {
            LeftAxis = new AxisStandIn(chart, false);
            BottomAxis = new AxisStandIn(chart, true);
        }

        protected override Type[] Interfaces { get { return new[] { typeof(IAxes) }; } }
        internal AxisStandIn LeftAxis { get; private set; }
        internal AxisStandIn BottomAxis { get; private set; }
        public object Left { get { return LeftAxis.Proxy; } }
        public object Bottom { get { return BottomAxis.Proxy; } }
    }

    /// <summary>
    /// IAxis: a linear axis. Minimum / Maximum / SetMinMax fix the range (Automatic off);
    /// otherwise it spans the series' values. A zoom overrides the range until undone.
    /// </summary>
    public class AxisStandIn : StandInObject
    {
        readonly TChartStandIn chart;
        readonly bool horizontal;
        double min, max = 100, zoomMin = double.NaN, zoomMax = double.NaN;

        public AxisStandIn(TChartStandIn chart, bool horizontal)
        {
            this.chart = chart;
            this.horizontal = horizontal;
            Automatic = true;
            Visible = true;
        }

        protected override Type[] Interfaces { get { return new[] { typeof(IAxis) }; } }

        public bool Automatic { get; set; }
        public bool Visible { get; set; }
        public double Increment { get; set; }

        public double Minimum
        {
            get { return Range()[0]; }
            set { min = value; Automatic = false; zoomMin = double.NaN; chart.Changed(); }
        }

        public double Maximum
        {
            get { return Range()[1]; }
            set { max = value; Automatic = false; zoomMax = double.NaN; chart.Changed(); }
        }

        public void SetMinMax(double AMin, double AMax)
        {
            min = AMin;
            max = AMax;
            Automatic = false;
            zoomMin = zoomMax = double.NaN;
            chart.Changed();
        }

        public double CalcPosPoint(int SomeValue) { return ScreenToValue(SomeValue); }
        public int CalcXPosValue(double Value) { return ValueToScreen(Value); }
        public int CalcYPosValue(double Value) { return ValueToScreen(Value); }

        internal void ZoomTo(double a, double b)
        {
            zoomMin = a;
            zoomMax = b;
        }

        double[] Range()
        {
            if (!double.IsNaN(zoomMin))
                return new[] { zoomMin, zoomMax };
            if (!Automatic)
                return new[] { min, max };
            double lo = double.MaxValue, hi = double.MinValue;
            foreach (SeriesStandIn s in chart.AllSeries)
                if (s.Count > 0)
                {
                    lo = Math.Min(lo, s.Min(horizontal));
                    hi = Math.Max(hi, s.Max(horizontal));
                }
            if (lo > hi) { lo = 0; hi = 0; }
            if (lo == hi) { lo -= 1; hi += 1; }
            return new[] { lo, hi };
        }

        internal int ValueToScreen(double v)
        {
            double[] r = Range();
            Rectangle p = chart.PlotRect;
            double f = (v - r[0]) / (r[1] - r[0]);
            return horizontal ? p.Left + (int)Math.Round(f * p.Width) : p.Bottom - (int)Math.Round(f * p.Height);
        }

        internal double ScreenToValue(int s)
        {
            double[] r = Range();
            Rectangle p = chart.PlotRect;
            double f = horizontal ? (double)(s - p.Left) / p.Width : (double)(p.Bottom - s) / p.Height;
            return r[0] + f * (r[1] - r[0]);
        }

        internal void Draw(Graphics g, Rectangle plot, Font font, Pen grid)
        {
            if (!Visible)
                return;
            double[] r = Range();
            double span = r[1] - r[0];
            int pixels = horizontal ? plot.Width : plot.Height;
            double step = Increment > 0 ? Increment : NiceStep(span / Math.Max(1, pixels / (horizontal ? 60 : 30)));
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, horizontal ? plot.Right : plot.Left, horizontal ? plot.Bottom : plot.Top);
            for (double v = Math.Ceiling(r[0] / step) * step; v <= r[1] + step * 1e-9; v += step)
            {
                double value = Math.Abs(v) < step * 1e-9 ? 0 : v;
                int s = ValueToScreen(value);
                string label = value.ToString("#,##0.###");
                SizeF size = g.MeasureString(label, font);
                if (horizontal)
                {
                    g.DrawLine(grid, s, plot.Top, s, plot.Bottom);
                    g.DrawLine(Pens.Black, s, plot.Bottom, s, plot.Bottom + 4);
                    g.DrawString(label, font, Brushes.Black, s - size.Width / 2, plot.Bottom + 6);
                }
                else
                {
                    g.DrawLine(grid, plot.Left, s, plot.Right, s);
                    g.DrawLine(Pens.Black, plot.Left - 4, s, plot.Left, s);
                    g.DrawString(label, font, Brushes.Black, plot.Left - 6 - size.Width, s - size.Height / 2);
                }
            }
        }

        static double NiceStep(double raw)
        {
            if (raw <= 0 || double.IsNaN(raw) || double.IsInfinity(raw))
                return 1;
            double p = Math.Pow(10, Math.Floor(Math.Log10(raw)));
            double f = raw / p;
            return (f <= 1 ? 1 : f <= 2 ? 2 : f <= 5 ? 5 : 10) * p;
        }
    }

    /// <summary>ITitles: a chart title (the header).</summary>
    public class TitlesStandIn : StandInObject
    {
        readonly StringsStandIn text;

        public TitlesStandIn(TChartStandIn chart, string first)
        {
            text = new StringsStandIn(chart);
            text.Add(first);
            Visible = true;
        }

        protected override Type[] Interfaces { get { return new[] { typeof(ITitles) }; } }
        public bool Visible { get; set; }

        public object Text { get { return text.Proxy; } }
        internal string Caption { get { return text.Joined; } }
    }

    /// <summary>IStrings: a list of text lines; the default member (i) reads and writes a line.</summary>
    public class StringsStandIn : StandInObject
    {
        readonly TChartStandIn chart;
        readonly List<string> lines = new List<string>();
        public StringsStandIn(TChartStandIn chart) { this.chart = chart; }
        protected override Type[] Interfaces { get { return new[] { typeof(IStrings) }; } }

        [IndexerName("ControlDefault")]
        public object this[int Index]
        {
            get { return Index < lines.Count ? lines[Index] : ""; }
            set
            {
                while (lines.Count <= Index)
                    lines.Add("");
                lines[Index] = value == null ? "" : value.ToString();
                chart.Changed();
            }
        }

        public object get_Item(int Index) { return this[Index]; }
        public void set_Item(int Index, object Value) { this[Index] = Value; }
        public int Count() { return lines.Count; }
        public void Clear() { lines.Clear(); chart.Changed(); }
        public int Add(object S) { lines.Add(S == null ? "" : S.ToString()); chart.Changed(); return lines.Count - 1; }
        internal string Joined { get { return string.Join(" ", lines.ToArray()).Trim(); } }
    }

    /// <summary>IToolList: Items(i) gives a tool.</summary>
    public class ToolListStandIn : StandInObject
    {
        internal readonly List<ToolStandIn> All = new List<ToolStandIn>();

        public ToolListStandIn(TChartStandIn chart)
        {
            All.Add(new ToolStandIn(chart, false));
            All.Add(new ToolStandIn(chart, true));
        }

        protected override Type[] Interfaces { get { return new[] { typeof(IToolList) }; } }
        public int Count { get { return All.Count; } }

        [IndexerName("Items")]
        public object this[int Index] { get { return All[Index].Proxy; } }
    }

    /// <summary>ITools / IAnnotationTool: a tool; an active annotation draws its Text at the top left.</summary>
    public class ToolStandIn : StandInObject
    {
        readonly TChartStandIn chart;
        string text = "";

        public ToolStandIn(TChartStandIn chart, bool active)
        {
            this.chart = chart;
            Active = active;
        }

        protected override Type[] Interfaces { get { return new[] { typeof(ITools), typeof(IAnnotationTool) }; } }
        public bool Active { get; set; }
        public object asAnnotation { get { return Proxy; } }

        public string Text
        {
            get { return text; }
            set { text = value ?? ""; chart.Changed(); }
        }

        internal void Draw(Graphics g, Rectangle bounds, Font font)
        {
            if (!Active || text.Length == 0)
                return;
            SizeF s = g.MeasureString(text, font);
            var box = new Rectangle(bounds.Left + 8, bounds.Top + 6, (int)s.Width + 8, (int)s.Height + 4);
            g.FillRectangle(Brushes.White, box);
            g.DrawRectangle(Pens.Gray, box);
            g.DrawString(text, font, Brushes.Black, box.Left + 4, box.Top + 2);
        }
    }

    /// <summary>IZoom: Enable lets a left drag on the chart zoom (right-down) or undo (left-up).</summary>
    public class ZoomStandIn : StandInObject
    {
        readonly TChartStandIn chart;
        public ZoomStandIn(TChartStandIn chart) { this.chart = chart; Enable = true; }
        protected override Type[] Interfaces { get { return new[] { typeof(IZoom) }; } }
        public bool Enable { get; set; }
        /// <summary>
        /// Animated is stored but never read in this stub, so a zoom or an undo always jumps
        /// straight to the new axis range. In TeeChart, turning Animated on makes the zoom move to
        /// the new range over several repaints.
        /// </summary>
        public bool Animated { get; set; }
        public void Undo() { chart.UndoZoom(); }
    }
}
