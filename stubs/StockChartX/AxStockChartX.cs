// Stand-in for the StockChartX ActiveX control (a chart renderer with its own indicator engine),
// which cannot run here: there is no COM, and Mono's AxHost cannot create an ActiveX control.
// A plain WinForms Control with the members the forms call: it keeps panels, series and their
// values, computes the indicators whose values the forms read back, paints everything plainly
// (OHLC bars, volume bars, lines, drawn objects) and raises the control's events through
// AxStockChartXEventMulticaster. Records are numbered from 1, as GetValue(name, RecordCount)
// reads the last bar; panels are numbered from 0 in the order AddChartPanel adds them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using System.Windows.Forms;
using STOCKCHARTXLib;

namespace AxSTOCKCHARTXLib
{
	/// <summary>
	/// A property with parameters as the forms use it: StockChartX1.SeriesColor(name) = value.
	/// </summary>
	public sealed class ChartProperty<K, V>
	{
		private readonly Func<K, V> get;
		private readonly Action<K, V> set;
		internal ChartProperty(Func<K, V> get, Action<K, V> set) { this.get = get; this.set = set; }
		public V this[K key] { get { return get(key); } set { set(key, value); } }
	}

	public sealed class ChartProperty<K1, K2, V>
	{
		private readonly Func<K1, K2, V> get;
		private readonly Action<K1, K2, V> set;
		internal ChartProperty(Func<K1, K2, V> get, Action<K1, K2, V> set) { this.get = get; this.set = set; }
		public V this[K1 key1, K2 key2] { get { return get(key1, key2); } set { set(key1, key2, value); } }
	}

	public class AxStockChartX : Control, ISupportInitialize
	{
		[Serializable]
		private class Panel { public int? Y1; public int Top, Bottom; public double Min, Max; public double? UserMin, UserMax; }

		[Serializable]
		private class Series
		{
			public string Name;
			public int Type, Panel, Indicator = -1, Weight = 1;
			public Color Color = Color.Empty, Up = Color.Empty, Down = Color.Empty;
			public List<double> Values = new List<double>();
			// IndPropInt / IndPropStr / AddCustomIndDlgIndProp* parameters, by number from 1.
			public Dictionary<int, object> Params = new Dictionary<int, object>();
			// BarColor: the colour of single bars, by record from 0.
			public Dictionary<int, Color> BarColors = new Dictionary<int, Color>();
			// MACD's "Signal" series and the Stochastic Oscillator's "%K" series.
			public Series Child;
		}

		// A symbol, trend line or line study, placed by record (from 0) and value in a panel.
		[Serializable]
		private class ChartObject
		{
			public ObjectType Type;
			public int Kind, Panel, Fill, Z;
			public string Name, Text;
			public double R1, V1, R2, V2;
			public Image Image;
		}

		private static readonly Dictionary<Indicator, string> indicatorNames = new Dictionary<Indicator, string>
		{
			{ Indicator.indSimpleMovingAverage, "Simple Moving Average" }, { Indicator.indWilliamsPctR, "Williams %R" },
			{ Indicator.indVolumeOscillator, "Volume Oscillator" }, { Indicator.indMACD, "MACD" },
			{ Indicator.indCommodityChannelIndex, "Commodity Channel Index" }, { Indicator.indBollingerBands, "Bollinger Bands" },
			{ Indicator.indMoneyFlowIndex, "Money Flow Index" }, { Indicator.indRelativeStrengthIndex, "Relative Strength Index" },
			{ Indicator.indStochasticOscillator, "Stochastic Oscillator" }, { Indicator.indStochasticMomentumIndex, "Stochastic Momentum Index" },
			{ Indicator.indMACDHistogram, "MACD Histogram" }, { Indicator.indCustomIndicator, "Custom Indicator" }
		};

		// The defaults of the parameter dialog that AddIndicatorSeries opens when userParams is set
		// (parameters 1, 2, ...; text is put after the symbol: "" is the symbol, ".close" its close).
		private static readonly Dictionary<Indicator, object[]> dialogDefaults = new Dictionary<Indicator, object[]>
		{
			{ Indicator.indSimpleMovingAverage, new object[] { ".close", 14 } }, { Indicator.indWilliamsPctR, new object[] { "", 14 } },
			{ Indicator.indVolumeOscillator, new object[] { ".volume", 14, 28 } }, { Indicator.indMACD, new object[] { "", 26, 13, 9 } },
			{ Indicator.indCommodityChannelIndex, new object[] { "", 14 } }, { Indicator.indBollingerBands, new object[] { ".close", 14, 2 } },
			{ Indicator.indMoneyFlowIndex, new object[] { "", ".volume", 14 } }, { Indicator.indRelativeStrengthIndex, new object[] { ".close", 14 } },
			{ Indicator.indStochasticOscillator, new object[] { "", 9, 3, 9 } }, { Indicator.indStochasticMomentumIndex, new object[] { "", 13, 25, 2, 9 } },
			{ Indicator.indMACDHistogram, new object[] { "", 26, 13, 9 } }
		};

		private readonly AxStockChartXEventMulticaster sink;
		private List<Panel> panels = new List<Panel>();
		private List<Series> series = new List<Series>();
		private List<double> dates = new List<double>();
		private List<ChartObject> objects = new List<ChartObject>();
		private readonly Dictionary<string, double> lastTicks = new Dictionary<string, double>(StringComparer.OrdinalIgnoreCase);
		private bool dirty, zoomed, zoomPending;
		private int first, last;
		private ChartObject pending;
		private Point dragStart, mouse;
		private bool dragging;
		private int infoRecord = -1;
		// AddTrendLineWatch: trend line name and series name.
		private readonly List<KeyValuePair<string, string>> watches = new List<KeyValuePair<string, string>>();

		public AxStockChartX()
		{
			sink = new AxStockChartXEventMulticaster(this);
			DoubleBuffered = true;
			SetStyle(ControlStyles.ResizeRedraw, true);
			SeriesColor = new ChartProperty<string, int>(n => Find(n) == null ? 0 : ColorTranslator.ToOle(Find(n).Color),
				(n, v) => { if (Find(n) != null) Find(n).Color = ColorTranslator.FromOle(v); Invalidate(); });
			SeriesWeight = new ChartProperty<string, int>(n => Find(n) == null ? 0 : Find(n).Weight, set_SeriesWeight);
			PanelY1 = new ChartProperty<int, int>(p => p < panels.Count ? panels[p].Top : 0,
				(p, v) => { if (p >= 0 && p < panels.Count) panels[p].Y1 = v; Invalidate(); });
			IndPropInt = new ChartProperty<string, int, int>(IntParam, SetParam);
			IndPropStr = new ChartProperty<string, int, string>((n, i) => Convert.ToString(Param(n, i)), SetParam);
			ObjectFillStyle = new ChartProperty<string, ObjectType, FillStyle>((n, t) => (FillStyle)FindObject(n, t).Fill,
				(n, t, v) => FindObject(n, t).Fill = (int)v);
			ObjectZOrder = new ChartProperty<string, ObjectType, ZOrder>((n, t) => (ZOrder)FindObject(n, t).Z,
				(n, t, v) => FindObject(n, t).Z = (int)v);
			BarColor = new ChartProperty<int, string, int>((r, n) => Find(n) != null && Find(n).BarColors.ContainsKey(r - 1) ? ColorTranslator.ToOle(Find(n).BarColors[r - 1]) : 0,
				(r, n, v) => { if (Find(n) != null) Find(n).BarColors[r - 1] = ColorTranslator.FromOle(v); Invalidate(); });
		}

