/*
 * Receives plot-control events through the IiPlotXEvents interface and relays each one to a
 * matching delegate field of this partial class. Every event method has the same shape. If its
 * delegate field is non-null, the delegate is invoked with the arguments in their original order.
 * Otherwise the call returns without doing anything. Parameters declared ref are passed to the
 * delegate by reference, so whatever the handler writes goes back to the method's caller. The
 * internal constructor clears the cookie and each delegate field that the event methods read, so a
 * new helper reacts to no event until a delegate is assigned.
 */
namespace iPlotLibrary
{
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed partial class IiPlotXEvents_SinkHelper : iPlotLibrary.IiPlotXEvents
    {
        /// <summary>
        /// The null test makes an unsubscribed event harmless, because invoking a null delegate
        /// would throw NullReferenceException into the caller. When a handler is set, the int,
        /// short, int, int values pass through untouched, with no conversion or range check between
        /// the int and short arguments.
        /// </summary>
        public void OnMouseMoveAnnotation(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveAnnotationDelegate != null))
            {
                m_OnMouseMoveAnnotationDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// This and the six mouse-move methods after it share the same four-argument signature.
        /// They differ only in which delegate field they read, so each one can be subscribed
        /// independently of the others.
        /// </summary>
        public void OnMouseMoveDataCursor(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveDataCursorDelegate != null))
            {
                m_OnMouseMoveDataCursorDelegate(a, b, c, d);
            }
        }

        public void OnMouseMoveLimit(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveLimitDelegate != null))
            {
                m_OnMouseMoveLimitDelegate(a, b, c, d);
            }
        }

        public void OnMouseMoveChannel(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveChannelDelegate != null))
            {
                m_OnMouseMoveChannelDelegate(a, b, c, d);
            }
        }

        public void OnMouseMoveLegend(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveLegendDelegate != null))
            {
                m_OnMouseMoveLegendDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// A handler attached here runs only for calls to OnMouseMoveDataView. It does not receive
        /// calls to the general OnMouseMove further down, which has its own field and a
        /// three-argument signature.
        /// </summary>
        public void OnMouseMoveDataView(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveDataViewDelegate != null))
            {
                m_OnMouseMoveDataViewDelegate(a, b, c, d);
            }
        }

        public void OnMouseMoveYAxis(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveYAxisDelegate != null))
            {
                m_OnMouseMoveYAxisDelegate(a, b, c, d);
            }
        }

        public void OnMouseMoveXAxis(int a, short b, int c, int d)
        {
            if ((m_OnMouseMoveXAxisDelegate != null))
            {
                m_OnMouseMoveXAxisDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// Mouse-up events carry five values, with two shorts between the leading and trailing
        /// ints. They reach the delegate in exactly that order, so a handler's parameter list must
        /// match it position by position.
        /// </summary>
        public void OnMouseUpAnnotation(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpAnnotationDelegate != null))
            {
                m_OnMouseUpAnnotationDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseUpDataCursor(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpDataCursorDelegate != null))
            {
                m_OnMouseUpDataCursorDelegate(a, b, c, d, e);
            }
        }

        /// <summary>
        /// The same forwarding rule applies here: when no delegate is set, the call ends at the
        /// null check and the arguments are discarded.
        /// </summary>
        public void OnMouseUpLimit(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpLimitDelegate != null))
            {
                m_OnMouseUpLimitDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseUpChannel(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpChannelDelegate != null))
            {
                m_OnMouseUpChannelDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseUpLegend(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpLegendDelegate != null))
            {
                m_OnMouseUpLegendDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseUpDataView(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpDataViewDelegate != null))
            {
                m_OnMouseUpDataViewDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseUpYAxis(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpYAxisDelegate != null))
            {
                m_OnMouseUpYAxisDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseUpXAxis(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseUpXAxisDelegate != null))
            {
                m_OnMouseUpXAxisDelegate(a, b, c, d, e);
            }
        }

        /// <summary>
        /// The mouse-down methods mirror the mouse-up ones in argument types and order. A handler
        /// written for one family therefore has the same shape as one written for the other, though
        /// each family reads its own fields.
        /// </summary>
        public void OnMouseDownAnnotation(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownAnnotationDelegate != null))
            {
                m_OnMouseDownAnnotationDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownDataCursor(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownDataCursorDelegate != null))
            {
                m_OnMouseDownDataCursorDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownLimit(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownLimitDelegate != null))
            {
                m_OnMouseDownLimitDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownChannel(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownChannelDelegate != null))
            {
                m_OnMouseDownChannelDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownLegend(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownLegendDelegate != null))
            {
                m_OnMouseDownLegendDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownDataView(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownDataViewDelegate != null))
            {
                m_OnMouseDownDataViewDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownYAxis(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownYAxisDelegate != null))
            {
                m_OnMouseDownYAxisDelegate(a, b, c, d, e);
            }
        }

        public void OnMouseDownXAxis(int a, short b, short c, int d, int e)
        {
            if ((m_OnMouseDownXAxisDelegate != null))
            {
                m_OnMouseDownXAxisDelegate(a, b, c, d, e);
            }
        }

        /// <summary>
        /// The second argument keeps its TxiPlotToolBarButtonType enum type all the way to the
        /// delegate. No cast to an integer happens in this method.
        /// </summary>
        public void OnToolBarButtonClick(int a, TxiPlotToolBarButtonType b)
        {
            if ((m_OnToolBarButtonClickDelegate != null))
            {
                m_OnToolBarButtonClickDelegate(a, b);
            }
        }

        /// <summary>
        /// b is a ref string. If the handler assigns a new string, that value is written back
        /// through this method's own ref parameter to its caller. If no handler is set, the caller
        /// sees the string it passed in.
        /// </summary>
        public void OnToolBarCustomizeHint(int a, ref string b)
        {
            if ((m_OnToolBarCustomizeHintDelegate != null))
            {
                // ref must be repeated at the call site; passing b by value here would make the
                // handler's change stay inside this method.
                m_OnToolBarCustomizeHintDelegate(a, ref b);
            }
        }

        /// <summary>
        /// This method follows the same ref-string pass-back as OnToolBarCustomizeHint, but it
        /// reads a separate delegate field.
        /// </summary>
        public void OnYAxisCustomizeHint(int a, ref string b)
        {
            if ((m_OnYAxisCustomizeHintDelegate != null))
            {
                m_OnYAxisCustomizeHintDelegate(a, ref b);
            }
        }

        public void OnXAxisCustomizeHint(int a, ref string b)
        {
            if ((m_OnXAxisCustomizeHintDelegate != null))
            {
                m_OnXAxisCustomizeHintDelegate(a, ref b);
            }
        }

        /// <summary>
        /// A single int is forwarded. The method returns nothing and does not wait on any result
        /// other than the delegate call finishing.
        /// </summary>
        public void OnBeforeDataCursorUpdate(int a)
        {
            if ((m_OnBeforeDataCursorUpdateDelegate != null))
            {
                m_OnBeforeDataCursorUpdateDelegate(a);
            }
        }

        /// <summary>
        /// Parameterless events still go through the null check. Calling the delegate is the entire
        /// effect of the method.
        /// </summary>
        public void OnAfterCloseEditor()
        {
            if ((m_OnAfterCloseEditorDelegate != null))
            {
                m_OnAfterCloseEditorDelegate();
            }
        }

        public void OnAfterOpenEditor()
        {
            if ((m_OnAfterOpenEditorDelegate != null))
            {
                m_OnAfterOpenEditorDelegate();
            }
        }

        public void OnAfterSaveData()
        {
            if ((m_OnAfterSaveDataDelegate != null))
            {
                m_OnAfterSaveDataDelegate();
            }
        }

        public void OnAfterLoadData()
        {
            if ((m_OnAfterLoadDataDelegate != null))
            {
                m_OnAfterLoadDataDelegate();
            }
        }

        public void OnAfterSaveProperties()
        {
            if ((m_OnAfterSavePropertiesDelegate != null))
            {
                m_OnAfterSavePropertiesDelegate();
            }
        }

        /// <summary>
        /// Four doubles follow the int and are forwarded unchanged. Since they are plain value
        /// parameters, a handler cannot alter what the caller sees.
        /// </summary>
        public void OnYAxisMinSpanChange(int a, double b, double c, double d, double e)
        {
            if ((m_OnYAxisMinSpanChangeDelegate != null))
            {
                m_OnYAxisMinSpanChangeDelegate(a, b, c, d, e);
            }
        }

        public void OnXAxisMinSpanChange(int a, double b, double c, double d, double e)
        {
            if ((m_OnXAxisMinSpanChangeDelegate != null))
            {
                m_OnXAxisMinSpanChangeDelegate(a, b, c, d, e);
            }
        }

        /// <summary>
        /// Every double-click method from here to OnDblClickXAxis takes one int, apart from
        /// OnDblClickDataPoint, which takes two.
        /// </summary>
        public void OnDblClickAnnotation(int a)
        {
            if ((m_OnDblClickAnnotationDelegate != null))
            {
                m_OnDblClickAnnotationDelegate(a);
            }
        }

        /// <summary>
        /// Both ints go to the delegate in the order received. Swapping them at the call would
        /// silently pass each value to the wrong handler parameter.
        /// </summary>
        public void OnDblClickDataPoint(int a, int b)
        {
            if ((m_OnDblClickDataPointDelegate != null))
            {
                m_OnDblClickDataPointDelegate(a, b);
            }
        }

        public void OnDblClickDataCursor(int a)
        {
            if ((m_OnDblClickDataCursorDelegate != null))
            {
                m_OnDblClickDataCursorDelegate(a);
            }
        }

        public void OnDblClickLimit(int a)
        {
            if ((m_OnDblClickLimitDelegate != null))
            {
                m_OnDblClickLimitDelegate(a);
            }
        }

        public void OnDblClickChannel(int a)
        {
            if ((m_OnDblClickChannelDelegate != null))
            {
                m_OnDblClickChannelDelegate(a);
            }
        }

        public void OnDblClickLegend(int a)
        {
            if ((m_OnDblClickLegendDelegate != null))
            {
                m_OnDblClickLegendDelegate(a);
            }
        }

        public void OnDblClickDataView(int a)
        {
            if ((m_OnDblClickDataViewDelegate != null))
            {
                m_OnDblClickDataViewDelegate(a);
            }
        }

        public void OnDblClickYAxis(int a)
        {
            if ((m_OnDblClickYAxisDelegate != null))
            {
                m_OnDblClickYAxisDelegate(a);
            }
        }

        public void OnDblClickXAxis(int a)
        {
            if ((m_OnDblClickXAxisDelegate != null))
            {
                m_OnDblClickXAxisDelegate(a);
            }
        }

        /// <summary>
        /// The single-click methods read fields distinct from the double-click ones. A handler on
        /// OnClickDataCursor is therefore not run for a double click unless it is also assigned to
        /// that event's field.
        /// </summary>
        public void OnClickDataCursor(int a)
        {
            if ((m_OnClickDataCursorDelegate != null))
            {
                m_OnClickDataCursorDelegate(a);
            }
        }

        public void OnClickLimit(int a)
        {
            if ((m_OnClickLimitDelegate != null))
            {
                m_OnClickLimitDelegate(a);
            }
        }

        public void OnClickChannel(int a)
        {
            if ((m_OnClickChannelDelegate != null))
            {
                m_OnClickChannelDelegate(a);
            }
        }

        public void OnClickLegend(int a)
        {
            if ((m_OnClickLegendDelegate != null))
            {
                m_OnClickLegendDelegate(a);
            }
        }

        public void OnClickDataView(int a)
        {
            if ((m_OnClickDataViewDelegate != null))
            {
                m_OnClickDataViewDelegate(a);
            }
        }

        public void OnClickYAxis(int a)
        {
            if ((m_OnClickYAxisDelegate != null))
            {
                m_OnClickYAxisDelegate(a);
            }
        }

        public void OnClickXAxis(int a)
        {
            if ((m_OnClickXAxisDelegate != null))
            {
                m_OnClickXAxisDelegate(a);
            }
        }

        /// <summary>
        /// This is a ref-string event like the axis hint methods, so text assigned by the handler
        /// replaces the caller's string on return.
        /// </summary>
        public void OnDataCursorCustomizeHint(int a, ref string b)
        {
            if ((m_OnDataCursorCustomizeHintDelegate != null))
            {
                m_OnDataCursorCustomizeHintDelegate(a, ref b);
            }
        }

        /// <summary>
        /// The bool b is passed by reference, so the handler can set it and the new value returns
        /// to the caller. c and d are by value and cannot be changed from the handler.
        /// </summary>
        public void OnPopupMenuLimit(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuLimitDelegate != null))
            {
                // The order a, ref b, c, d must match the delegate's signature exactly, including
                // the ref on the second position.
                m_OnPopupMenuLimitDelegate(a, ref b, c, d);
            }
        }

        public void OnPopupMenuAnnotation(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuAnnotationDelegate != null))
            {
                m_OnPopupMenuAnnotationDelegate(a, ref b, c, d);
            }
        }

        public void OnPopupMenuLegend(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuLegendDelegate != null))
            {
                m_OnPopupMenuLegendDelegate(a, ref b, c, d);
            }
        }

        public void OnPopupMenuDataView(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuDataViewDelegate != null))
            {
                m_OnPopupMenuDataViewDelegate(a, ref b, c, d);
            }
        }

        /// <summary>
        /// This is the same by-reference bool pass-back as the other popup-menu methods, with its
        /// own delegate field.
        /// </summary>
        public void OnPopupMenuDataCursor(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuDataCursorDelegate != null))
            {
                m_OnPopupMenuDataCursorDelegate(a, ref b, c, d);
            }
        }

        public void OnPopupMenuYAxis(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuYAxisDelegate != null))
            {
                m_OnPopupMenuYAxisDelegate(a, ref b, c, d);
            }
        }

        public void OnPopupMenuXAxis(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuXAxisDelegate != null))
            {
                m_OnPopupMenuXAxisDelegate(a, ref b, c, d);
            }
        }

        public void OnPopupMenuChannel(int a, ref bool b, int c, int d)
        {
            if ((m_OnPopupMenuChannelDelegate != null))
            {
                m_OnPopupMenuChannelDelegate(a, ref b, c, d);
            }
        }

        /// <summary>
        /// The lost-focus and got-focus events for annotations come in separate methods with
        /// separate fields. Subscribing to one does not subscribe to the other.
        /// </summary>
        public void OnLostFocusAnnotation(int a)
        {
            if ((m_OnLostFocusAnnotationDelegate != null))
            {
                m_OnLostFocusAnnotationDelegate(a);
            }
        }

        public void OnGotFocusAnnotation(int a)
        {
            if ((m_OnGotFocusAnnotationDelegate != null))
            {
                m_OnGotFocusAnnotationDelegate(a);
            }
        }

        /// <summary>
        /// The method takes one int and is kept apart from OnAnnotationCoordinatesChange below,
        /// which reads a different field. Each needs its own handler.
        /// </summary>
        public void OnAnnotationCoordinatesChangeFinished(int a)
        {
            if ((m_OnAnnotationCoordinatesChangeFinishedDelegate != null))
            {
                m_OnAnnotationCoordinatesChangeFinishedDelegate(a);
            }
        }

        /// <summary>
        /// Here the first argument is by reference and the second by value. A handler can rewrite
        /// a, and the new short flows back to the caller, while b stays read-only to it.
        /// </summary>
        public void OnKeyUp(ref short a, short b)
        {
            if ((m_OnKeyUpDelegate != null))
            {
                m_OnKeyUpDelegate(ref a, b);
            }
        }

        /// <summary>
        /// OnKeyDown has the same ref-then-value layout as OnKeyUp, with its own delegate field.
        /// </summary>
        public void OnKeyDown(ref short a, short b)
        {
            if ((m_OnKeyDownDelegate != null))
            {
                m_OnKeyDownDelegate(ref a, b);
            }
        }

        /// <summary>
        /// The only argument is a ref short. If no handler is set, a returns exactly as it came in.
        /// </summary>
        public void OnKeyPress(ref short a)
        {
            if ((m_OnKeyPressDelegate != null))
            {
                m_OnKeyPressDelegate(ref a);
            }
        }

        public void OnAnnotationCoordinatesChange(int a)
        {
            if ((m_OnAnnotationCoordinatesChangeDelegate != null))
            {
                m_OnAnnotationCoordinatesChangeDelegate(a);
            }
        }

        /// <summary>
        /// All five arguments are by reference, four ints and a bool. A handler can rewrite any
        /// combination of them, and each change goes back to the caller.
        /// </summary>
        public void OnBeforeZoomBox(ref int a, ref int b, ref int c, ref int d, ref bool e)
        {
            if ((m_OnBeforeZoomBoxDelegate != null))
            {
                // Every argument must keep its ref marker at this call. Dropping one would mean
                // changes to that value never left this method.
                m_OnBeforeZoomBoxDelegate(ref a, ref b, ref c, ref d, ref e);
            }
        }

        public void OnAfterLoadProperties()
        {
            if ((m_OnAfterLoadPropertiesDelegate != null))
            {
                m_OnAfterLoadPropertiesDelegate();
            }
        }

        /// <summary>
        /// Loading properties has separate before and after events, each with its own field. This
        /// class does not enforce or check any order between them.
        /// </summary>
        public void OnBeforeLoadProperties()
        {
            if ((m_OnBeforeLoadPropertiesDelegate != null))
            {
                m_OnBeforeLoadPropertiesDelegate();
            }
        }

        /// <summary>
        /// An int and two doubles are forwarded by value. The limit-line-1 and limit-line-2 events
        /// are kept in separate methods and fields.
        /// </summary>
        public void OnLimitLine2PositionChange(int a, double b, double c)
        {
            if ((m_OnLimitLine2PositionChangeDelegate != null))
            {
                m_OnLimitLine2PositionChangeDelegate(a, b, c);
            }
        }

        public void OnLimitLine1PositionChange(int a, double b, double c)
        {
            if ((m_OnLimitLine1PositionChangeDelegate != null))
            {
                m_OnLimitLine1PositionChangeDelegate(a, b, c);
            }
        }

        /// <summary>
        /// The lost-focus methods from here to OnLostFocusChannel each forward one int under the
        /// same null check.
        /// </summary>
        public void OnLostFocusLegend(int a)
        {
            if ((m_OnLostFocusLegendDelegate != null))
            {
                m_OnLostFocusLegendDelegate(a);
            }
        }

        public void OnLostFocusDataView(int a)
        {
            if ((m_OnLostFocusDataViewDelegate != null))
            {
                m_OnLostFocusDataViewDelegate(a);
            }
        }

        public void OnLostFocusDataCursor(int a)
        {
            if ((m_OnLostFocusDataCursorDelegate != null))
            {
                m_OnLostFocusDataCursorDelegate(a);
            }
        }

        public void OnLostFocusYAxis(int a)
        {
            if ((m_OnLostFocusYAxisDelegate != null))
            {
                m_OnLostFocusYAxisDelegate(a);
            }
        }

        public void OnLostFocusXAxis(int a)
        {
            if ((m_OnLostFocusXAxisDelegate != null))
            {
                m_OnLostFocusXAxisDelegate(a);
            }
        }

        public void OnLostFocusChannel(int a)
        {
            if ((m_OnLostFocusChannelDelegate != null))
            {
                m_OnLostFocusChannelDelegate(a);
            }
        }

        /// <summary>
        /// The got-focus methods from here to OnGotFocusChannel repeat that pattern, one field per
        /// element type.
        /// </summary>
        public void OnGotFocusLegend(int a)
        {
            if ((m_OnGotFocusLegendDelegate != null))
            {
                m_OnGotFocusLegendDelegate(a);
            }
        }

        public void OnGotFocusDataView(int a)
        {
            if ((m_OnGotFocusDataViewDelegate != null))
            {
                m_OnGotFocusDataViewDelegate(a);
            }
        }

        public void OnGotFocusDataCursor(int a)
        {
            if ((m_OnGotFocusDataCursorDelegate != null))
            {
                m_OnGotFocusDataCursorDelegate(a);
            }
        }

        public void OnGotFocusYAxis(int a)
        {
            if ((m_OnGotFocusYAxisDelegate != null))
            {
                m_OnGotFocusYAxisDelegate(a);
            }
        }

        public void OnGotFocusXAxis(int a)
        {
            if ((m_OnGotFocusXAxisDelegate != null))
            {
                m_OnGotFocusXAxisDelegate(a);
            }
        }

        public void OnGotFocusChannel(int a)
        {
            if ((m_OnGotFocusChannelDelegate != null))
            {
                m_OnGotFocusChannelDelegate(a);
            }
        }

        public void OnClickAnnotation(int a)
        {
            if ((m_OnClickAnnotationDelegate != null))
            {
                m_OnClickAnnotationDelegate(a);
            }
        }

        /// <summary>
        /// Two ints are forwarded in order, the same layout as OnDblClickDataPoint but through a
        /// separate field.
        /// </summary>
        public void OnClickDataPoint(int a, int b)
        {
            if ((m_OnClickDataPointDelegate != null))
            {
                m_OnClickDataPointDelegate(a, b);
            }
        }

        public void OnAfterPrint()
        {
            if ((m_OnAfterPrintDelegate != null))
            {
                m_OnAfterPrintDelegate();
            }
        }

        /// <summary>
        /// Print has paired before and after events that take no arguments, and each relays only if
        /// its own field is set.
        /// </summary>
        public void OnBeforePrint()
        {
            if ((m_OnBeforePrintDelegate != null))
            {
                m_OnBeforePrintDelegate();
            }
        }

        /// <summary>
        /// Only the third argument is by reference. The handler receives a and b as values and can
        /// replace c, which then returns to the caller.
        /// </summary>
        public void OnYAxisCustomizeLabel(int a, double b, ref string c)
        {
            if ((m_OnYAxisCustomizeLabelDelegate != null))
            {
                m_OnYAxisCustomizeLabelDelegate(a, b, ref c);
            }
        }

        public void OnXAxisCustomizeLabel(int a, double b, ref string c)
        {
            if ((m_OnXAxisCustomizeLabelDelegate != null))
            {
                m_OnXAxisCustomizeLabelDelegate(a, b, ref c);
            }
        }

        /// <summary>
        /// The Y-axis min and span changes each forward an int and two doubles through independent
        /// fields. A handler wanting both must be assigned to both.
        /// </summary>
        public void OnYAxisMinChange(int a, double b, double c)
        {
            if ((m_OnYAxisMinChangeDelegate != null))
            {
                m_OnYAxisMinChangeDelegate(a, b, c);
            }
        }

        public void OnYAxisSpanChange(int a, double b, double c)
        {
            if ((m_OnYAxisSpanChangeDelegate != null))
            {
                m_OnYAxisSpanChangeDelegate(a, b, c);
            }
        }

        /// <summary>
        /// The X-axis counterparts have the same layout as the Y-axis ones.
        /// </summary>
        public void OnXAxisMinChange(int a, double b, double c)
        {
            if ((m_OnXAxisMinChangeDelegate != null))
            {
                m_OnXAxisMinChangeDelegate(a, b, c);
            }
        }

        public void OnXAxisSpanChange(int a, double b, double c)
        {
            if ((m_OnXAxisSpanChangeDelegate != null))
            {
                m_OnXAxisSpanChangeDelegate(a, b, c);
            }
        }

        /// <summary>
        /// One int is forwarded, and no value comes back to the caller.
        /// </summary>
        public void OnDataCursorChange(int a)
        {
            if ((m_OnDataCursorChangeDelegate != null))
            {
                m_OnDataCursorChangeDelegate(a);
            }
        }

        /// <summary>
        /// The general mouse-up starts with two shorts followed by two ints. That is a different
        /// order from the element-specific mouse-up methods, which begin with an int.
        /// </summary>
        public void OnMouseUp(short a, short b, int c, int d)
        {
            if ((m_OnMouseUpDelegate != null))
            {
                m_OnMouseUpDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// This general mouse-move takes three arguments, unlike the four-argument element-specific
        /// mouse-move methods above.
        /// </summary>
        public void OnMouseMove(short a, int b, int c)
        {
            if ((m_OnMouseMoveDelegate != null))
            {
                m_OnMouseMoveDelegate(a, b, c);
            }
        }

        /// <summary>
        /// The general mouse-down uses the same short, short, int, int layout as the general
        /// mouse-up.
        /// </summary>
        public void OnMouseDown(short a, short b, int c, int d)
        {
            if ((m_OnMouseDownDelegate != null))
            {
                m_OnMouseDownDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// The general double-click carries no arguments and is separate from every
        /// element-specific double-click method.
        /// </summary>
        public void OnDblClick()
        {
            if ((m_OnDblClickDelegate != null))
            {
                m_OnDblClickDelegate();
            }
        }

        /// <summary>
        /// The general click has no arguments and reads its own field. It is independent of
        /// OnClickAnnotation and the other element-specific click methods.
        /// </summary>
        public void OnClick()
        {
            if ((m_OnClickDelegate != null))
            {
                m_OnClickDelegate();
            }
        }

        /// <summary>
        /// The constructor is declared internal, so only code in this assembly can construct a
        /// helper, while the event methods stay public.
        /// </summary>
        internal IiPlotXEvents_SinkHelper()
        {
            // m_dwCookie starts at zero, and none of the event methods above read or change it.
            m_dwCookie = 0;
            // Clearing each delegate field puts its event method into the do-nothing branch. Until
            // a handler is assigned, that event is dropped, and any ref values go back to the
            // caller unchanged.
            m_OnMouseMoveAnnotationDelegate = null;
            m_OnMouseMoveDataCursorDelegate = null;
            m_OnMouseMoveLimitDelegate = null;
            m_OnMouseMoveChannelDelegate = null;
            m_OnMouseMoveLegendDelegate = null;
            m_OnMouseMoveDataViewDelegate = null;
            m_OnMouseMoveYAxisDelegate = null;
            m_OnMouseMoveXAxisDelegate = null;
            m_OnMouseUpAnnotationDelegate = null;
            m_OnMouseUpDataCursorDelegate = null;
            m_OnMouseUpLimitDelegate = null;
            m_OnMouseUpChannelDelegate = null;
            m_OnMouseUpLegendDelegate = null;
            m_OnMouseUpDataViewDelegate = null;
            m_OnMouseUpYAxisDelegate = null;
            m_OnMouseUpXAxisDelegate = null;
            m_OnMouseDownAnnotationDelegate = null;
            m_OnMouseDownDataCursorDelegate = null;
            m_OnMouseDownLimitDelegate = null;
            m_OnMouseDownChannelDelegate = null;
            m_OnMouseDownLegendDelegate = null;
            m_OnMouseDownDataViewDelegate = null;
            m_OnMouseDownYAxisDelegate = null;
            m_OnMouseDownXAxisDelegate = null;
            m_OnToolBarButtonClickDelegate = null;
            m_OnToolBarCustomizeHintDelegate = null;
            m_OnYAxisCustomizeHintDelegate = null;
            m_OnXAxisCustomizeHintDelegate = null;
            m_OnBeforeDataCursorUpdateDelegate = null;
            m_OnAfterCloseEditorDelegate = null;
            m_OnAfterOpenEditorDelegate = null;
            m_OnAfterSaveDataDelegate = null;
            m_OnAfterLoadDataDelegate = null;
            m_OnAfterSavePropertiesDelegate = null;
            m_OnYAxisMinSpanChangeDelegate = null;
            m_OnXAxisMinSpanChangeDelegate = null;
            m_OnDblClickAnnotationDelegate = null;
            m_OnDblClickDataPointDelegate = null;
            m_OnDblClickDataCursorDelegate = null;
            m_OnDblClickLimitDelegate = null;
            m_OnDblClickChannelDelegate = null;
            m_OnDblClickLegendDelegate = null;
            m_OnDblClickDataViewDelegate = null;
            m_OnDblClickYAxisDelegate = null;
            m_OnDblClickXAxisDelegate = null;
            m_OnClickDataCursorDelegate = null;
            m_OnClickLimitDelegate = null;
            m_OnClickChannelDelegate = null;
            m_OnClickLegendDelegate = null;
            m_OnClickDataViewDelegate = null;
            m_OnClickYAxisDelegate = null;
            m_OnClickXAxisDelegate = null;
            m_OnDataCursorCustomizeHintDelegate = null;
            m_OnPopupMenuLimitDelegate = null;
            m_OnPopupMenuAnnotationDelegate = null;
            m_OnPopupMenuLegendDelegate = null;
            m_OnPopupMenuDataViewDelegate = null;
            m_OnPopupMenuDataCursorDelegate = null;
            m_OnPopupMenuYAxisDelegate = null;
            m_OnPopupMenuXAxisDelegate = null;
            m_OnPopupMenuChannelDelegate = null;
            m_OnLostFocusAnnotationDelegate = null;
            m_OnGotFocusAnnotationDelegate = null;
            m_OnAnnotationCoordinatesChangeFinishedDelegate = null;
            m_OnKeyUpDelegate = null;
            m_OnKeyDownDelegate = null;
            m_OnKeyPressDelegate = null;
            m_OnAnnotationCoordinatesChangeDelegate = null;
            m_OnBeforeZoomBoxDelegate = null;
            m_OnAfterLoadPropertiesDelegate = null;
            m_OnBeforeLoadPropertiesDelegate = null;
            m_OnLimitLine2PositionChangeDelegate = null;
            m_OnLimitLine1PositionChangeDelegate = null;
            m_OnLostFocusLegendDelegate = null;
            m_OnLostFocusDataViewDelegate = null;
            m_OnLostFocusDataCursorDelegate = null;
            m_OnLostFocusYAxisDelegate = null;
            m_OnLostFocusXAxisDelegate = null;
            m_OnLostFocusChannelDelegate = null;
            m_OnGotFocusLegendDelegate = null;
            m_OnGotFocusDataViewDelegate = null;
            m_OnGotFocusDataCursorDelegate = null;
            m_OnGotFocusYAxisDelegate = null;
            m_OnGotFocusXAxisDelegate = null;
            m_OnGotFocusChannelDelegate = null;
            m_OnClickAnnotationDelegate = null;
            m_OnClickDataPointDelegate = null;
            m_OnAfterPrintDelegate = null;
            m_OnBeforePrintDelegate = null;
            m_OnYAxisCustomizeLabelDelegate = null;
            m_OnXAxisCustomizeLabelDelegate = null;
            m_OnYAxisMinChangeDelegate = null;
            m_OnYAxisSpanChangeDelegate = null;
            m_OnXAxisMinChangeDelegate = null;
            m_OnXAxisSpanChangeDelegate = null;
            m_OnDataCursorChangeDelegate = null;
            m_OnMouseUpDelegate = null;
            m_OnMouseMoveDelegate = null;
            m_OnMouseDownDelegate = null;
            m_OnDblClickDelegate = null;
            // Once this last field is cleared, no event has a listener. The order of these
            // assignments does not matter, since each field is independent of the others.
            m_OnClickDelegate = null;
        }
    }
}
