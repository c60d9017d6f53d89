/*
 * Bridges a COM control's outgoing events to .NET delegates through the standard connection-point
 * protocol. The event provider wraps the control's IConnectionPointContainer and looks up the
 * connection point for IImageBoxEvents lazily, on the first handler that is added. Each added
 * handler gets its own sink helper, advised separately and kept with its cookie in a shared list.
 * The control then calls every advised sink for every event, and each sink acts only when its own
 * delegate for that event is set. Removing the last remaining sink releases the connection point
 * and clears the list, so a later add runs the lookup again.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;
using System.Runtime.InteropServices.ComTypes;

#pragma warning disable 1591

namespace csXImage
{

    /// <summary>
    /// Declares the control's outgoing event interface as dispatch-only. The control therefore
    /// raises each event through IDispatch::Invoke by DispId, not by vtable slot.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("26DA3B88-4A3A-4E9A-9312-359EED650C67")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IImageBoxEvents
    {
        /// <summary>
        /// The control invokes this with DispId 1, passing the shift state and the X and Y values.
        /// The dispatch ids here must stay equal to the ids the control raises, because dispatch
        /// matches on the id and not on the name or position.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseMove([In()] short ShiftState, [In()] int X, [In()] int Y);

        /// <summary>
        /// DispId 2 carries a button value as well as shift state and position, in the same
        /// parameter order as DispId 3.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseUp([In()] short Button, [In()] short ShiftState, [In()] int X, [In()] int Y);

        /// <summary>
        /// DispId 3 has the same signature as DispId 2. Only the id tells the two events apart when
        /// the control calls Invoke.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseDown([In()] short Button, [In()] short ShiftState, [In()] int X, [In()] int Y);

        /// <summary>
        /// DispIds 4 to 11 take no arguments, so a handler learns only that the event happened.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnClick();

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDblClick();

        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnScroll();

        /// <summary>
        /// DispIds 7, 8 and 9 are three separate notifications that share no state in this file.
        /// Each one reaches only handlers added for that particular event.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnAcquire();

        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnAcquireCancel();

        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnAcquireFinish();

        /// <summary>
        /// DispIds 10 and 11 are the two drag-and-drop notifications. As with the others, their
        /// numbers must not be renumbered.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDragDrop();

        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnStartDragDrop();
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class IImageBoxEvents_SinkHelper : IImageBoxEvents
    {

        /// <summary>
        /// Every sink helper is advised for the whole interface, so the control calls this method
        /// on each sink that is connected. Only a sink created by add_OnMouseMove has this delegate
        /// set; on every other sink the null check makes the call a no-op. The values are passed
        /// through unchanged.
        /// </summary>
        public void OnMouseMove(short shiftState, int x, int y)
        {
            // The delegate is assigned only after Advise has returned, so a call that reaches the
            // sink before then finds it null and is ignored.
            if ((this.m_OnMouseMoveDelegate != null))
            {
                this.m_OnMouseMoveDelegate(shiftState, x, y);
                return;
            }
        }

        /// <summary>
        /// Forwards button, shift state and position unchanged to the handler this sink was created
        /// for. Sinks created for other events ignore the call.
        /// </summary>
        public void OnMouseUp(short button, short shiftState, int x, int y)
        {
            if ((this.m_OnMouseUpDelegate != null))
            {
                this.m_OnMouseUpDelegate(button, shiftState, x, y);
                return;
            }
        }

        /// <summary>
        /// Same pattern as OnMouseUp, but it reads the mouse-down delegate. A sink added for
        /// mouse-up does not react to mouse-down.
        /// </summary>
        public void OnMouseDown(short button, short shiftState, int x, int y)
        {
            if ((this.m_OnMouseDownDelegate != null))
            {
                this.m_OnMouseDownDelegate(button, shiftState, x, y);
                return;
            }
        }

        /// <summary>
        /// The argument-free events from here on follow the same rule. Each sink holds at most one
        /// non-null delegate, set by the add method that created it, so exactly one kind of event
        /// reaches user code through it.
        /// </summary>
        public void OnClick()
        {
            if ((this.m_OnClickDelegate != null))
            {
                this.m_OnClickDelegate();
                return;
            }
        }

        public void OnDblClick()
        {
            if ((this.m_OnDblClickDelegate != null))
            {
                this.m_OnDblClickDelegate();
                return;
            }
        }

        /// <summary>
        /// With N sinks connected, one scroll event causes N calls from the control, and only the
        /// sinks holding a scroll delegate run user code.
        /// </summary>
        public void OnScroll()
        {
            if ((this.m_OnScrollDelegate != null))
            {
                this.m_OnScrollDelegate();
                return;
            }
        }

        /// <summary>
        /// The acquire, acquire-cancel and acquire-finish methods each test their own delegate
        /// field. A handler for one of them never fires for the other two.
        /// </summary>
        public void OnAcquire()
        {
            if ((this.m_OnAcquireDelegate != null))
            {
                this.m_OnAcquireDelegate();
                return;
            }
        }

        public void OnAcquireCancel()
        {
            if ((this.m_OnAcquireCancelDelegate != null))
            {
                this.m_OnAcquireCancelDelegate();
                return;
            }
        }

        public void OnAcquireFinish()
        {
            if ((this.m_OnAcquireFinishDelegate != null))
            {
                this.m_OnAcquireFinishDelegate();
                return;
            }
        }

        /// <summary>
        /// Drag-drop and start-drag-drop are dispatched independently. A sink added for one of them
        /// ignores the other.
        /// </summary>
        public void OnDragDrop()
        {
            if ((this.m_OnDragDropDelegate != null))
            {
                this.m_OnDragDropDelegate();
                return;
            }
        }

        public void OnStartDragDrop()
        {
            if ((this.m_OnStartDragDropDelegate != null))
            {
                this.m_OnStartDragDropDelegate();
                return;
            }
        }

        /// <summary>
        /// The constructor is internal, so outside code cannot create sinks; they come from the
        /// provider's add methods. The cookie starts at 0 and every delegate starts null. The add
        /// method that creates the sink then stores the real cookie and exactly one delegate.
        /// </summary>
        internal IImageBoxEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnMouseMoveDelegate = null;
            this.m_OnMouseUpDelegate = null;
            this.m_OnMouseDownDelegate = null;
            this.m_OnClickDelegate = null;
            this.m_OnDblClickDelegate = null;
            this.m_OnScrollDelegate = null;
            this.m_OnAcquireDelegate = null;
            this.m_OnAcquireCancelDelegate = null;
            this.m_OnAcquireFinishDelegate = null;
            this.m_OnDragDropDelegate = null;
            this.m_OnStartDragDropDelegate = null;
        }
    }

    internal sealed partial class IImageBoxEvents_EventProvider : IDisposable
    {

        /// <summary>
        /// Runs under the provider's lock whenever no connection point is held, that is on the
        /// first add and again after the last sink has been removed. It finds the connection point
        /// for IImageBoxEvents and starts a new, empty sink list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // The connection point is looked up by the interface's GUID attribute. The GUID on
            // IImageBoxEvents must therefore match the interface the control exposes for its
            // events.
            Guid interfaceId = typeof(IImageBoxEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref interfaceId, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // A fresh list is created here, not reused, because the last removal sets the list to
            // null along with the connection point.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Registers one handler by creating a dedicated sink, advising it on the connection point
        /// and recording it with its cookie. Adding the same handler twice creates two sinks with
        /// two cookies, so it runs twice per event and needs two removals.
        /// </summary>
        public void add_OnMouseMove(IImageBoxEvents_OnMouseMoveEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                // All add and remove methods lock on this provider instance, so the connection
                // point and the shared list are never changed by two threads at once. The
                // lockTaken flag lets the finally block release the lock only if it was actually
                // acquired.
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // A null connection point means either that no handler has been added yet or that
                // the last one was removed, and in both cases the lookup runs again.
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                // Advise hands the sink to the control and returns the cookie that identifies this
                // connection. If it throws, the sink is never added to the list and the lock is
                // still released by the finally block.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is kept on the sink itself, because Unadvise needs exactly this value
                // when the handler is removed.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnMouseMoveDelegate = handler;
                // The list holds the sinks for every event type together, so its count is the
                // total number of live connections, not the number of mouse-move handlers.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // The lock is released only if Enter really acquired it, so an exception thrown
                // before the lock was taken does not cause Exit to be called on an unowned
                // monitor.
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Finds the first sink whose mouse-move delegate equals the handler and disconnects only
        /// that one. If no sink matches, or no handler has ever been added, the method returns
        /// without any change.
        /// </summary>
        public void remove_OnMouseMove(IImageBoxEvents_OnMouseMoveEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // The list is null before the first add and after the last sink has been removed;
                // in both cases there is nothing to disconnect.
                if ((this.m_aEventSinkHelpers != null))
                {
                    // The count is read before any removal. It therefore still includes the sink
                    // about to be removed, which is why the test below compares it with 1.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // This guard skips the do-while on an empty list. An empty list can exist when
                    // Init succeeded but the Advise that followed threw.
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Delegate equality compares the target and the method, so a handler
                            // built again from the same method on the same object still matches.
                            // Sinks made for other events have this field null and are skipped.
                            if (((sinkHelper.m_OnMouseMoveDelegate != null)
                                        && (sinkHelper.m_OnMouseMoveDelegate.Equals(handler) == true)))
                            {
                                // The sink is taken off the list before Unadvise. If Unadvise
                                // throws, the list no longer refers to this sink.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // More than one sink before this removal means others are still
                                // connected, so the connection point is kept. For example, with
                                // one mouse-move sink and one click sink, count is 2 here and only
                                // the mouse-move connection ends.
                                if ((count > 1))
                                {
                                    break;
                                }
                                // This sink was the last one connected, so the provider releases
                                // its reference to the connection point and clears both fields.
                                // The next add will then go through Init again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            // This advances only on a mismatch. A match always breaks out, so
                            // removing from the list never shifts an element past the loop's
                            // index.
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Follows the add pattern: lazy Init, a new sink, Advise, then store the cookie and the
        /// mouse-up delegate, and list the sink.
        /// </summary>
        public void add_OnMouseUp(IImageBoxEvents_OnMouseUpEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                // Each sink gets its own cookie, so sinks added for different events can later be
                // unadvised one by one.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnMouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Disconnects one mouse-up sink matching the handler. Whether the connection point is
        /// released depends on the total count of sinks of all kinds, not only mouse-up sinks.
        /// </summary>
        public void remove_OnMouseUp(IImageBoxEvents_OnMouseUpEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnMouseUpDelegate != null)
                                        && (sinkHelper.m_OnMouseUpDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // For example, with a single mouse-up sink as the only entry,
                                // count is 1, so execution falls through and releases the
                                // connection point.
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers a mouse-down handler. A null handler still gets advised, but that sink never
        /// forwards anything, and it cannot be removed because removal skips null delegates.
        /// </summary>
        public void add_OnMouseDown(IImageBoxEvents_OnMouseDownEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnMouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Mouse-down removal matches on the mouse-down delegate alone. A mouse-up sink holding the
        /// same handler is left in place.
        /// </summary>
        public void remove_OnMouseDown(IImageBoxEvents_OnMouseDownEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnMouseDownDelegate != null)
                                        && (sinkHelper.m_OnMouseDownDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers a click handler. The connection point is created here if this is the
        /// provider's first handler since construction or since the last removal.
        /// </summary>
        public void add_OnClick(IImageBoxEvents_OnClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes at most one click sink per call. If the handler was added twice, the second sink
        /// remains until this method is called again.
        /// </summary>
        public void remove_OnClick(IImageBoxEvents_OnClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnClickDelegate != null)
                                        && (sinkHelper.m_OnClickDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                // The count reached 1 before the removal, so no other sinks remain
                                // to use the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers a double-click handler on its own sink. Double-click sinks and click sinks are
        /// separate objects even if one handler is passed to both.
        /// </summary>
        public void add_OnDblClick(IImageBoxEvents_OnDblClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnDblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Disconnects the first double-click sink that matches. The sinks are searched in the
        /// order they were added.
        /// </summary>
        public void remove_OnDblClick(IImageBoxEvents_OnDblClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnDblClickDelegate != null)
                                        && (sinkHelper.m_OnDblClickDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers a scroll handler. Like every add method, it holds the provider lock from
        /// before the null check until the sink is listed.
        /// </summary>
        public void add_OnScroll(IImageBoxEvents_OnScrollEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnScrollDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one scroll handler. The loop bound uses the count taken before removal, and that
        /// is sound only because a match always breaks out at once.
        /// </summary>
        public void remove_OnScroll(IImageBoxEvents_OnScrollEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnScrollDelegate != null)
                                        && (sinkHelper.m_OnScrollDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an acquire handler on a new sink with a new cookie.
        /// </summary>
        public void add_OnAcquire(IImageBoxEvents_OnAcquireEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnAcquireDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Disconnects one acquire sink. Acquire-cancel and acquire-finish sinks sharing the same
        /// handler stay connected.
        /// </summary>
        public void remove_OnAcquire(IImageBoxEvents_OnAcquireEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnAcquireDelegate != null)
                                        && (sinkHelper.m_OnAcquireDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an acquire-cancel handler. The sink receives every event but forwards only the
        /// cancel notification.
        /// </summary>
        public void add_OnAcquireCancel(IImageBoxEvents_OnAcquireCancelEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnAcquireCancelDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one acquire-cancel sink. When it is the last sink of any kind, the connection
        /// point and the list are cleared together.
        /// </summary>
        public void remove_OnAcquireCancel(IImageBoxEvents_OnAcquireCancelEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnAcquireCancelDelegate != null)
                                        && (sinkHelper.m_OnAcquireCancelDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an acquire-finish handler. Handlers for the three acquire events are added and
        /// removed independently.
        /// </summary>
        public void add_OnAcquireFinish(IImageBoxEvents_OnAcquireFinishEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnAcquireFinishDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one acquire-finish sink whose delegate equals the handler. If none matches, the
        /// list and the connection are left unchanged.
        /// </summary>
        public void remove_OnAcquireFinish(IImageBoxEvents_OnAcquireFinishEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnAcquireFinishDelegate != null)
                                        && (sinkHelper.m_OnAcquireFinishDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers a drag-drop handler. Its cookie is stored on the sink before the sink is added
        /// to the shared list.
        /// </summary>
        public void add_OnDragDrop(IImageBoxEvents_OnDragDropEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnDragDropDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Disconnects one drag-drop sink. The start-drag-drop handlers are not affected.
        /// </summary>
        public void remove_OnDragDrop(IImageBoxEvents_OnDragDropEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnDragDropDelegate != null)
                                        && (sinkHelper.m_OnDragDropDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers a start-drag-drop handler, the last of the eleven events, using the same lazy
        /// Init and per-handler sink.
        /// </summary>
        public void add_OnStartDragDrop(IImageBoxEvents_OnStartDragDropEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint == null))
                {
                    Init();
                }
                csXImage.IImageBoxEvents_SinkHelper sinkHelper = new csXImage.IImageBoxEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnStartDragDropDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one start-drag-drop sink. When the list held only that sink, the provider goes
        /// back to its initial state with no connection point and no list.
        /// </summary>
        public void remove_OnStartDragDrop(IImageBoxEvents_OnStartDragDropEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((index < count))
                    {
                        do
                        {
                            csXImage.IImageBoxEvents_SinkHelper sinkHelper = ((csXImage.IImageBoxEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_OnStartDragDropDelegate != null)
                                        && (sinkHelper.m_OnStartDragDropDelegate.Equals(handler) == true)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Only casts the given object and stores it. No connection is made until the first handler
        /// is added. An object that does not implement IConnectionPointContainer makes the cast
        /// throw InvalidCastException here.
        /// </summary>
        public IImageBoxEvents_EventProvider(object connectionPointContainer)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(connectionPointContainer));
        }

        /// <summary>
        /// Calls Finalize and then GC.SuppressFinalize, so the garbage collector does not run the
        /// finalizer again for an object that has already been disposed.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
