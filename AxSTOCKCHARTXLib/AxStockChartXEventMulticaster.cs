/*
 * Turns callbacks from the STOCKCHARTXLib chart into .NET events on an AxStockChartX wrapper. Each
 * callback that carries data has a delegate and a small class whose constructor copies the
 * callback's arguments, in the same order, into public fields. Callbacks without arguments use a
 * fresh System.EventArgs instead. AxStockChartXEventMulticaster implements the library's
 * _DStockChartXEvents interface and keeps the wrapper it was built with. Each of its methods
 * builds the argument object and passes it to one of that wrapper's RaiseOn methods, with the
 * wrapper itself as sender. Apart from that parent reference, nothing is kept between calls.
 */
using System;
using System.Runtime.InteropServices;

namespace AxSTOCKCHARTXLib
{
	/// <summary>
	/// Every delegate here takes a sender plus its paired argument class. The multicaster always
	/// passes its AxStockChartX parent as sender, never itself, so handlers that inspect sender see
	/// the wrapper.
	/// </summary>
	public delegate void _DStockChartXEvents_UserDrawingCompleteEventHandler(object sender, _DStockChartXEvents_UserDrawingCompleteEvent e);
	/// <summary>
	/// The argument classes do not derive from EventArgs and expose plain public fields that
	/// handlers can read and overwrite. The multicaster reads nothing back after raising, so such
	/// changes never return to the callback's caller.
	/// </summary>
	public class _DStockChartXEvents_UserDrawingCompleteEvent
	{
		/// <summary>
		/// Copied unchanged from the callback; the StudyType value is neither validated nor mapped
		/// here.
		/// </summary>
		public STOCKCHARTXLib.StudyType studyType;
		public string name;

		public _DStockChartXEvents_UserDrawingCompleteEvent(STOCKCHARTXLib.StudyType studyType, string name)
		{
			this.studyType = studyType;
			this.name = name;
		}
	}

	public delegate void _DStockChartXEvents_CustomIndicatorNeedDataEventHandler(object sender, _DStockChartXEvents_CustomIndicatorNeedDataEvent e);
	public class _DStockChartXEvents_CustomIndicatorNeedDataEvent
	{
		/// <summary>
		/// The only payload is the name. Whatever a handler supplies in response must go through
		/// other members of the parent, because this object returns nothing.
		/// </summary>
		public string indicatorName;

		public _DStockChartXEvents_CustomIndicatorNeedDataEvent(string indicatorName)
		{
			this.indicatorName = indicatorName;
		}
	}

	public delegate void _DStockChartXEvents_TrendLinePenetrationEventHandler(object sender, _DStockChartXEvents_TrendLinePenetrationEvent e);
	public class _DStockChartXEvents_TrendLinePenetrationEvent
	{
		public string trendLineName;
		public string seriesName;
		/// <summary>
		/// Kept as the raw short the callback supplied; this class gives no meaning to its sign or
		/// value.
		/// </summary>
		public short direction;

		public _DStockChartXEvents_TrendLinePenetrationEvent(string trendLineName, string seriesName, short direction)
		{
			this.trendLineName = trendLineName;
			this.seriesName = seriesName;
			this.direction = direction;
		}
	}

	public delegate void _DStockChartXEvents_SelectSeriesEventHandler(object sender, _DStockChartXEvents_SelectSeriesEvent e);
	public class _DStockChartXEvents_SelectSeriesEvent
	{
		public string name;

		public _DStockChartXEvents_SelectSeriesEvent(string name)
		{
			this.name = name;
		}
	}

	public delegate void _DStockChartXEvents_DeleteSeriesEventHandler(object sender, _DStockChartXEvents_DeleteSeriesEvent e);
	public class _DStockChartXEvents_DeleteSeriesEvent
	{
		public string name;

		public _DStockChartXEvents_DeleteSeriesEvent(string name)
		{
			this.name = name;
		}
	}

	public delegate void _DStockChartXEvents_MouseMoveEventHandler(object sender, _DStockChartXEvents_MouseMoveEvent e);
	public class _DStockChartXEvents_MouseMoveEvent
	{
		public int x;
		public int y;
		/// <summary>
		/// Stored alongside x and y exactly as received; no conversion between the coordinates and
		/// the record index happens here.
		/// </summary>
		public int record;

