/*
 * Declares the managed side of the IImageBoxEvents COM event source: one delegate type per event,
 * an event interface that the ComEventInterface attribute ties to IImageBoxEvents_EventProvider, a
 * sink helper with a connection cookie and one delegate slot per event, and the provider's state.
 * The provider keeps a connection point and an ArrayList of sink helpers. Its Finalize method
 * locks the provider, walks that list and unadvises each helper's cookie, then releases the
 * connection point. Once that cleanup has completed, the list and the connection point are both
 * null, so a later call does nothing.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

#pragma warning disable 1591

namespace csXImage
{
    // One delegate per IImageBoxEvents method, with that method's arguments in the same order.
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnMouseMoveEventHandler(short ShiftState, int X, int Y);
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnMouseUpEventHandler(short Button, short ShiftState, int X, int Y);
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnMouseDownEventHandler(short Button, short ShiftState, int X, int Y);
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnClickEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnDblClickEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnScrollEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnAcquireEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnAcquireCancelEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnAcquireFinishEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnDragDropEventHandler();
    [ComVisible(false)]
    public delegate void IImageBoxEvents_OnStartDragDropEventHandler();

    /// <summary>
    /// The event interface through which the runtime hands a subscription on a COM object to
    /// IImageBoxEvents_EventProvider.
    /// </summary>
    [ComEventInterface(typeof(IImageBoxEvents), typeof(IImageBoxEvents_EventProvider))]
    [ComVisible(false)]
    public interface IImageBoxEvents_Event
    {
        event IImageBoxEvents_OnMouseMoveEventHandler OnMouseMove;
        event IImageBoxEvents_OnMouseUpEventHandler OnMouseUp;
        event IImageBoxEvents_OnMouseDownEventHandler OnMouseDown;
        event IImageBoxEvents_OnClickEventHandler OnClick;
        event IImageBoxEvents_OnDblClickEventHandler OnDblClick;
        event IImageBoxEvents_OnScrollEventHandler OnScroll;
        event IImageBoxEvents_OnAcquireEventHandler OnAcquire;
        event IImageBoxEvents_OnAcquireCancelEventHandler OnAcquireCancel;
        event IImageBoxEvents_OnAcquireFinishEventHandler OnAcquireFinish;
        event IImageBoxEvents_OnDragDropEventHandler OnDragDrop;
        event IImageBoxEvents_OnStartDragDropEventHandler OnStartDragDrop;
    }

    public sealed partial class IImageBoxEvents_SinkHelper
    {
        /// <summary>
        /// Identifies this sink's connection at the connection point. Finalize passes it to
        /// Unadvise, so it must still hold the live connection's value when cleanup runs.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Each slot holds the handler for one event and is typed by the matching delegate declared
        /// above.
        /// </summary>
        public IImageBoxEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;
        public IImageBoxEvents_OnMouseUpEventHandler m_OnMouseUpDelegate;
        public IImageBoxEvents_OnMouseDownEventHandler m_OnMouseDownDelegate;
        public IImageBoxEvents_OnClickEventHandler m_OnClickDelegate;
        public IImageBoxEvents_OnDblClickEventHandler m_OnDblClickDelegate;
        public IImageBoxEvents_OnScrollEventHandler m_OnScrollDelegate;
        public IImageBoxEvents_OnAcquireEventHandler m_OnAcquireDelegate;
        public IImageBoxEvents_OnAcquireCancelEventHandler m_OnAcquireCancelDelegate;
        public IImageBoxEvents_OnAcquireFinishEventHandler m_OnAcquireFinishDelegate;
        public IImageBoxEvents_OnDragDropEventHandler m_OnDragDropDelegate;
        public IImageBoxEvents_OnStartDragDropEventHandler m_OnStartDragDropDelegate;
    }

    internal sealed partial class IImageBoxEvents_EventProvider
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds the sink helpers whose cookies Finalize unadvises. It is set to null after that
        /// loop finishes.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Finalize treats null here as nothing to clean up, and sets this to null once the
        /// connection point has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

#pragma warning disable 465
        /// <summary>
        /// The cleanup that Dispose calls: unadvises every sink still in the list, then releases
        /// the connection point. Named Finalize so that Dispose's call binds here, not to the
        /// object's finalizer, which C# does not let code call.
        /// </summary>
        public void Finalize()
#pragma warning restore 465
        {
            // Records whether Monitor.Enter really took the lock, so the finally block calls Exit
            // only in that case and never on a lock it does not hold.
            bool lockTaken = false;
            try
            {
                // Locking on the provider itself keeps this cleanup from overlapping any other
                // code that locks the same object while the list is enumerated.
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_ConnectionPoint != null))
                {
                    foreach (IImageBoxEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        // If Unadvise throws, the loop stops and the exception propagates, leaving
                        // both fields set; the finally block still releases the lock.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    this.m_aEventSinkHelpers = null;
                    // Marshal.ReleaseComObject refuses an object that is not a COM object; the
                    // sinks are unadvised already, so Dispose goes on.
                    try
                    {
                        Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    }
                    catch (ArgumentException)
                    {
                    }
                    // Clearing this last makes any later call skip the whole cleanup block.
                    this.m_ConnectionPoint = null;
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
    }
}

#pragma warning restore 1591
