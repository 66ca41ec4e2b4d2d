/*
 * Routes COM event calls from the chart control to managed delegates. The sealed class implements
 * _DStockChartXEvents, so an instance can be handed to an event source as its callback object.
 * Each interface method checks its matching public delegate field and, when one is assigned,
 * invokes it with the arguments exactly as received. The delegate fields start null and are filled
 * in from outside the class, so events that arrive before a handler is stored are dropped without
 * effect. m_dwCookie is kept beside the delegates as a plain public number that the class itself
 * never reads.
 */
namespace STOCKCHARTXLib
{
    /// <summary>
    /// FHidden marks the type as hidden in its type library entry, so type browsers that honour the
    /// flag leave it out. ClassInterfaceType.None stops COM interop from generating a class
    /// interface, so COM callers reach the object only through _DStockChartXEvents.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DStockChartXEvents_SinkHelper : _DStockChartXEvents
    {
        /// <summary>
        /// Starts at zero in the constructor, and no method of this class reads or changes it, so
        /// any meaning it carries comes from the code that sets it.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// There is one delegate field per event method below, matched by name. Each is public and
        /// can be replaced or combined at any time, and a null field means that event is ignored.
        /// </summary>
        public _DStockChartXEvents_DoubleClickEventHandler m_DoubleClickDelegate;
        public _DStockChartXEvents_UserDrawingCompleteEventHandler m_UserDrawingCompleteDelegate;
        public _DStockChartXEvents_CustomIndicatorNeedDataEventHandler m_CustomIndicatorNeedDataDelegate;
        public _DStockChartXEvents_TrendLinePenetrationEventHandler m_TrendLinePenetrationDelegate;
        public _DStockChartXEvents_SelectSeriesEventHandler m_SelectSeriesDelegate;
        public _DStockChartXEvents_DeleteSeriesEventHandler m_DeleteSeriesDelegate;
        public _DStockChartXEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DStockChartXEvents_PaintEventHandler m_PaintDelegate;
        public _DStockChartXEvents_ScrollEventHandler m_ScrollDelegate;
        public _DStockChartXEvents_ItemRightClickEventHandler m_ItemRightClickDelegate;
        public _DStockChartXEvents_ItemLeftClickEventHandler m_ItemLeftClickDelegate;
        public _DStockChartXEvents_ItemDoubleClickEventHandler m_ItemDoubleClickDelegate;
        public _DStockChartXEvents_ItemMouseMoveEventHandler m_ItemMouseMoveDelegate;
        public _DStockChartXEvents_OnErrorEventHandler m_OnErrorDelegate;
        public _DStockChartXEvents_MouseEnterEventHandler m_MouseEnterDelegate;
        public _DStockChartXEvents_MouseExitEventHandler m_MouseExitDelegate;
        public _DStockChartXEvents_ShowInfoPanelEventHandler m_ShowInfoPanelDelegate;
        public _DStockChartXEvents_ZoomEventHandler m_ZoomDelegate;
        public _DStockChartXEvents_OnLButtonDownEventHandler m_OnLButtonDownDelegate;
        public _DStockChartXEvents_OnLButtonUpEventHandler m_OnLButtonUpDelegate;
        public _DStockChartXEvents_ShowDialogEventHandler m_ShowDialogDelegate;
        public _DStockChartXEvents_HideDialogEventHandler m_HideDialogDelegate;
        public _DStockChartXEvents_EnumIndicatorEventHandler m_EnumIndicatorDelegate;
        public _DStockChartXEvents_EnumPriceStyleEventHandler m_EnumPriceStyleDelegate;
        public _DStockChartXEvents_ClickEventHandler m_ClickDelegate;
        public _DStockChartXEvents_OnRButtonDownEventHandler m_OnRButtonDownDelegate;
        public _DStockChartXEvents_OnRButtonUpEventHandler m_OnRButtonUpDelegate;
        public _DStockChartXEvents_OnCharEventHandler m_OnCharDelegate;
        public _DStockChartXEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        public _DStockChartXEvents_EnumSeriesEventHandler m_EnumSeriesDelegate;
        public _DStockChartXEvents_DialogCancelEventHandler m_DialogCancelDelegate;
        public _DStockChartXEvents_SeriesMovedEventHandler m_SeriesMovedDelegate;
        /// <summary>
        /// Internal, so sinks can only be created inside this assembly. The assignments below make
        /// every event a no-op until a caller stores a handler in the matching field.
        /// </summary>
        internal _DStockChartXEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_DoubleClickDelegate = null;
            m_UserDrawingCompleteDelegate = null;
            m_CustomIndicatorNeedDataDelegate = null;
            m_TrendLinePenetrationDelegate = null;
            m_SelectSeriesDelegate = null;
            m_DeleteSeriesDelegate = null;
            m_MouseMoveDelegate = null;
            m_PaintDelegate = null;
            m_ScrollDelegate = null;
            m_ItemRightClickDelegate = null;
            m_ItemLeftClickDelegate = null;
            m_ItemDoubleClickDelegate = null;
            m_ItemMouseMoveDelegate = null;
            m_OnErrorDelegate = null;
            m_MouseEnterDelegate = null;
            m_MouseExitDelegate = null;
            m_ShowInfoPanelDelegate = null;
            m_ZoomDelegate = null;
            m_OnLButtonDownDelegate = null;
            m_OnLButtonUpDelegate = null;
            m_ShowDialogDelegate = null;
            m_HideDialogDelegate = null;
            m_EnumIndicatorDelegate = null;
            m_EnumPriceStyleDelegate = null;
            m_ClickDelegate = null;
            m_OnRButtonDownDelegate = null;
            m_OnRButtonUpDelegate = null;
            m_OnCharDelegate = null;
            m_OnKeyUpDelegate = null;
            m_EnumSeriesDelegate = null;
            m_DialogCancelDelegate = null;
            m_SeriesMovedDelegate = null;
        }
        /// <summary>
        /// Every method below follows the same pattern: test the field for null, then invoke it. If
        /// the field holds a combined delegate, each handler runs in the order it was added. An
        /// exception thrown by a handler is not caught here, so it goes back to whoever raised the
        /// event.
        /// </summary>
        public void DoubleClick()
        {
            if (m_DoubleClickDelegate != null)
                m_DoubleClickDelegate();
            return;
        }
        /// <summary>
        /// Passes the StudyType value and the string through unchanged and in the same order.
        /// Nothing is validated or converted, so a null string reaches the handler as null.
        /// </summary>
        public void UserDrawingComplete(STOCKCHARTXLib.StudyType a, string b)
        {
            if (m_UserDrawingCompleteDelegate != null)
                m_UserDrawingCompleteDelegate(a, b);
            return;
        }
        public void CustomIndicatorNeedData(string a)
        {
            if (m_CustomIndicatorNeedDataDelegate != null)
                m_CustomIndicatorNeedDataDelegate(a);
            return;
        }
        /// <summary>
        /// The three arguments are forwarded by position. The short is not widened or
        /// range-checked, so any limits on its value are up to the handler.
        /// </summary>
        public void TrendLinePenetration(string a, string b, short c)
        {
            if (m_TrendLinePenetrationDelegate != null)
                m_TrendLinePenetrationDelegate(a, b, c);
            return;
        }
        public void SelectSeries(string a)
        {
            if (m_SelectSeriesDelegate != null)
                m_SelectSeriesDelegate(a);
            return;
        }
        public void DeleteSeries(string a)
        {
            if (m_DeleteSeriesDelegate != null)
                m_DeleteSeriesDelegate(a);
            return;
        }
        /// <summary>
        /// The three integers go to m_MouseMoveDelegate untouched. With no handler assigned, the
        /// call returns immediately and does nothing else.
        /// </summary>
        public void MouseMove(int a, int b, int c)
        {
            if (m_MouseMoveDelegate != null)
                m_MouseMoveDelegate(a, b, c);
            return;
        }
        public void Paint(int a)
        {
            if (m_PaintDelegate != null)
                m_PaintDelegate(a);
            return;
        }
        public void Scroll()
        {
            if (m_ScrollDelegate != null)
                m_ScrollDelegate();
            return;
        }
        /// <summary>
        /// The four item methods (right click, left click, double click and mouse move) share one
        /// signature: an ObjectType, a string and two ints. Each hands these to its own delegate
        /// field, so assigning one of them does not affect the others.
        /// </summary>
        public void ItemRightClick(STOCKCHARTXLib.ObjectType a, string b, int c, int d)
        {
            if (m_ItemRightClickDelegate != null)
                m_ItemRightClickDelegate(a, b, c, d);
            return;
        }
        public void ItemLeftClick(STOCKCHARTXLib.ObjectType a, string b, int c, int d)
        {
            if (m_ItemLeftClickDelegate != null)
                m_ItemLeftClickDelegate(a, b, c, d);
            return;
        }
        public void ItemDoubleClick(STOCKCHARTXLib.ObjectType a, string b, int c, int d)
        {
            if (m_ItemDoubleClickDelegate != null)
                m_ItemDoubleClickDelegate(a, b, c, d);
            return;
        }
        public void ItemMouseMove(STOCKCHARTXLib.ObjectType a, string b, int c, int d)
        {
            if (m_ItemMouseMoveDelegate != null)
                m_ItemMouseMoveDelegate(a, b, c, d);
            return;
        }
        /// <summary>
        /// Only forwards the string. Nothing here logs or throws, so when m_OnErrorDelegate is null
        /// the message goes nowhere.
        /// </summary>
        public void OnError(string a)
        {
            if (m_OnErrorDelegate != null)
                m_OnErrorDelegate(a);
            return;
        }
        public void MouseEnter()
        {
            if (m_MouseEnterDelegate != null)
                m_MouseEnterDelegate();
            return;
        }
        public void MouseExit()
        {
            if (m_MouseExitDelegate != null)
                m_MouseExitDelegate();
            return;
        }
        public void ShowInfoPanel()
        {
            if (m_ShowInfoPanelDelegate != null)
                m_ShowInfoPanelDelegate();
            return;
        }
        public void Zoom()
        {
            if (m_ZoomDelegate != null)
                m_ZoomDelegate();
            return;
        }
        /// <summary>
        /// Parameterless events such as this one give the handler no arguments, so the call itself
        /// is the whole message.
        /// </summary>
        public void OnLButtonDown()
        {
            if (m_OnLButtonDownDelegate != null)
                m_OnLButtonDownDelegate();
            return;
        }
        public void OnLButtonUp()
        {
            if (m_OnLButtonUpDelegate != null)
                m_OnLButtonUpDelegate();
            return;
        }
        public void ShowDialog()
        {
            if (m_ShowDialogDelegate != null)
                m_ShowDialogDelegate();
            return;
        }
        public void HideDialog()
        {
            if (m_HideDialogDelegate != null)
                m_HideDialogDelegate();
            return;
        }
        /// <summary>
        /// EnumIndicator and EnumPriceStyle both take a string and an int but use separate fields,
        /// so each enumeration reaches only the handler stored for it.
        /// </summary>
        public void EnumIndicator(string a, int b)
        {
            if (m_EnumIndicatorDelegate != null)
                m_EnumIndicatorDelegate(a, b);
            return;
        }
        public void EnumPriceStyle(string a, int b)
        {
            if (m_EnumPriceStyleDelegate != null)
                m_EnumPriceStyleDelegate(a, b);
            return;
        }
        public void Click()
        {
            if (m_ClickDelegate != null)
                m_ClickDelegate();
            return;
        }
        public void OnRButtonDown()
        {
            if (m_OnRButtonDownDelegate != null)
                m_OnRButtonDownDelegate();
            return;
        }
        public void OnRButtonUp()
        {
            if (m_OnRButtonUpDelegate != null)
                m_OnRButtonUpDelegate();
            return;
        }
        /// <summary>
        /// OnChar and OnKeyUp each forward three shorts in the order received. The values are not
        /// converted to keys or characters here.
        /// </summary>
        public void OnChar(short a, short b, short c)
        {
            if (m_OnCharDelegate != null)
                m_OnCharDelegate(a, b, c);
            return;
        }
        public void OnKeyUp(short a, short b, short c)
        {
            if (m_OnKeyUpDelegate != null)
                m_OnKeyUpDelegate(a, b, c);
            return;
        }
        /// <summary>
        /// Forwards a SeriesType value along with the string and the int. An enum value outside the
        /// defined names is still passed on as it is.
        /// </summary>
        public void EnumSeries(string a, int b, STOCKCHARTXLib.SeriesType c)
        {
            if (m_EnumSeriesDelegate != null)
                m_EnumSeriesDelegate(a, b, c);
            return;
        }
        public void DialogCancel()
        {
            if (m_DialogCancelDelegate != null)
                m_DialogCancelDelegate();
            return;
        }
        /// <summary>
        /// Forwards the string and both ints in order. A null string is not replaced, so
        /// SeriesMoved handlers see exactly what the caller sent.
        /// </summary>
        public void SeriesMoved(string a, int b, int c)
        {
            if (m_SeriesMovedDelegate != null)
                m_SeriesMovedDelegate(a, b, c);
            return;
        }
    }
}