		/// <summary>
		/// In AxHost, setting OcxState loads the control's saved properties; this stub only stores
		/// the value and never reads it.
		/// </summary>
		public AxHost.State OcxState { get; set; }
		/// <summary>
		/// Both bodies are empty in this stub, whereas AxHost's EndInit takes part in bringing the
		/// ActiveX control into its running state.
		/// </summary>
		public void BeginInit() { }
		public void EndInit() { }

		/// <summary>
		/// These members work at any time in this stub; the aximp-generated wrapper throws
		/// InvalidActiveXStateException when it is used before the ActiveX object exists.
		/// </summary>
		public string Symbol { get; set; }
		public bool DisplayTitles { get; set; }
		public bool ThreeDStyle { get; set; }
		public bool XGrid { get; set; }
		public bool HorizontalSeparators { get; set; } = true;
		public bool PanelBorders { get; set; }
		public bool YGrid { get; set; }
		public bool CrossHairs { get; set; }
		public bool ShowRecordsForXLabels { get; set; }
		public bool ValuePanel { get; set; } = true;
		public bool SemiLogScale { get; set; }
		public bool WideCandles { get; set; }
		public bool DarvasBoxes { get; set; }
		public int ScalePrecision { get; set; } = 2;
		public int PriceStyle { get; set; }
		public Color GridColor { get; set; } = Color.DimGray;
		public Color BackGradientBottom { get; set; } = Color.Empty;
		public Color ValueViewGradientTop { get; set; } = Color.Empty;
		public ChartProperty<int, string, int> BarColor { get; private set; }
		public bool RealTimeXLabels { get; set; }
		public int RightDrawingSpacePixels { get; set; }
		public string VolumePostfixLetter { get; set; }
		public ScaleAlignmentType ScaleAlignment { get; set; } = ScaleAlignmentType.scAlignRight;
		public Color UpColor { get; set; } = Color.Lime;
		public Color DownColor { get; set; } = Color.Red;
		public Color ChartBackColor { get; set; } = Color.Black;
		public Color ChartForeColor { get; set; } = Color.White;
		public Color BackGradientTop { get; set; } = Color.Empty;

		/// <summary>
		/// The aximp-generated wrapper exposes a property with parameters as get_ and set_ methods,
		/// which is how set_SeriesWeight appears here; this stub offers an indexer object instead.
		/// </summary>
		public ChartProperty<string, int> SeriesColor { get; private set; }
		public ChartProperty<string, int> SeriesWeight { get; private set; }
		public ChartProperty<int, int> PanelY1 { get; private set; }
		public ChartProperty<string, int, int> IndPropInt { get; private set; }
		public ChartProperty<string, int, string> IndPropStr { get; private set; }
		public ChartProperty<string, ObjectType, FillStyle> ObjectFillStyle { get; private set; }
		public ChartProperty<string, ObjectType, ZOrder> ObjectZOrder { get; private set; }

		public void set_SeriesWeight(string name, int weight)
		{
			if (Find(name) != null) Find(name).Weight = weight;
			Invalidate();
		}

		public int RecordCount { get { return dates.Count; } }
		public int LastVisibleRecord { get { return Last + 1; } }
		private int First { get { return zoomed ? Math.Max(0, Math.Min(first, dates.Count - 1)) : 0; } }
		private int Last { get { return zoomed ? Math.Min(last, dates.Count - 1) : dates.Count - 1; } }

		private Series Find(string name)
		{
			return series.Find(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase));
		}