		public _DStockChartXEvents_MouseMoveEvent(int x, int y, int record)
		{
			this.x = x; 
			this.y = y; 
			this.record = record; 
		}
	}

	public delegate void _DStockChartXEvents_PaintEventHandler(object sender, _DStockChartXEvents_PaintEvent e);
	public class _DStockChartXEvents_PaintEvent
	{
		/// <summary>
		/// The panel number is passed through as an int, with no range check against the panels the
		/// chart has.
		/// </summary>
		public int panel;

		public _DStockChartXEvents_PaintEvent(int panel)
		{
			this.panel = panel;
		}
	}

	public delegate void _DStockChartXEvents_ItemRightClickEventHandler(object sender, _DStockChartXEvents_ItemRightClickEvent e);
	/// <summary>
	/// This class has the same four fields as the left-click, double-click and item mouse-move
	/// classes. Because the types are separate, a handler written for one of them cannot be
	/// converted to another event's delegate.
	/// </summary>
	public class _DStockChartXEvents_ItemRightClickEvent
	{
		public STOCKCHARTXLib.ObjectType objectType;
		public string name;
		public int x;
		public int y;

		public _DStockChartXEvents_ItemRightClickEvent(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			this.objectType = objectType; 
			this.name = name; 
			this.x = x; 
			this.y = y; 
		}
	}

	public delegate void _DStockChartXEvents_ItemLeftClickEventHandler(object sender, _DStockChartXEvents_ItemLeftClickEvent e);
	public class _DStockChartXEvents_ItemLeftClickEvent
	{
		public STOCKCHARTXLib.ObjectType objectType;
		public string name;
		public int x;
		public int y;

		public _DStockChartXEvents_ItemLeftClickEvent(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			this.objectType = objectType; 
			this.name = name; 
			this.x = x; 
			this.y = y; 
		}
	}

	public delegate void _DStockChartXEvents_ItemDoubleClickEventHandler(object sender, _DStockChartXEvents_ItemDoubleClickEvent e);
	public class _DStockChartXEvents_ItemDoubleClickEvent
	{
		public STOCKCHARTXLib.ObjectType objectType;
		public string name;
		public int x;
		public int y;

		public _DStockChartXEvents_ItemDoubleClickEvent(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			this.objectType = objectType;
			this.name = name;
			this.x = x;
			this.y = y;
		}
	}

	public delegate void _DStockChartXEvents_ItemMouseMoveEventHandler(object sender, _DStockChartXEvents_ItemMouseMoveEvent e);
	public class _DStockChartXEvents_ItemMouseMoveEvent
	{
		public STOCKCHARTXLib.ObjectType objectType;
		public string name;
		public int x;
		public int y;

		public _DStockChartXEvents_ItemMouseMoveEvent(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			this.objectType = objectType; 
			this.name = name; 
			this.x = x; 
			this.y = y; 
		}
	}

	public delegate void _DStockChartXEvents_OnErrorEventHandler(object sender, _DStockChartXEvents_OnErrorEvent e);
	public class _DStockChartXEvents_OnErrorEvent
	{
		/// <summary>
		/// The error text reaches handlers as given, null included; it is not wrapped in an
		/// exception.
		/// </summary>
		public string description;

		public _DStockChartXEvents_OnErrorEvent(string description)
		{
			this.description = description;
		}
	}

	public delegate void _DStockChartXEvents_EnumIndicatorEventHandler(object sender, _DStockChartXEvents_EnumIndicatorEvent e);
	/// <summary>
	/// Each callback carries one name and ID pair, so a listener that wants the whole list must
	/// collect the pairs across successive calls.
	/// </summary>
	public class _DStockChartXEvents_EnumIndicatorEvent
	{
		public string indicatorName;
		public int indicatorID;

		public _DStockChartXEvents_EnumIndicatorEvent(string indicatorName, int indicatorID)
		{
			this.indicatorName = indicatorName;
			this.indicatorID = indicatorID;
		}
	}

