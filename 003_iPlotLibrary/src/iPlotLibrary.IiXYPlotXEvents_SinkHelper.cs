/*
 * Forwards each callback of the IiXYPlotXEvents interface to a matching delegate field. Every
 * method tests its own delegate and, if one is set, calls it with the same arguments in the same
 * order; if none is set, the call does nothing. Ref parameters stay ref on the way through, so
 * values a delegate writes back reach whoever raised the event. The internal constructor, usable
 * only inside this assembly, starts the cookie at 0 and every delegate at null.
 * ClassInterface(None) stops the runtime from generating a class interface, so COM clients reach
 * the object only through the interfaces it implements.
 */
namespace iPlotLibrary
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class IiXYPlotXEvents_SinkHelper : IiXYPlotXEvents
    {
        /// <summary>
        /// The element-specific mouse-move callbacks all take an int, a short and two ints and hand
        /// them to the delegate unchanged. The value parameters are copies, so nothing a handler
        /// does to them returns to the caller.
        /// </summary>
        public void OnMouseMoveAnnotation(int a, short b, int c, int d)
        {
            // The null test is the only guard. When no delegate is assigned, the event is dropped
            // silently: it is neither queued nor replayed once a handler is attached later.
            if (m_OnMouseMoveAnnotationDelegate != null)
            {
                // If the field holds a multicast delegate, each target runs in the order it was
                // combined. An exception from any target stops the remaining ones and leaves this
                // method, going back to whoever raised the event.
                m_OnMouseMoveAnnotationDelegate(a, b, c, d);
                // Nothing follows the if block, so returning here gives the same result as falling
                // through to the end of the method.
                return;
            }
        }

        /// <summary>
        /// Same pattern as the annotation variant. Only the delegate field differs, so this
        /// callback can be wired on its own without affecting the other mouse-move callbacks.
        /// </summary>
        public void OnMouseMoveDataCursor(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveDataCursorDelegate != null)
            {
                m_OnMouseMoveDataCursorDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// Arguments go to the delegate positionally, so a handler sees them in exactly the order
        /// the interface delivers them.
        /// </summary>
        public void OnMouseMoveLimit(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveLimitDelegate != null)
            {
                m_OnMouseMoveLimitDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// The channel variant has the same signature and forwarding as the other mouse-move
        /// callbacks here.
        /// </summary>
        public void OnMouseMoveChannel(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveChannelDelegate != null)
            {
                m_OnMouseMoveChannelDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// A legend mouse move reaches a handler only if its own field is set. Setting the channel
        /// or data-view delegate does not catch it.
        /// </summary>
        public void OnMouseMoveLegend(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveLegendDelegate != null)
            {
                m_OnMouseMoveLegendDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// The data-view mouse move is forwarded unchanged, like its siblings.
        /// </summary>
        public void OnMouseMoveDataView(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveDataViewDelegate != null)
            {
                m_OnMouseMoveDataViewDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// The Y-axis variant keeps a separate field from the X-axis one below, so one axis can be
        /// handled without the other.
        /// </summary>
        public void OnMouseMoveYAxis(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveYAxisDelegate != null)
            {
                m_OnMouseMoveYAxisDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// The X-axis mouse move is the last element-specific move callback, and it follows the
        /// same null check.
        /// </summary>
        public void OnMouseMoveXAxis(int a, short b, int c, int d)
        {
            if (m_OnMouseMoveXAxisDelegate != null)
            {
                m_OnMouseMoveXAxisDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// The mouse-up variants add a second short before the two trailing ints. Because b and c
        /// are both short, swapping them in the forwarding call would still compile but would hand
        /// the delegate misrouted values, so keep the order as shown.
        /// </summary>
        public void OnMouseUpAnnotation(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpAnnotationDelegate != null)
            {
                m_OnMouseUpAnnotationDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Data-cursor mouse up: five value arguments passed through unchanged. None is by ref, so
        /// the handler cannot report anything back.
        /// </summary>
        public void OnMouseUpDataCursor(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpDataCursorDelegate != null)
            {
                m_OnMouseUpDataCursorDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Forwarded in the same order as every other mouse-up callback here.
        /// </summary>
        public void OnMouseUpLimit(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpLimitDelegate != null)
            {
                m_OnMouseUpLimitDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The channel mouse up follows the five-argument pattern.
        /// </summary>
        public void OnMouseUpChannel(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpChannelDelegate != null)
            {
                m_OnMouseUpChannelDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The legend mouse up has its own delegate field, which is null until assigned.
        /// </summary>
        public void OnMouseUpLegend(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpLegendDelegate != null)
            {
                m_OnMouseUpLegendDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Data-view mouse up is forwarded unchanged.
        /// </summary>
        public void OnMouseUpDataView(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpDataViewDelegate != null)
            {
                m_OnMouseUpDataViewDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Y-axis mouse up uses the same signature as the X-axis variant below. Only the target
        /// field tells them apart.
        /// </summary>
        public void OnMouseUpYAxis(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpYAxisDelegate != null)
            {
                m_OnMouseUpYAxisDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// X-axis mouse up closes the element-specific mouse-up group.
        /// </summary>
        public void OnMouseUpXAxis(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseUpXAxisDelegate != null)
            {
                m_OnMouseUpXAxisDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The mouse-down callbacks share the exact parameter list of the mouse-up ones, int,
        /// short, short, int, int, so one handler method with that signature could be assigned to
        /// both kinds of field.
        /// </summary>
        public void OnMouseDownAnnotation(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownAnnotationDelegate != null)
            {
                m_OnMouseDownAnnotationDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Data-cursor mouse down, forwarded only when its delegate is set.
        /// </summary>
        public void OnMouseDownDataCursor(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownDataCursorDelegate != null)
            {
                m_OnMouseDownDataCursorDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The limit mouse down follows the same shape and order as its mouse-up counterpart.
        /// </summary>
        public void OnMouseDownLimit(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownLimitDelegate != null)
            {
                m_OnMouseDownLimitDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Channel mouse down: all five values passed by value.
        /// </summary>
        public void OnMouseDownChannel(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownChannelDelegate != null)
            {
                m_OnMouseDownChannelDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Legend mouse down, forwarded unchanged.
        /// </summary>
        public void OnMouseDownLegend(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownLegendDelegate != null)
            {
                m_OnMouseDownLegendDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Data-view mouse down uses the same null check and call as the others.
        /// </summary>
        public void OnMouseDownDataView(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownDataViewDelegate != null)
            {
                m_OnMouseDownDataViewDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// Y-axis mouse down has its own field, independent of the X-axis one.
        /// </summary>
        public void OnMouseDownYAxis(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownYAxisDelegate != null)
            {
                m_OnMouseDownYAxisDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// X-axis mouse down is the last of the element-specific press callbacks.
        /// </summary>
        public void OnMouseDownXAxis(int a, short b, short c, int d, int e)
        {
            if (m_OnMouseDownXAxisDelegate != null)
            {
                m_OnMouseDownXAxisDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The second argument arrives already typed as the library's TxiPlotToolBarButtonType enum
        /// and is passed on without conversion or range checks, so a handler may receive any value
        /// the caller supplies.
        /// </summary>
        public void OnToolBarButtonClick(int a, iPlotLibrary.TxiPlotToolBarButtonType b)
        {
            if (m_OnToolBarButtonClickDelegate != null)
            {
                m_OnToolBarButtonClickDelegate(a, b);
                return;
            }
        }

        /// <summary>
        /// b is passed by ref, so a handler can replace the string and the caller sees the new one.
        /// For example, if the caller passes "A" and the handler assigns "B", the caller reads "B".
        /// With no delegate set, b comes back as it arrived.
        /// </summary>
        public void OnToolBarCustomizeHint(int a, ref string b)
        {
            if (m_OnToolBarCustomizeHintDelegate != null)
            {
                m_OnToolBarCustomizeHintDelegate(a, ref b);
                return;
            }
        }

        /// <summary>
        /// Same ref-string pass-through as the toolbar hint. A handler that leaves b alone returns
        /// the incoming string unchanged.
        /// </summary>
        public void OnYAxisCustomizeHint(int a, ref string b)
        {
            if (m_OnYAxisCustomizeHintDelegate != null)
            {
                m_OnYAxisCustomizeHintDelegate(a, ref b);
                return;
            }
        }

        /// <summary>
        /// The X-axis hint mirrors the Y-axis one. With several chained handlers, each sees the
        /// string left by the one before, and the last assignment wins.
        /// </summary>
        public void OnXAxisCustomizeHint(int a, ref string b)
        {
            if (m_OnXAxisCustomizeHintDelegate != null)
            {
                m_OnXAxisCustomizeHintDelegate(a, ref b);
                return;
            }
        }

        /// <summary>
        /// The single int is forwarded by value. The delegate cannot alter anything in the caller
        /// through this call.
        /// </summary>
        public void OnBeforeDataCursorUpdate(int a)
        {
            if (m_OnBeforeDataCursorUpdateDelegate != null)
            {
                m_OnBeforeDataCursorUpdateDelegate(a);
                return;
            }
        }

        /// <summary>
        /// This is a parameterless notification. It only signals that the event occurred and
        /// carries no data either way.
        /// </summary>
        public void OnAfterCloseEditor()
        {
            if (m_OnAfterCloseEditorDelegate != null)
            {
                m_OnAfterCloseEditorDelegate();
                return;
            }
        }

        /// <summary>
        /// The open-editor notification is forwarded only when its field is set, independently of
        /// the close-editor one.
        /// </summary>
        public void OnAfterOpenEditor()
        {
            if (m_OnAfterOpenEditorDelegate != null)
            {
                m_OnAfterOpenEditorDelegate();
                return;
            }
        }

        /// <summary>
        /// A parameterless after-save-data notification.
        /// </summary>
        public void OnAfterSaveData()
        {
            if (m_OnAfterSaveDataDelegate != null)
            {
                m_OnAfterSaveDataDelegate();
                return;
            }
        }

        /// <summary>
        /// A parameterless after-load-data notification, with the same null check as the rest.
        /// </summary>
        public void OnAfterLoadData()
        {
            if (m_OnAfterLoadDataDelegate != null)
            {
                m_OnAfterLoadDataDelegate();
                return;
            }
        }

        /// <summary>
        /// A parameterless after-save-properties notification.
        /// </summary>
        public void OnAfterSaveProperties()
        {
            if (m_OnAfterSavePropertiesDelegate != null)
            {
                m_OnAfterSavePropertiesDelegate();
                return;
            }
        }

        /// <summary>
        /// An int followed by four doubles, all by value and forwarded in order. The doubles are
        /// not checked or rounded here, so NaN or infinities reach the handler as they came.
        /// </summary>
        public void OnYAxisMinSpanChange(int a, double b, double c, double d, double e)
        {
            if (m_OnYAxisMinSpanChangeDelegate != null)
            {
                m_OnYAxisMinSpanChangeDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The X-axis counterpart has the identical parameter list and its own field.
        /// </summary>
        public void OnXAxisMinSpanChange(int a, double b, double c, double d, double e)
        {
            if (m_OnXAxisMinSpanChangeDelegate != null)
            {
                m_OnXAxisMinSpanChangeDelegate(a, b, c, d, e);
                return;
            }
        }

        /// <summary>
        /// The double-click callbacks for a single element carry one int by value.
        /// </summary>
        public void OnDblClickAnnotation(int a)
        {
            if (m_OnDblClickAnnotationDelegate != null)
            {
                m_OnDblClickAnnotationDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The data-point double click carries two ints instead of one, and both go to the delegate
        /// in the same order.
        /// </summary>
        public void OnDblClickDataPoint(int a, int b)
        {
            if (m_OnDblClickDataPointDelegate != null)
            {
                m_OnDblClickDataPointDelegate(a, b);
                return;
            }
        }

        /// <summary>
        /// A data-cursor double click, forwarded with its one int.
        /// </summary>
        public void OnDblClickDataCursor(int a)
        {
            if (m_OnDblClickDataCursorDelegate != null)
            {
                m_OnDblClickDataCursorDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A limit double click follows the single-int pattern.
        /// </summary>
        public void OnDblClickLimit(int a)
        {
            if (m_OnDblClickLimitDelegate != null)
            {
                m_OnDblClickLimitDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A channel double click, forwarded unchanged.
        /// </summary>
        public void OnDblClickChannel(int a)
        {
            if (m_OnDblClickChannelDelegate != null)
            {
                m_OnDblClickChannelDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A legend double click, forwarded only when assigned.
        /// </summary>
        public void OnDblClickLegend(int a)
        {
            if (m_OnDblClickLegendDelegate != null)
            {
                m_OnDblClickLegendDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A data-view double click follows the same pattern.
        /// </summary>
        public void OnDblClickDataView(int a)
        {
            if (m_OnDblClickDataViewDelegate != null)
            {
                m_OnDblClickDataViewDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A Y-axis double click, with its own field.
        /// </summary>
        public void OnDblClickYAxis(int a)
        {
            if (m_OnDblClickYAxisDelegate != null)
            {
                m_OnDblClickYAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// An X-axis double click closes the element double-click group.
        /// </summary>
        public void OnDblClickXAxis(int a)
        {
            if (m_OnDblClickXAxisDelegate != null)
            {
                m_OnDblClickXAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The single-click callbacks mirror the double-click ones, each with its own field, so a
        /// handler for one never fires for the other.
        /// </summary>
        public void OnClickDataCursor(int a)
        {
            if (m_OnClickDataCursorDelegate != null)
            {
                m_OnClickDataCursorDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A limit click forwards its one int.
        /// </summary>
        public void OnClickLimit(int a)
        {
            if (m_OnClickLimitDelegate != null)
            {
                m_OnClickLimitDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A channel click follows the same null check and call.
        /// </summary>
        public void OnClickChannel(int a)
        {
            if (m_OnClickChannelDelegate != null)
            {
                m_OnClickChannelDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A legend click, forwarded unchanged.
        /// </summary>
        public void OnClickLegend(int a)
        {
            if (m_OnClickLegendDelegate != null)
            {
                m_OnClickLegendDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A data-view click follows the single-int pattern.
        /// </summary>
        public void OnClickDataView(int a)
        {
            if (m_OnClickDataViewDelegate != null)
            {
                m_OnClickDataViewDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A Y-axis click, separate from the X-axis field.
        /// </summary>
        public void OnClickYAxis(int a)
        {
            if (m_OnClickYAxisDelegate != null)
            {
                m_OnClickYAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// An X-axis click is the last of this single-click group.
        /// </summary>
        public void OnClickXAxis(int a)
        {
            if (m_OnClickXAxisDelegate != null)
            {
                m_OnClickXAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The same ref-string pass-through as the other hint callbacks. Whatever string b holds
        /// when the delegate returns is what the caller gets.
        /// </summary>
        public void OnDataCursorCustomizeHint(int a, ref string b)
        {
            if (m_OnDataCursorCustomizeHintDelegate != null)
            {
                m_OnDataCursorCustomizeHintDelegate(a, ref b);
                return;
            }
        }

        /// <summary>
        /// Only b is by ref. a, c and d are copies, so changing them in a handler has no effect
        /// outside, while a value assigned to b is returned. With two chained handlers, if the
        /// first sets b to true and the second to false, the caller receives false.
        /// </summary>
        public void OnPopupMenuLimit(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuLimitDelegate != null)
            {
                m_OnPopupMenuLimitDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The annotation popup has the same mixed signature, with only the bool coming back to the
        /// caller.
        /// </summary>
        public void OnPopupMenuAnnotation(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuAnnotationDelegate != null)
            {
                m_OnPopupMenuAnnotationDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The legend popup passes b by ref, as in the other popup callbacks.
        /// </summary>
        public void OnPopupMenuLegend(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuLegendDelegate != null)
            {
                m_OnPopupMenuLegendDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The data-view popup is forwarded with b by ref.
        /// </summary>
        public void OnPopupMenuDataView(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuDataViewDelegate != null)
            {
                m_OnPopupMenuDataViewDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The data-cursor popup follows the same pattern.
        /// </summary>
        public void OnPopupMenuDataCursor(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuDataCursorDelegate != null)
            {
                m_OnPopupMenuDataCursorDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The Y-axis popup keeps its own field, separate from the X-axis one.
        /// </summary>
        public void OnPopupMenuYAxis(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuYAxisDelegate != null)
            {
                m_OnPopupMenuYAxisDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The X-axis popup passes b by ref.
        /// </summary>
        public void OnPopupMenuXAxis(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuXAxisDelegate != null)
            {
                m_OnPopupMenuXAxisDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The channel popup is the last of the popup group.
        /// </summary>
        public void OnPopupMenuChannel(int a, ref bool b, int c, int d)
        {
            if (m_OnPopupMenuChannelDelegate != null)
            {
                m_OnPopupMenuChannelDelegate(a, ref b, c, d);
                return;
            }
        }

        /// <summary>
        /// The focus callbacks carry one int by value and return nothing, so a handler can observe
        /// the change but not report anything back.
        /// </summary>
        public void OnLostFocusAnnotation(int a)
        {
            if (m_OnLostFocusAnnotationDelegate != null)
            {
                m_OnLostFocusAnnotationDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The got-focus counterpart for annotations has its own field.
        /// </summary>
        public void OnGotFocusAnnotation(int a)
        {
            if (m_OnGotFocusAnnotationDelegate != null)
            {
                m_OnGotFocusAnnotationDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A single int, forwarded when the delegate is set.
        /// </summary>
        public void OnAnnotationCoordinatesChangeFinished(int a)
        {
            if (m_OnAnnotationCoordinatesChangeFinishedDelegate != null)
            {
                m_OnAnnotationCoordinatesChangeFinishedDelegate(a);
                return;
            }
        }

        /// <summary>
        /// a is by ref and b is by value, so a handler can change a and the caller reads back the
        /// new short, while changes to b are lost. With no delegate, a keeps its incoming value.
        /// </summary>
        public void OnKeyUp(ref short a, short b)
        {
            if (m_OnKeyUpDelegate != null)
            {
                m_OnKeyUpDelegate(ref a, b);
                return;
            }
        }

        /// <summary>
        /// The key-down callback has the same ref and value split as key up.
        /// </summary>
        public void OnKeyDown(ref short a, short b)
        {
            if (m_OnKeyDownDelegate != null)
            {
                m_OnKeyDownDelegate(ref a, b);
                return;
            }
        }

        /// <summary>
        /// Only one by-ref short. A handler that assigns it changes the value the caller sees after
        /// the call.
        /// </summary>
        public void OnKeyPress(ref short a)
        {
            if (m_OnKeyPressDelegate != null)
            {
                m_OnKeyPressDelegate(ref a);
                return;
            }
        }

        /// <summary>
        /// A single int by value, with its own field distinct from the finished variant above.
        /// </summary>
        public void OnAnnotationCoordinatesChange(int a)
        {
            if (m_OnAnnotationCoordinatesChangeDelegate != null)
            {
                m_OnAnnotationCoordinatesChangeDelegate(a);
                return;
            }
        }

        /// <summary>
        /// All five arguments are by ref, so a handler can alter any of the four ints and the bool,
        /// and the caller reads back whatever they hold after the call. With no delegate, all five
        /// return exactly as passed.
        /// </summary>
        public void OnBeforeZoomBox(ref int a, ref int b, ref int c, ref int d, ref bool e)
        {
            if (m_OnBeforeZoomBoxDelegate != null)
            {
                m_OnBeforeZoomBoxDelegate(ref a, ref b, ref c, ref d, ref e);
                return;
            }
        }

        /// <summary>
        /// A parameterless notification, separate from the before-load one below.
        /// </summary>
        public void OnAfterLoadProperties()
        {
            if (m_OnAfterLoadPropertiesDelegate != null)
            {
                m_OnAfterLoadPropertiesDelegate();
                return;
            }
        }

        /// <summary>
        /// A parameterless notification with its own field.
        /// </summary>
        public void OnBeforeLoadProperties()
        {
            if (m_OnBeforeLoadPropertiesDelegate != null)
            {
                m_OnBeforeLoadPropertiesDelegate();
                return;
            }
        }

        /// <summary>
        /// An int and two doubles, forwarded by value in order.
        /// </summary>
        public void OnLimitLine2PositionChange(int a, double b, double c)
        {
            if (m_OnLimitLine2PositionChangeDelegate != null)
            {
                m_OnLimitLine2PositionChangeDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// Same shape as the second limit-line callback, with an independent delegate field.
        /// </summary>
        public void OnLimitLine1PositionChange(int a, double b, double c)
        {
            if (m_OnLimitLine1PositionChangeDelegate != null)
            {
                m_OnLimitLine1PositionChangeDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// The lost-focus callbacks for the other elements, each carrying one int by value.
        /// </summary>
        public void OnLostFocusLegend(int a)
        {
            if (m_OnLostFocusLegendDelegate != null)
            {
                m_OnLostFocusLegendDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Data-view lost focus, forwarded unchanged.
        /// </summary>
        public void OnLostFocusDataView(int a)
        {
            if (m_OnLostFocusDataViewDelegate != null)
            {
                m_OnLostFocusDataViewDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Data-cursor lost focus, with the same null check.
        /// </summary>
        public void OnLostFocusDataCursor(int a)
        {
            if (m_OnLostFocusDataCursorDelegate != null)
            {
                m_OnLostFocusDataCursorDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Y-axis lost focus, separate from the X-axis field.
        /// </summary>
        public void OnLostFocusYAxis(int a)
        {
            if (m_OnLostFocusYAxisDelegate != null)
            {
                m_OnLostFocusYAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// X-axis lost focus, forwarded unchanged.
        /// </summary>
        public void OnLostFocusXAxis(int a)
        {
            if (m_OnLostFocusXAxisDelegate != null)
            {
                m_OnLostFocusXAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Channel lost focus closes the lost-focus group.
        /// </summary>
        public void OnLostFocusChannel(int a)
        {
            if (m_OnLostFocusChannelDelegate != null)
            {
                m_OnLostFocusChannelDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The got-focus callbacks pair with the lost-focus ones, each with its own field.
        /// </summary>
        public void OnGotFocusLegend(int a)
        {
            if (m_OnGotFocusLegendDelegate != null)
            {
                m_OnGotFocusLegendDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Data-view got focus, forwarded unchanged.
        /// </summary>
        public void OnGotFocusDataView(int a)
        {
            if (m_OnGotFocusDataViewDelegate != null)
            {
                m_OnGotFocusDataViewDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Data-cursor got focus, forwarded unchanged.
        /// </summary>
        public void OnGotFocusDataCursor(int a)
        {
            if (m_OnGotFocusDataCursorDelegate != null)
            {
                m_OnGotFocusDataCursorDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Y-axis got focus, forwarded unchanged.
        /// </summary>
        public void OnGotFocusYAxis(int a)
        {
            if (m_OnGotFocusYAxisDelegate != null)
            {
                m_OnGotFocusYAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// X-axis got focus, forwarded unchanged.
        /// </summary>
        public void OnGotFocusXAxis(int a)
        {
            if (m_OnGotFocusXAxisDelegate != null)
            {
                m_OnGotFocusXAxisDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Channel got focus ends the got-focus group.
        /// </summary>
        public void OnGotFocusChannel(int a)
        {
            if (m_OnGotFocusChannelDelegate != null)
            {
                m_OnGotFocusChannelDelegate(a);
                return;
            }
        }

        /// <summary>
        /// A single-int annotation click, grouped apart from the other click callbacks but
        /// forwarded the same way.
        /// </summary>
        public void OnClickAnnotation(int a)
        {
            if (m_OnClickAnnotationDelegate != null)
            {
                m_OnClickAnnotationDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Two ints by value, as in the data-point double click.
        /// </summary>
        public void OnClickDataPoint(int a, int b)
        {
            if (m_OnClickDataPointDelegate != null)
            {
                m_OnClickDataPointDelegate(a, b);
                return;
            }
        }

        /// <summary>
        /// A parameterless notification.
        /// </summary>
        public void OnAfterPrint()
        {
            if (m_OnAfterPrintDelegate != null)
            {
                m_OnAfterPrintDelegate();
                return;
            }
        }

        /// <summary>
        /// A parameterless notification with its own field.
        /// </summary>
        public void OnBeforePrint()
        {
            if (m_OnBeforePrintDelegate != null)
            {
                m_OnBeforePrintDelegate();
                return;
            }
        }

        /// <summary>
        /// a and b are by value and c is by ref, so only the string can be changed for the caller.
        /// A handler that leaves c alone passes the incoming label back untouched.
        /// </summary>
        public void OnYAxisCustomizeLabel(int a, double b, ref string c)
        {
            if (m_OnYAxisCustomizeLabelDelegate != null)
            {
                m_OnYAxisCustomizeLabelDelegate(a, b, ref c);
                return;
            }
        }

        /// <summary>
        /// The X-axis label callback mirrors the Y-axis one with an independent field.
        /// </summary>
        public void OnXAxisCustomizeLabel(int a, double b, ref string c)
        {
            if (m_OnXAxisCustomizeLabelDelegate != null)
            {
                m_OnXAxisCustomizeLabelDelegate(a, b, ref c);
                return;
            }
        }

        /// <summary>
        /// An int and two doubles by value. The handler can read them but cannot change them for
        /// the caller.
        /// </summary>
        public void OnYAxisMinChange(int a, double b, double c)
        {
            if (m_OnYAxisMinChangeDelegate != null)
            {
                m_OnYAxisMinChangeDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// The span change uses the same parameter list as the min change, with its own field.
        /// </summary>
        public void OnYAxisSpanChange(int a, double b, double c)
        {
            if (m_OnYAxisSpanChangeDelegate != null)
            {
                m_OnYAxisSpanChangeDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// X-axis min change, forwarded unchanged.
        /// </summary>
        public void OnXAxisMinChange(int a, double b, double c)
        {
            if (m_OnXAxisMinChangeDelegate != null)
            {
                m_OnXAxisMinChangeDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// X-axis span change, forwarded unchanged.
        /// </summary>
        public void OnXAxisSpanChange(int a, double b, double c)
        {
            if (m_OnXAxisSpanChangeDelegate != null)
            {
                m_OnXAxisSpanChangeDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// A single int, forwarded when set.
        /// </summary>
        public void OnDataCursorChange(int a)
        {
            if (m_OnDataCursorChangeDelegate != null)
            {
                m_OnDataCursorChangeDelegate(a);
                return;
            }
        }

        /// <summary>
        /// This plain mouse up starts with two shorts, then two ints, unlike the element variants
        /// that begin with an int, so a handler written for those cannot be assigned here.
        /// </summary>
        public void OnMouseUp(short a, short b, int c, int d)
        {
            if (m_OnMouseUpDelegate != null)
            {
                m_OnMouseUpDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// Only three arguments, a short and two ints, compared with four for the element-specific
        /// moves.
        /// </summary>
        public void OnMouseMove(short a, int b, int c)
        {
            if (m_OnMouseMoveDelegate != null)
            {
                m_OnMouseMoveDelegate(a, b, c);
                return;
            }
        }

        /// <summary>
        /// Same parameter list as the plain mouse up, with an independent field.
        /// </summary>
        public void OnMouseDown(short a, short b, int c, int d)
        {
            if (m_OnMouseDownDelegate != null)
            {
                m_OnMouseDownDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// A parameterless notification, distinct from the element double clicks.
        /// </summary>
        public void OnDblClick()
        {
            if (m_OnDblClickDelegate != null)
            {
                m_OnDblClickDelegate();
                return;
            }
        }

        /// <summary>
        /// A parameterless notification, the last forwarding method.
        /// </summary>
        public void OnClick()
        {
            if (m_OnClickDelegate != null)
            {
                m_OnClickDelegate();
                return;
            }
        }

        /// <summary>
        /// Sets the cookie to 0 and every delegate to null. These are also the default values C#
        /// gives fields, so a new instance forwards nothing until delegates are assigned.
        /// </summary>
        internal IiXYPlotXEvents_SinkHelper()
        {
            // m_dwCookie is not read by any forwarding method shown; its only value here is the
            // starting 0.
            this.m_dwCookie = 0;
            // Each delegate reset here matches one forwarding method above. A new event needs a
            // field, a method with the same null check, and a line in this list.
            this.m_OnMouseMoveAnnotationDelegate = null;
            this.m_OnMouseMoveDataCursorDelegate = null;
            this.m_OnMouseMoveLimitDelegate = null;
            this.m_OnMouseMoveChannelDelegate = null;
            this.m_OnMouseMoveLegendDelegate = null;
            this.m_OnMouseMoveDataViewDelegate = null;
            this.m_OnMouseMoveYAxisDelegate = null;
            this.m_OnMouseMoveXAxisDelegate = null;
            this.m_OnMouseUpAnnotationDelegate = null;
            this.m_OnMouseUpDataCursorDelegate = null;
            this.m_OnMouseUpLimitDelegate = null;
            this.m_OnMouseUpChannelDelegate = null;
            this.m_OnMouseUpLegendDelegate = null;
            this.m_OnMouseUpDataViewDelegate = null;
            this.m_OnMouseUpYAxisDelegate = null;
            this.m_OnMouseUpXAxisDelegate = null;
            this.m_OnMouseDownAnnotationDelegate = null;
            this.m_OnMouseDownDataCursorDelegate = null;
            this.m_OnMouseDownLimitDelegate = null;
            this.m_OnMouseDownChannelDelegate = null;
            this.m_OnMouseDownLegendDelegate = null;
            this.m_OnMouseDownDataViewDelegate = null;
            this.m_OnMouseDownYAxisDelegate = null;
            this.m_OnMouseDownXAxisDelegate = null;
            this.m_OnToolBarButtonClickDelegate = null;
            this.m_OnToolBarCustomizeHintDelegate = null;
            this.m_OnYAxisCustomizeHintDelegate = null;
            this.m_OnXAxisCustomizeHintDelegate = null;
            this.m_OnBeforeDataCursorUpdateDelegate = null;
            this.m_OnAfterCloseEditorDelegate = null;
            this.m_OnAfterOpenEditorDelegate = null;
            this.m_OnAfterSaveDataDelegate = null;
            this.m_OnAfterLoadDataDelegate = null;
            this.m_OnAfterSavePropertiesDelegate = null;
            this.m_OnYAxisMinSpanChangeDelegate = null;
            this.m_OnXAxisMinSpanChangeDelegate = null;
            this.m_OnDblClickAnnotationDelegate = null;
            this.m_OnDblClickDataPointDelegate = null;
            this.m_OnDblClickDataCursorDelegate = null;
            this.m_OnDblClickLimitDelegate = null;
            this.m_OnDblClickChannelDelegate = null;
            this.m_OnDblClickLegendDelegate = null;
            this.m_OnDblClickDataViewDelegate = null;
            this.m_OnDblClickYAxisDelegate = null;
            this.m_OnDblClickXAxisDelegate = null;
            this.m_OnClickDataCursorDelegate = null;
            this.m_OnClickLimitDelegate = null;
            this.m_OnClickChannelDelegate = null;
            this.m_OnClickLegendDelegate = null;
            this.m_OnClickDataViewDelegate = null;
            this.m_OnClickYAxisDelegate = null;
            this.m_OnClickXAxisDelegate = null;
            this.m_OnDataCursorCustomizeHintDelegate = null;
            this.m_OnPopupMenuLimitDelegate = null;
            this.m_OnPopupMenuAnnotationDelegate = null;
            this.m_OnPopupMenuLegendDelegate = null;
            this.m_OnPopupMenuDataViewDelegate = null;
            this.m_OnPopupMenuDataCursorDelegate = null;
            this.m_OnPopupMenuYAxisDelegate = null;
            this.m_OnPopupMenuXAxisDelegate = null;
            this.m_OnPopupMenuChannelDelegate = null;
            this.m_OnLostFocusAnnotationDelegate = null;
            this.m_OnGotFocusAnnotationDelegate = null;
            this.m_OnAnnotationCoordinatesChangeFinishedDelegate = null;
            this.m_OnKeyUpDelegate = null;
            this.m_OnKeyDownDelegate = null;
            this.m_OnKeyPressDelegate = null;
            this.m_OnAnnotationCoordinatesChangeDelegate = null;
            this.m_OnBeforeZoomBoxDelegate = null;
            this.m_OnAfterLoadPropertiesDelegate = null;
            this.m_OnBeforeLoadPropertiesDelegate = null;
            this.m_OnLimitLine2PositionChangeDelegate = null;
            this.m_OnLimitLine1PositionChangeDelegate = null;
            this.m_OnLostFocusLegendDelegate = null;
            this.m_OnLostFocusDataViewDelegate = null;
            this.m_OnLostFocusDataCursorDelegate = null;
            this.m_OnLostFocusYAxisDelegate = null;
            this.m_OnLostFocusXAxisDelegate = null;
            this.m_OnLostFocusChannelDelegate = null;
            this.m_OnGotFocusLegendDelegate = null;
            this.m_OnGotFocusDataViewDelegate = null;
            this.m_OnGotFocusDataCursorDelegate = null;
            this.m_OnGotFocusYAxisDelegate = null;
            this.m_OnGotFocusXAxisDelegate = null;
            this.m_OnGotFocusChannelDelegate = null;
            this.m_OnClickAnnotationDelegate = null;
            this.m_OnClickDataPointDelegate = null;
            this.m_OnAfterPrintDelegate = null;
            this.m_OnBeforePrintDelegate = null;
            this.m_OnYAxisCustomizeLabelDelegate = null;
            this.m_OnXAxisCustomizeLabelDelegate = null;
            this.m_OnYAxisMinChangeDelegate = null;
            this.m_OnYAxisSpanChangeDelegate = null;
            this.m_OnXAxisMinChangeDelegate = null;
            this.m_OnXAxisSpanChangeDelegate = null;
            this.m_OnDataCursorChangeDelegate = null;
            this.m_OnMouseUpDelegate = null;
            this.m_OnMouseMoveDelegate = null;
            this.m_OnMouseDownDelegate = null;
            this.m_OnDblClickDelegate = null;
            // After this line no delegate is set, so every callback is a no-op until one is
            // assigned.
            this.m_OnClickDelegate = null;
        }
    }
}
