/*
 * Event arguments are plain values: names are the series or object names the chart matches without
 * regard to case, x and y are client pixels, panels count from 0 and records from 1.
 */
namespace STOCKCHARTXLib
{
	/// <summary>
	/// The chart control's event interface: the control calls one method per event, and
	/// _DStockChartXEvents_SinkHelper and AxStockChartXEventMulticaster implement it.
	/// </summary>
	public interface _DStockChartXEvents
	{
		void DoubleClick();
		void UserDrawingComplete(StudyType studyType, string name);
		void CustomIndicatorNeedData(string indicatorName);
		/// <summary>
		/// direction is the sign of the new value minus the trend line extended to that record: 1
		/// above, -1 below, 0 exactly on it.
		/// </summary>
		void TrendLinePenetration(string trendLineName, string seriesName, short direction);
		void SelectSeries(string name);
		void DeleteSeries(string name);
		/// <summary>
		/// record is the bar under the pointer plus one, clamped to the visible window.
		/// </summary>
		void MouseMove(int x, int y, int record);
		void Paint(int panel);
		void Scroll();
		void ItemRightClick(ObjectType objectType, string name, int x, int y);
		void ItemLeftClick(ObjectType objectType, string name, int x, int y);
		void ItemDoubleClick(ObjectType objectType, string name, int x, int y);
		void ItemMouseMove(ObjectType objectType, string name, int x, int y);
		void OnError(string description);
		void MouseEnter();
		void MouseExit();
		void ShowInfoPanel();
		void Zoom();
		void OnLButtonDown();
		void OnLButtonUp();
		void ShowDialog();
		void HideDialog();
		void EnumIndicator(string indicatorName, int indicatorID);
		void EnumPriceStyle(string priceStyleName, int priceStyleID);
		void Click();
		void OnRButtonDown();
		void OnRButtonUp();
		void OnChar(short nChar, short nRepCnt, short nFlags);
		void OnKeyUp(short nChar, short nRepCnt, short nFlags);
		void EnumSeries(string name, int panel, SeriesType typeOfSeries);
		void DialogCancel();
		void SeriesMoved(string name, int fromPanel, int toPanel);
	}
}