	public delegate void _DStockChartXEvents_EnumPriceStyleEventHandler(object sender, _DStockChartXEvents_EnumPriceStyleEvent e);
	public class _DStockChartXEvents_EnumPriceStyleEvent
	{
		public string priceStyleName;
		public int priceStyleID;

		public _DStockChartXEvents_EnumPriceStyleEvent(string priceStyleName, int priceStyleID)
		{
			this.priceStyleName = priceStyleName;
			this.priceStyleID = priceStyleID;
		}
	}

	public delegate void _DStockChartXEvents_OnCharEventHandler(object sender, _DStockChartXEvents_OnCharEvent e);
	/// <summary>
	/// OnChar and OnKeyUp hold the same three shorts but are separate types, so their handlers are
	/// not interchangeable.
	/// </summary>
	public class _DStockChartXEvents_OnCharEvent
	{
		public short nChar;
		public short nRepCnt;
		public short nFlags;

		public _DStockChartXEvents_OnCharEvent(short nChar, short nRepCnt, short nFlags)
		{
			this.nChar = nChar;
			this.nRepCnt = nRepCnt;
			this.nFlags = nFlags;
		}
	}

	public delegate void _DStockChartXEvents_OnKeyUpEventHandler(object sender, _DStockChartXEvents_OnKeyUpEvent e);
	public class _DStockChartXEvents_OnKeyUpEvent
	{
		public short nChar;
		public short nRepCnt;
		public short nFlags;

		public _DStockChartXEvents_OnKeyUpEvent(short nChar, short nRepCnt, short nFlags)
		{
			this.nChar = nChar;
			this.nRepCnt = nRepCnt;
			this.nFlags = nFlags;
		}
	}

	public delegate void _DStockChartXEvents_EnumSeriesEventHandler(object sender, _DStockChartXEvents_EnumSeriesEvent e);
	/// <summary>
	/// As with the indicator and price-style enumerations, each call describes a single series.
	/// </summary>
	public class _DStockChartXEvents_EnumSeriesEvent
	{
		public string name;
		public int panel;
		public STOCKCHARTXLib.SeriesType typeOfSeries;

		public _DStockChartXEvents_EnumSeriesEvent(string name, int panel, STOCKCHARTXLib.SeriesType typeOfSeries)
		{
			this.name = name;
			this.panel = panel;
			this.typeOfSeries = typeOfSeries;
		}
	}

	public delegate void _DStockChartXEvents_SeriesMovedEventHandler(object sender, _DStockChartXEvents_SeriesMovedEvent e);
	/// <summary>
	/// fromPanel and toPanel are copied as given; nothing checks that they differ or are in range.
	/// </summary>
	public class _DStockChartXEvents_SeriesMovedEvent
	{
		public string name;
		public int fromPanel;
		public int toPanel;

		public _DStockChartXEvents_SeriesMovedEvent(string name, int fromPanel, int toPanel)
		{
			this.name = name;
			this.fromPanel = fromPanel;
			this.toPanel = toPanel;
		}
	}

	/// <summary>
	/// ClassInterfaceType.None stops COM interop from generating a class interface. COM therefore
	/// sees this object only through the interfaces it implements, here _DStockChartXEvents.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxStockChartXEventMulticaster : STOCKCHARTXLib._DStockChartXEvents
	{

		/// <summary>
		/// Set once in the constructor and used as both target and sender on every call. It is
		/// never null-checked, so a multicaster built with null throws NullReferenceException on
		/// its first callback.
		/// </summary>
		private AxStockChartX parent;

		public AxStockChartXEventMulticaster(AxStockChartX parent)
		{
			this.parent = parent;
		}

		/// <summary>
		/// Every method is virtual, so a subclass can override one to filter or reshape a callback.
		/// An override that skips the base call stops that event from reaching the parent.
		/// </summary>
		public virtual void DoubleClick()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnDoubleClickEvent(parent, e);
		}

		/// <summary>
		/// The arguments go straight into the event object in callback order. Neither is checked,
		/// so a null name reaches handlers as null.
		/// </summary>
		public virtual void UserDrawingComplete(STOCKCHARTXLib.StudyType studyType, string name)
		{
			_DStockChartXEvents_UserDrawingCompleteEvent e = new _DStockChartXEvents_UserDrawingCompleteEvent(studyType, name);
			parent.RaiseOnUserDrawingComplete(parent, e);			
		}

