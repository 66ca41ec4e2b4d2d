/*
 * Gives each chart event a delegate type that copies its interface method's parameters, so a
 * handler can take the control's call without repacking the arguments. The enums arrive typed
 * (StudyType, ObjectType, SeriesType), although the chart keeps them as plain integers and casts
 * them back when it raises the event.
 */
namespace STOCKCHARTXLib
{
	/// <summary>
	/// One handler type per _DStockChartXEvents method, with that method's parameters; the sink
	/// helper keeps one of each.
	/// </summary>
	public delegate void _DStockChartXEvents_DoubleClickEventHandler();
	/// <summary>
	/// studyType is the kind given to DrawLineStudy; the event comes only after the mouse-up that
	/// places the study.
	/// </summary>
	public delegate void _DStockChartXEvents_UserDrawingCompleteEventHandler(StudyType studyType, string name);
	public delegate void _DStockChartXEvents_CustomIndicatorNeedDataEventHandler(string indicatorName);
	/// <summary>
	/// Raised only when the watched series crosses the line between the previous record and the new
	/// one.
	/// </summary>
	public delegate void _DStockChartXEvents_TrendLinePenetrationEventHandler(string trendLineName, string seriesName, short direction);
	public delegate void _DStockChartXEvents_SelectSeriesEventHandler(string name);
	public delegate void _DStockChartXEvents_DeleteSeriesEventHandler(string name);
	/// <summary>
	/// x and y are client pixels; record counts from 1.
	/// </summary>
	public delegate void _DStockChartXEvents_MouseMoveEventHandler(int x, int y, int record);
	/// <summary>
	/// After each repaint the chart raises this once per panel, from 0 upward.
	/// </summary>
	public delegate void _DStockChartXEvents_PaintEventHandler(int panel);
	public delegate void _DStockChartXEvents_ScrollEventHandler();
	public delegate void _DStockChartXEvents_ItemRightClickEventHandler(ObjectType objectType, string name, int x, int y);
	public delegate void _DStockChartXEvents_ItemLeftClickEventHandler(ObjectType objectType, string name, int x, int y);
	public delegate void _DStockChartXEvents_ItemDoubleClickEventHandler(ObjectType objectType, string name, int x, int y);
	public delegate void _DStockChartXEvents_ItemMouseMoveEventHandler(ObjectType objectType, string name, int x, int y);
	public delegate void _DStockChartXEvents_OnErrorEventHandler(string description);
	public delegate void _DStockChartXEvents_MouseEnterEventHandler();
	public delegate void _DStockChartXEvents_MouseExitEventHandler();
	public delegate void _DStockChartXEvents_ShowInfoPanelEventHandler();
	public delegate void _DStockChartXEvents_ZoomEventHandler();
	public delegate void _DStockChartXEvents_OnLButtonDownEventHandler();
	public delegate void _DStockChartXEvents_OnLButtonUpEventHandler();
	public delegate void _DStockChartXEvents_ShowDialogEventHandler();
	public delegate void _DStockChartXEvents_HideDialogEventHandler();
	/// <summary>
	/// Gets the indicator's display name and its Indicator number, for example "MACD" with 19.
	/// </summary>
	public delegate void _DStockChartXEvents_EnumIndicatorEventHandler(string indicatorName, int indicatorID);
	/// <summary>
	/// priceStyleID is the chart's PriceStyle number: 1 draws Heikin Ashi bars and 0 plain bars.
	/// </summary>
	public delegate void _DStockChartXEvents_EnumPriceStyleEventHandler(string priceStyleName, int priceStyleID);
	public delegate void _DStockChartXEvents_ClickEventHandler();
	public delegate void _DStockChartXEvents_OnRButtonDownEventHandler();
	public delegate void _DStockChartXEvents_OnRButtonUpEventHandler();
	public delegate void _DStockChartXEvents_OnCharEventHandler(short nChar, short nRepCnt, short nFlags);
	public delegate void _DStockChartXEvents_OnKeyUpEventHandler(short nChar, short nRepCnt, short nFlags);
	/// <summary>
	/// Indicator series hold type 0, and no SeriesType member has that value.
	/// </summary>
	public delegate void _DStockChartXEvents_EnumSeriesEventHandler(string name, int panel, SeriesType typeOfSeries);
	public delegate void _DStockChartXEvents_DialogCancelEventHandler();
	public delegate void _DStockChartXEvents_SeriesMovedEventHandler(string name, int fromPanel, int toPanel);
}