		private ChartObject FindObject(string name, ObjectType type)
		{
			return objects.Find(o => o.Type == type && string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));
		}

		private object Param(string name, int index)
		{
			object v = null;
			if (Find(name) != null) Find(name).Params.TryGetValue(index, out v);
			return v;
		}

		private int IntParam(string name, int index)
		{
			object v = Param(name, index);
			return v == null || v is string ? 0 : Convert.ToInt32(v);
		}

		private void SetParam<T>(string name, int index, T value)
		{
			if (Find(name) != null) Find(name).Params[index] = value;
			dirty = true;
		}

		public int AddChartPanel()
		{
			// A new panel gives every panel its default share of the height again.
			foreach (Panel p in panels) p.Y1 = null;
			panels.Add(new Panel());
			return panels.Count - 1;
		}

		public void AddSeries(string name, SeriesType type, int panel)
		{
			series.Add(new Series { Name = name, Type = (int)type, Panel = panel });
		}

		public void AddIndicatorSeries(Indicator type, string name, int panel, bool userParams)
		{
			Series s = new Series { Name = name, Type = 0, Panel = panel, Indicator = (int)type };
			series.Add(s);
			object[] d;
			if (userParams && dialogDefaults.TryGetValue(type, out d))
				for (int i = 0; i < d.Length; i++) s.Params[i + 1] = d[i] is string ? Symbol + d[i] : d[i];
			if (type == Indicator.indMACD || type == Indicator.indStochasticOscillator)
			{
				s.Child = new Series { Name = name + (type == Indicator.indMACD ? " Signal" : " %K"), Panel = panel, Color = Color.Orange };
				series.Add(s.Child);
			}
			dirty = true;
		}

		public void AppendValue(string name, double jdate, double value)
		{
			Series s = Find(name);
			if (s == null) return;
			int r = dates.Count > 0 && dates[dates.Count - 1] == jdate ? dates.Count - 1 : dates.IndexOf(jdate);
			if (r < 0)
			{
				dates.Add(jdate);
				r = dates.Count - 1;
			}
			while (s.Values.Count <= r) s.Values.Add(double.NaN);
			s.Values[r] = value;
			dirty = true;
			// A watched trend line (extended beyond its ends) that this value crosses.
			foreach (KeyValuePair<string, string> w in watches)
			{
				ChartObject t = FindObject(w.Key, ObjectType.TREND_LINE_OBJECT);
				if (t == null || t.R1 == t.R2 || r < 1 || !string.Equals(w.Value, name, StringComparison.OrdinalIgnoreCase)) continue;
				Func<int, double> line = x => t.V1 + (t.V2 - t.V1) * (x - t.R1) / (t.R2 - t.R1);
				if (Math.Sign(s.Values[r - 1] - line(r - 1)) != Math.Sign(value - line(r)))
					sink.TrendLinePenetration(t.Name, s.Name, (short)Math.Sign(value - line(r)));
			}
		}

		public void AddTrendLineWatch(string trendLine, string seriesName)
		{
			KeyValuePair<string, string> w = new KeyValuePair<string, string>(trendLine, seriesName);
			if (!watches.Contains(w)) watches.Add(w);
		}

		public void SetValue(string name, int record, double value)
		{
			Series s = Find(name);
			if (s == null || record < 1 || record > s.Values.Count) return;
			s.Values[record - 1] = value;
			dirty = true;
			Invalidate();
		}

		public double GetMaxValue(string name) { return Extreme(name, Math.Max); }
		public double GetMinValue(string name) { return Extreme(name, Math.Min); }

		private double Extreme(string name, Func<double, double, double> f)
		{
			if (dirty) Calculate();
			double r = double.NaN;
			if (Find(name) != null) foreach (double v in Find(name).Values) if (Real(v)) r = double.IsNaN(r) ? v : f(r, v);
			return double.IsNaN(r) ? 0 : r;
		}

		// The bar style of a symbol's close series: stCandleChart (candles) or stStockBarChart (bars).
		public void SetSeriesType(string name, SeriesType type)
		{
			if (Find(name) != null) Find(name).Type = (int)type;
			Invalidate();
		}

		/// <summary>The value of a series at a record (1 to RecordCount); 0 where it has none.</summary>
		public double GetValue(string name, int record)
		{
			if (dirty) Calculate();
			Series s = Find(name);
			if (s == null || record < 1 || record > s.Values.Count || double.IsNaN(s.Values[record - 1])) return 0;
			return s.Values[record - 1];
		}

		public void SetSeriesUpDownColors(string name, int upColor, int downColor)
		{
			Series s = Find(name);
			if (s == null) return;
			s.Up = ColorTranslator.FromOle(upColor);
			s.Down = ColorTranslator.FromOle(downColor);
		}

		public void SetCustomIndicatorData(string name, double[] data, bool userEdited)
		{
			if (Find(name) != null) Find(name).Values = new List<double>(data);
			Invalidate();
		}

		// The custom indicator dialog's parameters become the indicator's next parameters (1, 2, ...),
		// readable through IndPropInt / IndPropStr; the stand-in shows no dialog.
		public void AddCustomIndDlgIndPropInt(string name, ParamType type, int value) { AddParam(name, value); }
		public void AddCustomIndDlgIndPropStr(string name, ParamType type, string value) { AddParam(name, value); }
		public void AddCustomIndDlgIndPropDbl(string name, ParamType type, double value) { AddParam(name, value); }

		private void AddParam(string name, object value)
		{
			if (Find(name) != null) Find(name).Params[Find(name).Params.Count + 1] = value;
		}

		public int GetIndicatorCountByType(Indicator type)
		{
			return series.FindAll(s => s.Indicator == (int)type).Count;
		}

		public int GetPanelBySeriesName(string name)
		{
			return Find(name) == null ? -1 : Find(name).Panel;
		}

		/// <summary>The astronomical Julian date (day 0 at noon, 1 January 4713 BC).</summary>
		public double ToJulianDate(int year, int month, int day, int hour, int minute, int second)
		{
			return new DateTime(year, month, day, hour, minute, second).ToOADate() + 2415018.5;
		}

		public new void Update()
		{
			Calculate();
			Invalidate();
		}

		public void ClearAllSeries()
		{
			foreach (Series s in series) s.Values.Clear();
			dates.Clear();
			zoomed = false;
			Invalidate();
		}

		public void RemoveAllSeries()
		{
			series.Clear();
			panels.Clear();
			objects.Clear();
			dates.Clear();
			zoomed = false;
			Invalidate();
		}

		public void RemoveSeries(string name)
		{
			Series s = Find(name);
			if (s == null) return;
			series.Remove(s);
			series.Remove(s.Child);
			sink.DeleteSeries(s.Name);
		}

		public void RemoveObject(ObjectType type, string name)
		{
			objects.Remove(FindObject(name, type));
		}

		public void EnumIndicators()
		{
			foreach (KeyValuePair<Indicator, string> i in indicatorNames) sink.EnumIndicator(i.Value, (int)i.Key);
		}

		public void EnumPriceStyles()
		{
			// The price styles the stand-in draws.
			sink.EnumPriceStyle("Bar Chart", 0);
			sink.EnumPriceStyle("Heikin Ashi", 1);
		}

		public void EnumSeries()
		{
			foreach (Series s in series.ToArray()) sink.EnumSeries(s.Name, s.Panel, (SeriesType)s.Type);
		}

		// Zoom and scroll move the window of visible records.
		public void ZoomUserDefined()
		{
			// The next drag across the chart picks the records to show.
			zoomPending = true;
			Cursor = Cursors.Cross;
		}

		public void ZoomIn(int records) { SetWindow(First + records, Last - records); sink.Zoom(); }
		public void ZoomOut(int records) { SetWindow(First - records, Last + records); sink.Zoom(); }
		public void ScrollLeft(int records) { if (First - records >= 0) SetWindow(First - records, Last - records); sink.Scroll(); }
		public void ScrollRight(int records) { if (Last + records < dates.Count) SetWindow(First + records, Last + records); sink.Scroll(); }
		public void ResetZoom() { zoomed = false; Invalidate(); sink.Zoom(); }

		private void SetWindow(int from, int to)
		{
			if (to - from < 1) return;
			first = Math.Max(0, from);
			last = Math.Min(dates.Count - 1, to);
			zoomed = true;
			Invalidate();
		}

		// The value scales fit the visible values unless SetYScale fixes a panel's scale.
		public void SetYScale(int panel, double max, double min)
		{
			if (panel >= 0 && panel < panels.Count) { panels[panel].UserMax = max; panels[panel].UserMin = min; }
			Invalidate();
		}

		public void ResetYScale(int panel)
		{
			if (panel >= 0 && panel < panels.Count) panels[panel].UserMax = panels[panel].UserMin = null;
			Invalidate();
		}

		public void AddHorizontalLine(int panel, double value)
		{
			objects.Add(new ChartObject { Type = ObjectType.HORIZ_LINE_ITEM, Panel = panel, R1 = 0, R2 = dates.Count - 1, V1 = value, V2 = value, Name = value.ToString() });
			Invalidate();
		}

		public void AddUserTextObject(string name, string text)
		{
			pending = new ChartObject { Type = ObjectType.TEXT_OBJECT, Name = name, Text = text };
			Cursor = Cursors.Cross;
		}

		public void ShowLastTick(string name, double value)
		{
			double old;
			if (lastTicks.TryGetValue(name, out old) && old == value) return;
			lastTicks[name] = value;
			Invalidate();
		}

		// Line studies, trend lines and user symbols are placed by the next drag (or click) on the
		// chart, then UserDrawingComplete reports a finished study.
		public void DrawLineStudy(StudyType type, string name)
		{
			pending = new ChartObject { Type = ObjectType.LINE_STUDY_OBJECT, Kind = (int)type, Name = name };
			Cursor = Cursors.Cross;
		}

		public void AddUserTrendLine(string name)
		{
			pending = new ChartObject { Type = ObjectType.TREND_LINE_OBJECT, Kind = -1, Name = name };
			Cursor = Cursors.Cross;
		}

		public void AddUserSymbolObject(SymbolType type, string name, string text)
		{
			pending = new ChartObject { Type = ObjectType.SYMBOL_OBJECT, Kind = (int)type, Name = name, Text = text };
			Cursor = Cursors.Cross;
		}

		public void AddSymbolObject(int panel, double value, int record, SymbolType type, string name, string text)
		{
			objects.Add(new ChartObject { Type = ObjectType.SYMBOL_OBJECT, Kind = (int)type, Panel = panel, R1 = record - 1, R2 = record - 1, V1 = value, V2 = value, Name = name, Text = text });
			Invalidate();
		}

		public void AddSymbolObjectFromFile(int panel, double value, int record, string file, string name, string text)
		{
			AddSymbolObject(panel, value, record, 0, name, text);
			objects[objects.Count - 1].Image = Image.FromFile(file.Replace('\\', '/'));
		}

		// Chart files hold this stand-in's own state (panels, series, values, objects).
		public void SaveFile(string file)
		{
			using (FileStream f = File.Create(file.Replace('\\', '/')))
				new BinaryFormatter().Serialize(f, new object[] { panels, series, dates, objects });
		}

		public void LoadFile(string file)
		{
			using (FileStream f = File.OpenRead(file.Replace('\\', '/')))
			{
				object[] state = (object[])new BinaryFormatter().Deserialize(f);
				panels = (List<Panel>)state[0];
				series = (List<Series>)state[1];
				dates = (List<double>)state[2];
				objects = (List<ChartObject>)state[3];
			}
			zoomed = false;
			Update();
		}

		public void SaveChartBitmap(string file)
		{
			using (Bitmap b = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
			{
				using (Graphics g = Graphics.FromImage(b)) Draw(g);
				b.Save(file.Replace('\\', '/'), System.Drawing.Imaging.ImageFormat.Bmp);
			}
		}

		public void PrintChart()
		{
			using (PrintDocument d = new PrintDocument())
			{
				d.PrintPage += (s, e) => Draw(e.Graphics);
				d.Print();
			}
		}

		public void ShowHelp(string file, int topic)
		{
			Help.ShowHelp(this, file.Replace('\\', '/'), HelpNavigator.TopicId, topic.ToString());
		}

		// Indicator values, textbook formulas (bars without enough history get no value):
		// SMA = mean of the last n values. EMA starts with the SMA of its first n values, then
		// EMA += 2/(n+1) * (x - EMA). MACD = EMA(close, short) - EMA(close, long) (IndPropInt 3 and 2),
		// its Signal = EMA(MACD, IndPropInt 4), MACD Histogram = MACD - Signal.
		// RSI with Wilder smoothing: the first average gain/loss is the simple mean of the first n
		// changes, then avg = (avg * (n - 1) + change) / n; RSI = 100 - 100 / (1 + gain / loss).
		// Stochastic: fast %K = 100 (C - lowest low) / (highest high - lowest low) over n (IndPropInt 2),
		// %K = SMA(fast %K, IndPropInt 3), the oscillator itself (%D) = SMA(%K, IndPropInt 4).
		// Williams %R = -100 (highest high - C) / (highest high - lowest low) over n.
		// CCI = (TP - SMA(TP, n)) / (0.015 * mean absolute deviation of TP from that SMA), TP = (H + L + C) / 3.
		// MFI = 100 - 100 / (1 + positive / negative money flow over n), money flow = TP * volume,
		// positive where TP rose from the bar before, negative where it fell.
		// Volume Oscillator = 100 (SMA(volume, short) - SMA(volume, long)) / SMA(volume, long)
		// (IndPropInt 2 and 3). Other indicators get no values.
		private void Calculate()
		{
			dirty = false;
			foreach (Series s in series.ToArray())
			{
				if (s.Indicator < 0) continue;
				string source = Convert.ToString(Param(s.Name, 1)) ?? "";
				// The source names a symbol ("ACI") or one of its series ("ACI.close").
				string symbol = Find(source) != null && source.Contains(".") ? source.Substring(0, source.LastIndexOf('.')) : source;
				double[] c = Values(Find(source) != null ? source : symbol + ".close");
				double[] h = Values(symbol + ".high"), l = Values(symbol + ".low");
				int n = IntParam(s.Name, 2), n3 = IntParam(s.Name, 3);
				double[] r, r2 = null;
				switch ((Indicator)s.Indicator)
				{
					case Indicator.indSimpleMovingAverage: r = Sma(c, n); break;
					case Indicator.indMACD:
					case Indicator.indMACDHistogram:
						r = Map(Ema(c, n3), Ema(c, n), (a, b) => a - b);
						r2 = Ema(r, IntParam(s.Name, 4));
						if (s.Indicator == (int)Indicator.indMACDHistogram) r = Map(r, r2, (a, b) => a - b);
						break;
					case Indicator.indStochasticOscillator:
						r2 = Sma(FastK(c, h, l, n), n3);
						r = Sma(r2, IntParam(s.Name, 4));
						break;
					case Indicator.indWilliamsPctR: r = Map(FastK(c, h, l, n), c, (k, x) => k - 100); break;
					case Indicator.indRelativeStrengthIndex: r = Rsi(c, n); break;
					case Indicator.indCommodityChannelIndex: r = Cci(Typical(h, l, c), n); break;
					case Indicator.indMoneyFlowIndex: r = Mfi(Typical(h, l, c), Values(Convert.ToString(Param(s.Name, 2))), n3); break;
					case Indicator.indVolumeOscillator: r = Map(Sma(c, n), Sma(c, n3), (a, b) => 100 * (a - b) / b); break;
					case Indicator.indCustomIndicator: sink.CustomIndicatorNeedData(s.Name); continue;
					default: continue;
				}
				s.Values = new List<double>(r);
				if (s.Child != null) s.Child.Values = new List<double>(r2);
			}
		}

		private double[] Values(string name)
		{
			double[] r = Blank(dates.Count);
			Series s = name == null ? null : Find(name);
			if (s != null) s.Values.CopyTo(0, r, 0, Math.Min(r.Length, s.Values.Count));
			return r;
		}

		private static double[] Blank(int length)
		{
			double[] r = new double[length];
			for (int i = 0; i < length; i++) r[i] = double.NaN;
			return r;
		}

		private static double[] Map(double[] a, double[] b, Func<double, double, double> f)
		{
			double[] r = new double[a.Length];
			for (int i = 0; i < a.Length; i++) r[i] = f(a[i], b[i]);
			return r;
		}

		private static double[] Sma(double[] x, int n)
		{
			double[] r = Blank(x.Length);
			for (int i = n - 1; n > 0 && i < x.Length; i++)
			{
				double t = 0;
				for (int j = i - n + 1; j <= i; j++) t += x[j];
				r[i] = t / n;
			}
			return r;
		}

		private static double[] Ema(double[] x, int n)
		{
			double[] r = Sma(x, n);
			int i = Array.FindIndex(r, v => !double.IsNaN(v));
			for (int j = i + 1; i >= 0 && j < x.Length; j++) r[j] = r[j - 1] + 2.0 / (n + 1) * (x[j] - r[j - 1]);
			return r;
		}

		private static double[] FastK(double[] c, double[] h, double[] l, int n)
		{
			double[] r = Blank(c.Length);
			for (int i = n - 1; n > 0 && i < c.Length; i++)
			{
				double hh = double.MinValue, ll = double.MaxValue;
				for (int j = i - n + 1; j <= i; j++)
				{
					hh = Math.Max(hh, h[j]);
					ll = Math.Min(ll, l[j]);
				}
				r[i] = 100 * (c[i] - ll) / (hh - ll);
			}
			return r;
		}

		private static double[] Rsi(double[] c, int n)
		{
			double[] r = Blank(c.Length);
			double gain = 0, loss = 0;
			for (int i = 1; n > 0 && i < c.Length; i++)
			{
				double d = c[i] - c[i - 1];
				gain = i <= n ? gain + Math.Max(d, 0) / n : (gain * (n - 1) + Math.Max(d, 0)) / n;
				loss = i <= n ? loss + Math.Max(-d, 0) / n : (loss * (n - 1) + Math.Max(-d, 0)) / n;
				if (i >= n) r[i] = loss == 0 ? 100 : 100 - 100 / (1 + gain / loss);
			}
			return r;
		}

		private static double[] Typical(double[] h, double[] l, double[] c)
		{
			double[] r = new double[c.Length];
			for (int i = 0; i < c.Length; i++) r[i] = (h[i] + l[i] + c[i]) / 3;
			return r;
		}

		private static double[] Cci(double[] tp, int n)
		{
			double[] m = Sma(tp, n), r = Blank(tp.Length);
			for (int i = n - 1; n > 0 && i < tp.Length; i++)
			{
				double deviation = 0;
				for (int j = i - n + 1; j <= i; j++) deviation += Math.Abs(tp[j] - m[i]) / n;
				r[i] = (tp[i] - m[i]) / (0.015 * deviation);
			}
			return r;
		}

		private static double[] Mfi(double[] tp, double[] volume, int n)
		{
			double[] r = Blank(tp.Length);
			for (int i = n; n > 0 && i < tp.Length; i++)
			{
				double positive = 0, negative = 0;
				for (int j = i - n + 1; j <= i; j++)
				{
					if (tp[j] > tp[j - 1]) positive += tp[j] * volume[j];
					if (tp[j] < tp[j - 1]) negative += tp[j] * volume[j];
				}
				r[i] = negative == 0 ? 100 : 100 - 100 / (1 + positive / negative);
			}
			return r;
		}

		// Painting: the panels share the height above a row of dates (the first panel three
		// shares, the others one each) unless PanelY1 sets a top; the value scale sits at the
		// side ScaleAlignment names and fits the visible values.
		private Rectangle DataArea()
		{
			int left = ScaleAlignment == ScaleAlignmentType.scLeft ? 60 : 0;
			return new Rectangle(left, 0, Math.Max(1, Width - 60 - RightDrawingSpacePixels), Math.Max(1, Height - 16));
		}

		private float BarWidth { get { return DataArea().Width / (float)Math.Max(1, Last - First + 1); } }
		private float X(double record) { return DataArea().Left + (float)(record - First + 0.5) * BarWidth; }
		private int RecordAt(int x) { return Math.Max(First, Math.Min(Last, First + (int)((x - DataArea().Left) / BarWidth))); }
		// SemiLogScale: a panel of positive values is scaled by the logarithm of the value.
		private double T(Panel p, double v) { return SemiLogScale && p.Min > 0 ? Math.Log(v) : v; }
		private float Y(Panel p, double v) { return (float)(p.Bottom - 3 - (T(p, v) - T(p, p.Min)) / (T(p, p.Max) - T(p, p.Min)) * (p.Bottom - p.Top - 18)); }
		private double ValueAt(Panel p, int y)
		{
			double t = T(p, p.Min) + (p.Bottom - 3 - y) * (T(p, p.Max) - T(p, p.Min)) / (p.Bottom - p.Top - 18);
			return SemiLogScale && p.Min > 0 ? Math.Exp(t) : t;
		}
		private int PanelAt(int y) { return panels.FindIndex(p => y >= p.Top && y < p.Bottom); }
		private static bool Real(double v) { return !double.IsNaN(v) && !double.IsInfinity(v); }

		private void ArrangePanels()
		{
			double y = 0;
			for (int i = 0; i < panels.Count; i++)
			{
				panels[i].Top = Math.Max(panels[i].Y1 ?? (int)y, i > 0 ? panels[i - 1].Top : 0);
				y += DataArea().Height * (i == 0 ? 3.0 : 1.0) / (panels.Count + 2);
			}
			for (int i = 0; i < panels.Count; i++)
			{
				Panel p = panels[i];
				p.Bottom = i + 1 < panels.Count ? panels[i + 1].Top : DataArea().Height;
				p.Min = double.MaxValue;
				p.Max = double.MinValue;
				foreach (Series s in series.FindAll(s => s.Panel == i))
				{
					for (int r = First; r <= Last && r < s.Values.Count; r++)
						if (Real(s.Values[r]))
						{
							p.Min = Math.Min(p.Min, s.Values[r]);
							p.Max = Math.Max(p.Max, s.Values[r]);
						}
					if (s.Type == (int)SeriesType.stVolumeChart || s.Indicator == (int)Indicator.indMACDHistogram)
					{
						p.Min = Math.Min(p.Min, 0);
						p.Max = Math.Max(p.Max, 0);
					}
				}
				if (p.UserMax != null) { p.Min = p.UserMin.Value; p.Max = p.UserMax.Value; }
				if (p.Min > p.Max) { p.Min = 0; p.Max = 1; }
				if (p.Min == p.Max) { p.Min -= 1; p.Max += 1; }
			}
		}

		private void Draw(Graphics g)
		{
			ArrangePanels();
			Rectangle all = new Rectangle(0, 0, Math.Max(1, Width), Math.Max(1, Height)), area = DataArea();
			if (BackGradientTop.IsEmpty && BackGradientBottom.IsEmpty) g.Clear(ChartBackColor);
			else using (LinearGradientBrush b = new LinearGradientBrush(all, BackGradientTop.IsEmpty ? ChartBackColor : BackGradientTop,
				BackGradientBottom.IsEmpty ? ChartBackColor : BackGradientBottom, 90f)) g.FillRectangle(b, all);
			using (Pen fore = new Pen(ChartForeColor), grid = new Pen(GridColor))
			using (Brush text = new SolidBrush(ChartForeColor))
			{
				DrawObjects(g, true);
				float scaleX = ScaleAlignment == ScaleAlignmentType.scLeft ? 2 : area.Right + RightDrawingSpacePixels + 2;
				for (int i = 0; i < panels.Count; i++)
				{
					Panel p = panels[i];
					if (p.Bottom - p.Top < 20) continue;
					if (HorizontalSeparators) g.DrawLine(fore, 0, p.Bottom, Width, p.Bottom);
					if (PanelBorders) g.DrawRectangle(fore, area.Left, p.Top, area.Width - 1, p.Bottom - p.Top - 1);
					bool volume = series.Exists(s => s.Panel == i && s.Type == (int)SeriesType.stVolumeChart);
					for (int k = 0; k <= 2; k++)
					{
						double v = p.Min + (p.Max - p.Min) * k / 2;
						g.DrawString(v.ToString("0." + new string('#', Math.Max(0, ScalePrecision))) + (volume ? VolumePostfixLetter : ""), Font, text, scaleX, Y(p, v) - 7);
						if (YGrid) g.DrawLine(grid, area.Left, Y(p, v), area.Right, Y(p, v));
					}
					float titleX = area.Left + 2;
					foreach (Series s in series.FindAll(s => s.Panel == i))
					{
						// The open, high and low series are drawn with their close as one bar.
						if (s.Type == (int)SeriesType.stCandleChart && !s.Name.EndsWith(".close", StringComparison.OrdinalIgnoreCase)) continue;
						Color color = s.Color.IsEmpty ? ChartForeColor : s.Color;
						if (DisplayTitles)
						{
							using (Brush b = new SolidBrush(color)) g.DrawString(s.Name, Font, b, titleX, p.Top + 1);
							titleX += g.MeasureString(s.Name, Font).Width + 8;
						}
						DrawSeries(g, p, s, color);
					}
				}
				for (float x = area.Left; x < area.Right && Last >= 0; x += 100)
				{
					int r = RecordAt((int)x);
					g.DrawString(ShowRecordsForXLabels ? (r + 1).ToString() : DateTime.FromOADate(dates[r] - 2415018.5).ToString("dd-MMM-yy"), Font, text, X(r) - 20, area.Bottom + 1);
					if (XGrid) g.DrawLine(grid, X(r), 0, X(r), area.Bottom);
				}
				foreach (KeyValuePair<string, double> t in lastTicks)
				{
					Series s = Find(t.Key);
					if (s != null && s.Panel < panels.Count) g.DrawLine(fore, area.Right - 8, Y(panels[s.Panel], t.Value), area.Right, Y(panels[s.Panel], t.Value));
				}
				DrawObjects(g, false);
				if (CrossHairs)
				{
					g.DrawLine(fore, mouse.X, 0, mouse.X, area.Bottom);
					g.DrawLine(fore, area.Left, mouse.Y, area.Right, mouse.Y);
				}
				// ValuePanel: while the left button is down, a box with the values of the record under it.
				if (infoRecord >= 0 && infoRecord < dates.Count)
				{
					string info = DateTime.FromOADate(dates[infoRecord] - 2415018.5).ToString("dd-MMM-yy");
					foreach (Series s in series)
						if (infoRecord < s.Values.Count && Real(s.Values[infoRecord])) info += "\n" + s.Name + ": " + s.Values[infoRecord].ToString("0.##");
					RectangleF box = new RectangleF(new PointF(X(infoRecord) + 8, 4), g.MeasureString(info, Font));
					using (Brush b = new LinearGradientBrush(box, ValueViewGradientTop.IsEmpty ? ChartBackColor : ValueViewGradientTop, ChartBackColor, 90f))
						g.FillRectangle(b, box);
					g.DrawRectangle(fore, box.X, box.Y, box.Width, box.Height);
					g.DrawString(info, Font, text, box.Location);
				}
			}
			if (ThreeDStyle) ControlPaint.DrawBorder3D(g, all);
		}

		private void DrawSeries(Graphics g, Panel p, Series s, Color color)
		{
			float w = BarWidth;
			if (s.Type == (int)SeriesType.stCandleChart || s.Type == (int)SeriesType.stStockBarChart)
			{
				string symbol = s.Name.Substring(0, s.Name.Length - ".close".Length);
				double[] o = Values(symbol + ".open"), h = Values(symbol + ".high"), l = Values(symbol + ".low"), c = Values(s.Name);
				for (int r = 0; r < c.Length; r++)
				{
					if (!Real(o[r])) o[r] = c[r];
					if (!Real(h[r])) h[r] = c[r];
					if (!Real(l[r])) l[r] = c[r];
					// Heikin Ashi: the close is the bar's mean, the open the middle of the previous Heikin Ashi body.
					if (PriceStyle != 1 || !Real(c[r])) continue;
					double ho = r > 0 && Real(c[r - 1]) ? (o[r - 1] + c[r - 1]) / 2 : o[r], hc = (o[r] + h[r] + l[r] + c[r]) / 4;
					h[r] = Math.Max(h[r], Math.Max(ho, hc));
					l[r] = Math.Min(l[r], Math.Min(ho, hc));
					o[r] = ho;
					c[r] = hc;
				}
				float half = w * (WideCandles ? 0.45f : 0.3f);
				for (int r = First; r <= Last; r++)
				{
					if (!Real(c[r])) continue;
					Color bar;
					if (!s.BarColors.TryGetValue(r, out bar)) bar = c[r] >= o[r] ? (s.Up.IsEmpty ? UpColor : s.Up) : (s.Down.IsEmpty ? DownColor : s.Down);
					float x = X(r), top = Math.Min(Y(p, o[r]), Y(p, c[r]));
					using (Pen pen = new Pen(bar, s.Weight))
					using (Brush b = new SolidBrush(bar))
					{
						g.DrawLine(pen, x, Y(p, h[r]), x, Y(p, l[r]));
						if (s.Type == (int)SeriesType.stCandleChart) g.FillRectangle(b, x - half, top, 2 * half, Math.Max(1, Math.Max(Y(p, o[r]), Y(p, c[r])) - top));
						else
						{
							g.DrawLine(pen, x - half, Y(p, o[r]), x, Y(p, o[r]));
							g.DrawLine(pen, x, Y(p, c[r]), x + half, Y(p, c[r]));
						}
					}
				}
				if (DarvasBoxes) DrawDarvasBoxes(g, p, h, l, c);
				return;
			}
			for (int r = First; r <= Last && r < s.Values.Count; r++)
			{
				double v = s.Values[r], before = r > First ? s.Values[r - 1] : double.NaN;
				if (!Real(v)) continue;
				if (s.Type == (int)SeriesType.stVolumeChart || s.Indicator == (int)Indicator.indMACDHistogram)
				{
					using (Brush b = new SolidBrush(color))
						g.FillRectangle(b, X(r) - w * 0.3f, Math.Min(Y(p, 0), Y(p, v)), Math.Max(1, w * 0.6f), Math.Abs(Y(p, 0) - Y(p, v)));
				}
				else if (Real(before))
				{
					// SetSeriesUpDownColors: rising stretches in the first color, falling ones in the second.
					Color c = v >= before && !s.Up.IsEmpty ? s.Up : v < before && !s.Down.IsEmpty ? s.Down : color;
					using (Pen pen = new Pen(c, s.Weight)) g.DrawLine(pen, X(r - 1), Y(p, before), X(r), Y(p, v));
				}
			}
		}

		// Darvas boxes: a high that the next three highs stay under is a box top, the lowest low of
		// those three bars its bottom; the box lasts until a close leaves it.
		private void DrawDarvasBoxes(Graphics g, Panel p, double[] h, double[] l, double[] c)
		{
			for (int i = 0; i + 3 < c.Length; i++)
			{
				if (!(h[i] >= h[i + 1] && h[i] >= h[i + 2] && h[i] >= h[i + 3])) continue;
				double bottom = Math.Min(l[i + 1], Math.Min(l[i + 2], l[i + 3]));
				int k = i + 4;
				while (k < c.Length && c[k] <= h[i] && c[k] >= bottom) k++;
				using (Pen pen = new Pen(Color.DodgerBlue))
					g.DrawRectangle(pen, X(i), Y(p, h[i]), X(Math.Min(k, c.Length - 1)) - X(i), Y(p, bottom) - Y(p, h[i]));
				i = k - 1;
			}
		}

		private RectangleF Box(ChartObject o)
		{
			Panel p = panels[o.Panel];
			float x1 = X(o.R1), y1 = Y(p, o.V1), x2 = X(o.R2), y2 = Y(p, o.V2);
			return RectangleF.FromLTRB(Math.Min(x1, x2), Math.Min(y1, y2), Math.Max(x1, x2), Math.Max(y1, y2));
		}

		private void DrawObjects(Graphics g, bool back)
		{
			foreach (ChartObject o in objects)
			{
				if ((o.Z < 0) != back || o.Panel < 0 || o.Panel >= panels.Count) continue;
				RectangleF b = Box(o);
				PointF a = new PointF(X(o.R1), Y(panels[o.Panel], o.V1)), z = new PointF(X(o.R2), Y(panels[o.Panel], o.V2));
				Color color = o.Type != ObjectType.SYMBOL_OBJECT ? ChartForeColor : o.Kind == (int)SymbolType.soBuySymbolObject ? Color.Green
					: o.Kind == (int)SymbolType.soSellSymbolObject ? Color.Red : ChartForeColor;
				using (Pen pen = new Pen(color))
				using (Brush brush = new SolidBrush(color))
				{
					if (o.Image != null) g.DrawImage(o.Image, a.X - o.Image.Width / 2, a.Y - o.Image.Height / 2);
					else if (o.Type == ObjectType.SYMBOL_OBJECT && color != ChartForeColor)
					{
						// Buy: an arrow up under the value; sell: an arrow down over it.
						float d = o.Kind == (int)SymbolType.soBuySymbolObject ? 1 : -1;
						g.FillPolygon(brush, new[] { new PointF(a.X, a.Y + 2 * d), new PointF(a.X - 5, a.Y + 10 * d), new PointF(a.X + 5, a.Y + 10 * d) });
					}
					else if (o.Type == ObjectType.SYMBOL_OBJECT) g.DrawLine(pen, a.X - 5, a.Y, a.X + 5, a.Y);
					else if (o.Type == ObjectType.TEXT_OBJECT) g.DrawString(o.Text, Font, brush, a);
					else if (o.Type == ObjectType.LINE_STUDY_OBJECT && o.Kind == (int)StudyType.lsEllipse) g.DrawEllipse(pen, b);
					else if (o.Type == ObjectType.LINE_STUDY_OBJECT && o.Kind == (int)StudyType.lsRectangle && o.Fill == 1) g.FillRectangle(brush, b);
					else if (o.Type == ObjectType.LINE_STUDY_OBJECT && o.Kind == (int)StudyType.lsRectangle) g.DrawRectangle(pen, b.X, b.Y, b.Width, b.Height);
					else g.DrawLine(pen, a, z);
				}
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Draw(e.Graphics);
			for (int i = 0; i < panels.Count; i++) sink.Paint(i);
		}

		// The item under the pointer: a drawn object, else a series passing within 4 pixels.
		private bool Hit(Point pt, out ObjectType type, out string name)
		{
			ChartObject o = objects.FindLast(x => x.Panel >= 0 && x.Panel < panels.Count && RectangleF.Inflate(Box(x), 5, 5).Contains(pt));
			int i = PanelAt(pt.Y), r = RecordAt(pt.X);
			Series s = series.Find(x => x.Panel == i && r >= 0 && r < x.Values.Count && Math.Abs(Y(panels[i], x.Values[r]) - pt.Y) <= 4);
			type = o != null ? o.Type : ObjectType.SERIES_ITEM;
			name = o != null ? o.Name : s != null ? s.Name : null;
			return name != null;
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			ObjectType type;
			string name;
			if (zoomPending || pending != null)
			{
				dragStart = e.Location;
				dragging = true;
			}
			else if (Hit(e.Location, out type, out name) && e.Button == MouseButtons.Right) sink.ItemRightClick(type, name, e.X, e.Y);
			else if (Hit(e.Location, out type, out name))
			{
				sink.ItemLeftClick(type, name, e.X, e.Y);
				if (type == ObjectType.SERIES_ITEM) sink.SelectSeries(name);
			}
			if (!dragging && ValuePanel && e.Button == MouseButtons.Left && dates.Count > 0)
			{
				infoRecord = RecordAt(e.X);
				Invalidate();
				sink.ShowInfoPanel();
			}
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			infoRecord = -1;
			Invalidate();
			int i = PanelAt(dragStart.Y);
			if (!dragging || (!zoomPending && i < 0)) return;
			dragging = false;
			Cursor = Cursors.Default;
			if (zoomPending)
			{
				zoomPending = false;
				SetWindow(Math.Min(RecordAt(dragStart.X), RecordAt(e.X)), Math.Max(RecordAt(dragStart.X), RecordAt(e.X)));
				sink.Zoom();
				return;
			}
			ChartObject o = pending;
			pending = null;
			o.Panel = i;
			o.R1 = RecordAt(o.Type == ObjectType.SYMBOL_OBJECT ? e.X : dragStart.X);
			o.V1 = ValueAt(panels[i], o.Type == ObjectType.SYMBOL_OBJECT ? e.Y : dragStart.Y);
			o.R2 = RecordAt(e.X);
			o.V2 = ValueAt(panels[i], e.Y);
			objects.Add(o);
			Invalidate();
			if (o.Type == ObjectType.LINE_STUDY_OBJECT) sink.UserDrawingComplete((StudyType)o.Kind, o.Name);
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			ObjectType type;
			string name;
			sink.MouseMove(e.X, e.Y, RecordAt(e.X) + 1);
			mouse = e.Location;
			if (CrossHairs) Invalidate();
			if (Hit(e.Location, out type, out name)) sink.ItemMouseMove(type, name, e.X, e.Y);
		}

		protected override void OnDoubleClick(EventArgs e)
		{
			base.OnDoubleClick(e);
			ObjectType type;
			string name;
			Point pt = PointToClient(MousePosition);
			if (Hit(pt, out type, out name)) sink.ItemDoubleClick(type, name, pt.X, pt.Y);
			sink.DoubleClick();
		}

		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			sink.Click();
		}

		// The control's events, raised by AxStockChartXEventMulticaster.
		public event EventHandler DoubleClickEvent;
		public event _DStockChartXEvents_UserDrawingCompleteEventHandler UserDrawingComplete;
		public event _DStockChartXEvents_CustomIndicatorNeedDataEventHandler CustomIndicatorNeedData;
		public event _DStockChartXEvents_TrendLinePenetrationEventHandler TrendLinePenetration;
		public event _DStockChartXEvents_SelectSeriesEventHandler SelectSeries;
		public event _DStockChartXEvents_DeleteSeriesEventHandler DeleteSeries;
		public event _DStockChartXEvents_MouseMoveEventHandler MouseMoveEvent;
		public event _DStockChartXEvents_PaintEventHandler PaintEvent;
		public event EventHandler Scroll;
		public event _DStockChartXEvents_ItemRightClickEventHandler ItemRightClick;
		public event _DStockChartXEvents_ItemLeftClickEventHandler ItemLeftClick;
		public event _DStockChartXEvents_ItemDoubleClickEventHandler ItemDoubleClick;
		public event _DStockChartXEvents_ItemMouseMoveEventHandler ItemMouseMove;
		public event _DStockChartXEvents_OnErrorEventHandler OnError;
		public event EventHandler MouseEnterEvent;
		public event EventHandler MouseExit;
		public event EventHandler ShowInfoPanel;
		public event EventHandler Zoom;
		public event EventHandler OnLButtonDown;
		public event EventHandler OnLButtonUp;
		public event EventHandler ShowDialog;
		public event EventHandler HideDialog;
		public event _DStockChartXEvents_EnumIndicatorEventHandler EnumIndicator;
		public event _DStockChartXEvents_EnumPriceStyleEventHandler EnumPriceStyle;
		public event EventHandler ClickEvent;
		public event EventHandler OnRButtonDown;
		public event EventHandler OnRButtonUp;
		public event _DStockChartXEvents_OnCharEventHandler OnChar;
		public new event _DStockChartXEvents_OnKeyUpEventHandler OnKeyUp;
		public event _DStockChartXEvents_EnumSeriesEventHandler EnumSeriesEvent;
		public event EventHandler DialogCancel;
		public event _DStockChartXEvents_SeriesMovedEventHandler SeriesMoved;
		internal void RaiseOnDoubleClickEvent(object sender, EventArgs e) { DoubleClickEvent?.Invoke(sender, e); }
		internal void RaiseOnUserDrawingComplete(object sender, _DStockChartXEvents_UserDrawingCompleteEvent e) { UserDrawingComplete?.Invoke(sender, e); }
		internal void RaiseOnCustomIndicatorNeedData(object sender, _DStockChartXEvents_CustomIndicatorNeedDataEvent e) { CustomIndicatorNeedData?.Invoke(sender, e); }
		internal void RaiseOnTrendLinePenetration(object sender, _DStockChartXEvents_TrendLinePenetrationEvent e) { TrendLinePenetration?.Invoke(sender, e); }
		internal void RaiseOnSelectSeries(object sender, _DStockChartXEvents_SelectSeriesEvent e) { SelectSeries?.Invoke(sender, e); }
		internal void RaiseOnDeleteSeries(object sender, _DStockChartXEvents_DeleteSeriesEvent e) { DeleteSeries?.Invoke(sender, e); }
		internal void RaiseOnMouseMoveEvent(object sender, _DStockChartXEvents_MouseMoveEvent e) { MouseMoveEvent?.Invoke(sender, e); }
		internal void RaiseOnPaintEvent(object sender, _DStockChartXEvents_PaintEvent e) { PaintEvent?.Invoke(sender, e); }
		internal void RaiseOnScroll(object sender, EventArgs e) { Scroll?.Invoke(sender, e); }
		internal void RaiseOnItemRightClick(object sender, _DStockChartXEvents_ItemRightClickEvent e) { ItemRightClick?.Invoke(sender, e); }
		internal void RaiseOnItemLeftClick(object sender, _DStockChartXEvents_ItemLeftClickEvent e) { ItemLeftClick?.Invoke(sender, e); }
		internal void RaiseOnItemDoubleClick(object sender, _DStockChartXEvents_ItemDoubleClickEvent e) { ItemDoubleClick?.Invoke(sender, e); }
		internal void RaiseOnItemMouseMove(object sender, _DStockChartXEvents_ItemMouseMoveEvent e) { ItemMouseMove?.Invoke(sender, e); }
		internal void RaiseOnOnError(object sender, _DStockChartXEvents_OnErrorEvent e) { OnError?.Invoke(sender, e); }
		internal void RaiseOnMouseEnterEvent(object sender, EventArgs e) { MouseEnterEvent?.Invoke(sender, e); }
		internal void RaiseOnMouseExit(object sender, EventArgs e) { MouseExit?.Invoke(sender, e); }
		internal void RaiseOnShowInfoPanel(object sender, EventArgs e) { ShowInfoPanel?.Invoke(sender, e); }
		internal void RaiseOnZoom(object sender, EventArgs e) { Zoom?.Invoke(sender, e); }
		internal void RaiseOnOnLButtonDown(object sender, EventArgs e) { OnLButtonDown?.Invoke(sender, e); }
		internal void RaiseOnOnLButtonUp(object sender, EventArgs e) { OnLButtonUp?.Invoke(sender, e); }
		internal void RaiseOnShowDialog(object sender, EventArgs e) { ShowDialog?.Invoke(sender, e); }
		internal void RaiseOnHideDialog(object sender, EventArgs e) { HideDialog?.Invoke(sender, e); }
		internal void RaiseOnEnumIndicator(object sender, _DStockChartXEvents_EnumIndicatorEvent e) { EnumIndicator?.Invoke(sender, e); }
		internal void RaiseOnEnumPriceStyle(object sender, _DStockChartXEvents_EnumPriceStyleEvent e) { EnumPriceStyle?.Invoke(sender, e); }
		internal void RaiseOnClickEvent(object sender, EventArgs e) { ClickEvent?.Invoke(sender, e); }
		internal void RaiseOnOnRButtonDown(object sender, EventArgs e) { OnRButtonDown?.Invoke(sender, e); }
		internal void RaiseOnOnRButtonUp(object sender, EventArgs e) { OnRButtonUp?.Invoke(sender, e); }
		internal void RaiseOnOnChar(object sender, _DStockChartXEvents_OnCharEvent e) { OnChar?.Invoke(sender, e); }
		internal void RaiseOnOnKeyUp(object sender, _DStockChartXEvents_OnKeyUpEvent e) { OnKeyUp?.Invoke(sender, e); }
		internal void RaiseOnEnumSeriesEvent(object sender, _DStockChartXEvents_EnumSeriesEvent e) { EnumSeriesEvent?.Invoke(sender, e); }
		internal void RaiseOnDialogCancel(object sender, EventArgs e) { DialogCancel?.Invoke(sender, e); }
		internal void RaiseOnSeriesMoved(object sender, _DStockChartXEvents_SeriesMovedEvent e) { SeriesMoved?.Invoke(sender, e); }
	}
}