		public virtual void CustomIndicatorNeedData(string indicatorName)
		{
			_DStockChartXEvents_CustomIndicatorNeedDataEvent e = new _DStockChartXEvents_CustomIndicatorNeedDataEvent(indicatorName);
			// Each callback method creates a new argument object per call rather than reusing one.
			// Handlers that keep a reference therefore see only the data of that call.
			parent.RaiseOnCustomIndicatorNeedData(parent, e);			
		}

		public virtual void TrendLinePenetration(string trendLineName, string seriesName, short direction)
		{
			_DStockChartXEvents_TrendLinePenetrationEvent e = new _DStockChartXEvents_TrendLinePenetrationEvent(trendLineName, seriesName, direction);
			parent.RaiseOnTrendLinePenetration(parent, e);			
		}

		public virtual void SelectSeries(string name)
		{
			_DStockChartXEvents_SelectSeriesEvent e = new _DStockChartXEvents_SelectSeriesEvent(name);
			parent.RaiseOnSelectSeries(parent, e);			
		}

		public virtual void DeleteSeries(string name)
		{
			_DStockChartXEvents_DeleteSeriesEvent e = new _DStockChartXEvents_DeleteSeriesEvent(name);
			parent.RaiseOnDeleteSeries(parent, e);			
		}

		public virtual void MouseMove(int x, int y, int record)
		{
			// This can fire often, and each call allocates one event object and makes one call on
			// the parent.
			_DStockChartXEvents_MouseMoveEvent e = new _DStockChartXEvents_MouseMoveEvent(x, y, record);
			parent.RaiseOnMouseMoveEvent(parent, e);			
		}

		public virtual void Paint(int panel)
		{
			// Like MouseMove, this forwards to a RaiseOn method whose name ends in Event, unlike
			// most of the others. Any new callback must use the parent's exact method name.
			_DStockChartXEvents_PaintEvent e = new _DStockChartXEvents_PaintEvent(panel);
			parent.RaiseOnPaintEvent(parent, e);			
		}

		public virtual void Scroll()
		{
			// Scroll carries no data, so it uses a plain EventArgs; handlers that need the new
			// position must query the parent.
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnScroll(parent, e);
		}

		public virtual void ItemRightClick(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			_DStockChartXEvents_ItemRightClickEvent e = new _DStockChartXEvents_ItemRightClickEvent(objectType, name, x, y);
			// The right-click, left-click, double-click and item mouse-move methods share one
			// shape. They differ only in the argument type they build and the RaiseOn method they
			// call.
			parent.RaiseOnItemRightClick(parent, e);			
		}

		public virtual void ItemLeftClick(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			_DStockChartXEvents_ItemLeftClickEvent e = new _DStockChartXEvents_ItemLeftClickEvent(objectType, name, x, y);
			parent.RaiseOnItemLeftClick(parent, e);			
		}

		public virtual void ItemDoubleClick(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			_DStockChartXEvents_ItemDoubleClickEvent e = new _DStockChartXEvents_ItemDoubleClickEvent(objectType, name, x, y);
			parent.RaiseOnItemDoubleClick(parent, e);		
		}

		public virtual void ItemMouseMove(STOCKCHARTXLib.ObjectType objectType, string name, int x, int y)
		{
			_DStockChartXEvents_ItemMouseMoveEvent e = new _DStockChartXEvents_ItemMouseMoveEvent(objectType, name, x, y);
			parent.RaiseOnItemMouseMove(parent, e);			
		}

		public virtual void OnError(string description)
		{
			_DStockChartXEvents_OnErrorEvent e = new _DStockChartXEvents_OnErrorEvent(description);
			// The callback is named OnError, so its raise method reads RaiseOnOnError. The same
			// doubled prefix appears for OnLButtonDown, OnLButtonUp, OnRButtonDown, OnRButtonUp,
			// OnChar and OnKeyUp.
			parent.RaiseOnOnError(parent, e);			
		}

		public virtual void MouseEnter()
		{
			System.EventArgs e = new System.EventArgs();
			// MouseEnter forwards to RaiseOnMouseEnterEvent while MouseExit uses RaiseOnMouseExit.
			// The pair is not named symmetrically, so match each name exactly when editing.
			parent.RaiseOnMouseEnterEvent(parent, e);
		}

