/*
 * Bridges the component's connection-point events to .NET handlers. Every event accessor goes
 * through Sink(), which connects on first use and keeps the advise cookie. Handlers are stored in
 * the sink's per-event delegate fields. All accessors and Dispose lock the provider, so the lazy
 * connect runs once and delegate combines cannot interleave. Removing every handler does not
 * disconnect; only Dispose does.
 */
namespace BrateRix
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Created by the runtime for a COM object's _IBrateRixEvents_Event. The first handler creates
    /// one _IBrateRixEvents_SinkHelper and advises it on the component's connection point; each
    /// add and remove then changes that sink's delegate field. Dispose unadvises the sink.
    /// </summary>
    internal sealed class _IBrateRixEvents_EventProvider : _IBrateRixEvents_Event, IDisposable
    {
        /// <summary>
        /// This is set once in the constructor. The cast there throws InvalidCastException if the
        /// object is not a connection-point container.
        /// </summary>
        private readonly IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// This is null until the first Sink() call. It is kept so that Dispose can unadvise and
        /// release it.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// A null value means nothing is advised. Sink() creates the sink on demand, and Dispose
        /// sets it back to null, so a handler added later advises a fresh sink.
        /// </summary>
        private _IBrateRixEvents_SinkHelper m_Sink;

        public _IBrateRixEvents_EventProvider(object pointContainer)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)pointContainer;
        }

        /// <summary>
        /// Callers hold the provider lock, because every accessor takes lock(this) first. Without
        /// it, two threads could both see null and advise twice. If FindConnectionPoint throws,
        /// m_Sink stays null and the next accessor tries again.
        /// </summary>
        private _IBrateRixEvents_SinkHelper Sink()
        {
            if (m_Sink == null)
            {
                // The GUID attribute of the source interface is the IID that FindConnectionPoint
                // looks for among the component's connection points.
                Guid eventsGuid = typeof(_IBrateRixEvents).GUID;
                m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out m_ConnectionPoint);
                m_Sink = new _IBrateRixEvents_SinkHelper();
                // Advise writes the cookie straight into the sink's field. Dispose needs that
                // cookie to unadvise.
                m_ConnectionPoint.Advise(m_Sink, out m_Sink.m_dwCookie);
            }
            return m_Sink;
        }

        /// <summary>
        /// Each accessor adds or removes its delegate on the shared sink under the lock. A remove
        /// made before any add still advises a sink first, because it also goes through Sink().
        /// </summary>
        public event _IBrateRixEvents_ListingFileEventHandler ListingFile { add { lock (this) Sink().m_ListingFileDelegate += value; } remove { lock (this) Sink().m_ListingFileDelegate -= value; } }
        public event _IBrateRixEvents_ZippingFileEventHandler ZippingFile { add { lock (this) Sink().m_ZippingFileDelegate += value; } remove { lock (this) Sink().m_ZippingFileDelegate -= value; } }
        public event _IBrateRixEvents_RepairingFileEventHandler RepairingFile { add { lock (this) Sink().m_RepairingFileDelegate += value; } remove { lock (this) Sink().m_RepairingFileDelegate -= value; } }
        public event _IBrateRixEvents_SkippingFileEventHandler SkippingFile { add { lock (this) Sink().m_SkippingFileDelegate += value; } remove { lock (this) Sink().m_SkippingFileDelegate -= value; } }
        public event _IBrateRixEvents_ReplacingFileEventHandler ReplacingFile { add { lock (this) Sink().m_ReplacingFileDelegate += value; } remove { lock (this) Sink().m_ReplacingFileDelegate -= value; } }
        public event _IBrateRixEvents_RetrievingBufferEventHandler RetrievingBuffer { add { lock (this) Sink().m_RetrievingBufferDelegate += value; } remove { lock (this) Sink().m_RetrievingBufferDelegate -= value; } }
        public event _IBrateRixEvents_ReturningBufferEventHandler ReturningBuffer { add { lock (this) Sink().m_ReturningBufferDelegate += value; } remove { lock (this) Sink().m_ReturningBufferDelegate -= value; } }
        public event _IBrateRixEvents_UnzippingFileEventHandler UnzippingFile { add { lock (this) Sink().m_UnzippingFileDelegate += value; } remove { lock (this) Sink().m_UnzippingFileDelegate -= value; } }
        public event _IBrateRixEvents_TestingFileEventHandler TestingFile { add { lock (this) Sink().m_TestingFileDelegate += value; } remove { lock (this) Sink().m_TestingFileDelegate -= value; } }
        public event _IBrateRixEvents_DeletingFileEventHandler DeletingFile { add { lock (this) Sink().m_DeletingFileDelegate += value; } remove { lock (this) Sink().m_DeletingFileDelegate -= value; } }
        public event _IBrateRixEvents_FileProgressEventHandler FileProgress { add { lock (this) Sink().m_FileProgressDelegate += value; } remove { lock (this) Sink().m_FileProgressDelegate -= value; } }
        public event _IBrateRixEvents_ReadingContentsTableEventHandler ReadingContentsTable { add { lock (this) Sink().m_ReadingContentsTableDelegate += value; } remove { lock (this) Sink().m_ReadingContentsTableDelegate -= value; } }
        public event _IBrateRixEvents_WritingContentsTableEventHandler WritingContentsTable { add { lock (this) Sink().m_WritingContentsTableDelegate += value; } remove { lock (this) Sink().m_WritingContentsTableDelegate -= value; } }
        public event _IBrateRixEvents_IncorrectPasswordEventHandler IncorrectPassword { add { lock (this) Sink().m_IncorrectPasswordDelegate += value; } remove { lock (this) Sink().m_IncorrectPasswordDelegate -= value; } }
        public event _IBrateRixEvents_ProvideDiskEventHandler ProvideDisk { add { lock (this) Sink().m_ProvideDiskDelegate += value; } remove { lock (this) Sink().m_ProvideDiskDelegate -= value; } }
        public event _IBrateRixEvents_OperationCompletedEventHandler OperationCompleted { add { lock (this) Sink().m_OperationCompletedDelegate += value; } remove { lock (this) Sink().m_OperationCompletedDelegate -= value; } }
        public event _IBrateRixEvents_WarningEventHandler Warning { add { lock (this) Sink().m_WarningDelegate += value; } remove { lock (this) Sink().m_WarningDelegate -= value; } }
        public event _IBrateRixEvents_RetrievingMemoryFileEventHandler RetrievingMemoryFile { add { lock (this) Sink().m_RetrievingMemoryFileDelegate += value; } remove { lock (this) Sink().m_RetrievingMemoryFileDelegate -= value; } }

        /// <summary>
        /// A second call finds m_Sink null and does nothing.
        /// </summary>
        public void Dispose()
        {
            lock (this)
            {
                if (m_Sink != null)
                {
                    m_ConnectionPoint.Unadvise(m_Sink.m_dwCookie);
                    // The next Sink() call assigns m_ConnectionPoint again, because m_Sink becomes
                    // null just below.
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    // Dropping the sink drops every attached handler with it. Events added later
                    // start from an empty sink.
                    m_Sink = null;
                }
            }
        }
    }
}