		public virtual void MouseExit()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnMouseExit(parent, e);
		}

		public virtual void ShowInfoPanel()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnShowInfoPanel(parent, e);
		}

		public virtual void Zoom()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnZoom(parent, e);
		}

		public virtual void OnLButtonDown()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnOnLButtonDown(parent, e);
		}

		public virtual void OnLButtonUp()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnOnLButtonUp(parent, e);
		}

		public virtual void ShowDialog()
		{
			// ShowDialog, HideDialog and DialogCancel are independent forwards. This class neither
			// tracks whether a dialog is open nor checks their order.
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnShowDialog(parent, e);
		}

		public virtual void HideDialog()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnHideDialog(parent, e);
		}

		public virtual void EnumIndicator(string indicatorName, int indicatorID)
		{
			_DStockChartXEvents_EnumIndicatorEvent e = new _DStockChartXEvents_EnumIndicatorEvent(indicatorName, indicatorID);
			// The name and ID are copied together into one event object, so a handler receives
			// both values from the same callback.
			parent.RaiseOnEnumIndicator(parent, e);			
		}

		public virtual void EnumPriceStyle(string priceStyleName, int priceStyleID)
		{
			 // Same pattern as EnumIndicator: one price-style name and ID per call.
			 _DStockChartXEvents_EnumPriceStyleEvent e = new _DStockChartXEvents_EnumPriceStyleEvent(priceStyleName, priceStyleID);
			parent.RaiseOnEnumPriceStyle(parent, e);			
		}

		public virtual void Click()
		{
			System.EventArgs e = new System.EventArgs();
			// Click and DoubleClick are raised through separate methods, and nothing here
			// suppresses a Click when a DoubleClick follows.
			parent.RaiseOnClickEvent(parent, e);		
		}

		public virtual void OnRButtonDown()
		{
			System.EventArgs e = new System.EventArgs();
			// The button-down and button-up callbacks carry no position. Handlers that need
			// coordinates must get them from MouseMove or the item events.
			parent.RaiseOnOnRButtonDown(parent, e);
		}

		public virtual void OnRButtonUp()
		{
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnOnRButtonUp(parent, e);
		}

		public virtual void OnChar(short nChar, short nRepCnt, short nFlags)
		{
			_DStockChartXEvents_OnCharEvent e = new _DStockChartXEvents_OnCharEvent(nChar, nRepCnt, nFlags);
			// nChar, nRepCnt and nFlags are forwarded as the raw shorts received, with no
			// translation to char or key values.
			parent.RaiseOnOnChar(parent, e);			
		}

		public virtual void OnKeyUp(short nChar, short nRepCnt, short nFlags)
		{
			_DStockChartXEvents_OnKeyUpEvent e = new _DStockChartXEvents_OnKeyUpEvent(nChar, nRepCnt, nFlags);
			// Same three values as OnChar, wrapped in the separate OnKeyUp type and raised through
			// its own method.
			parent.RaiseOnOnKeyUp(parent, e);			
		}

		public virtual void EnumSeries(string name, int panel, STOCKCHARTXLib.SeriesType typeOfSeries)
		{
			_DStockChartXEvents_EnumSeriesEvent e = new _DStockChartXEvents_EnumSeriesEvent(name, panel, typeOfSeries);
			// The series type enum is passed through unchanged with the name and panel.
			parent.RaiseOnEnumSeriesEvent(parent, e);			
		}

		public virtual void DialogCancel()
		{
			System.EventArgs e = new System.EventArgs();
			// DialogCancel carries no data identifying which dialog was cancelled.
			parent.RaiseOnDialogCancel(parent, e);
		}

		public virtual void SeriesMoved(string name, int fromPanel, int toPanel)
		{
			_DStockChartXEvents_SeriesMovedEvent e = new _DStockChartXEvents_SeriesMovedEvent(name, fromPanel, toPanel);
			// The source and destination panels are copied in the order received, so handlers can
			// tell the direction of the move.
			parent.RaiseOnSeriesMoved(parent, e);			
		}
	}
}
