/*
 * Bridges COM connection-point events to .NET handlers by giving each added handler its own sink
 * helper, advised on the source's connection point, and later unadvising that sink by the cookie
 * saved when it was added. The connection point is looked up lazily on the first add and released
 * once the last sink is removed, so a later add looks it up again. Add and remove both lock on the
 * instance, so they never interleave while changing the shared connection point and sink list.
 */
namespace PridaTra {
    using System.Runtime.InteropServices;
    using System;
    internal sealed partial class _IZenderixDV2DVApplicationEvents_EventProvider : System.IDisposable {
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint Icp;
            // The events interface's GUID tells the container which connection point to return.
            System.Guid sinkid = typeof(_IZenderixDV2DVApplicationEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref sinkid, out Icp);
            m_ConnectionPoint = Icp;
            // A new empty list is created because the old one was set to null when the last sink
            // was removed.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public void add_NewEmbeddedDataAvailable(_IZenderixDV2DVApplicationEvents_NewEmbeddedDataAvailableEventHandler handler) {
            lock (this) {
                // Lazy init upon first call to an event source's add accessor
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // Each add creates a separate sink, so adding the same handler twice advises two
                // sinks and needs two removes.
                _IZenderixDV2DVApplicationEvents_SinkHelper aSinkHelper = new _IZenderixDV2DVApplicationEvents_SinkHelper();
                int dwCookie = 0;
                m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
                // The cookie is kept so that remove can unadvise exactly this sink.
                aSinkHelper.m_dwCookie = dwCookie;
                aSinkHelper.m_NewEmbeddedDataAvailableDelegate = handler;
                m_aEventSinkHelpers.Add(aSinkHelper);
            }
        }
        
        public void remove_NewEmbeddedDataAvailable(_IZenderixDV2DVApplicationEvents_NewEmbeddedDataAvailableEventHandler handler) {
            lock (this) {
                if ((m_aEventSinkHelpers != null)) {
                    // The count is taken before any removal and includes sinks registered for
                    // either event, since both events share one list.
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _IZenderixDV2DVApplicationEvents_SinkHelper aSinkHelper = ((_IZenderixDV2DVApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            // Only the first sink whose delegate equals the handler is removed;
                            // sinks for the other event have a null delegate here and are skipped.
                            if (((aSinkHelper.m_NewEmbeddedDataAvailableDelegate != null) 
                                        && aSinkHelper.m_NewEmbeddedDataAvailableDelegate.Equals(handler))) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
                                // For example, with three sinks and a match at index 1, that sink
                                // is removed and unadvised and the loop stops, leaving two sinks
                                // and the connection still open.
                                if ((cnt > 1)) {
                                    break;
                                }
                                // When the removed sink was the only one, the connection point is
                                // released and both fields are set to null, so the next add calls
                                // Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
        }
        
        /// <summary>
        /// The handler goes in the graph-state delegate slot; the connection point and list are
        /// shared with the embedded-data event.
        /// </summary>
        public void add_NewGraphState(_IZenderixDV2DVApplicationEvents_NewGraphStateEventHandler handler) {
            lock (this) {
                // Lazy init upon first call to an event source's add accessor
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IZenderixDV2DVApplicationEvents_SinkHelper aSinkHelper = new _IZenderixDV2DVApplicationEvents_SinkHelper();
                int dwCookie = 0;
                m_ConnectionPoint.Advise(aSinkHelper, out dwCookie);
                aSinkHelper.m_dwCookie = dwCookie;
                aSinkHelper.m_NewGraphStateDelegate = handler;
                m_aEventSinkHelpers.Add(aSinkHelper);
            }
        }
        
        public void remove_NewGraphState(_IZenderixDV2DVApplicationEvents_NewGraphStateEventHandler handler) {
            lock (this) {
                if ((m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _IZenderixDV2DVApplicationEvents_SinkHelper aSinkHelper = ((_IZenderixDV2DVApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            // A sink added for the embedded-data event has a null graph-state
                            // delegate, so it is never matched here.
                            if (((aSinkHelper.m_NewGraphStateDelegate != null) 
                                        && aSinkHelper.m_NewGraphStateDelegate.Equals(handler))) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
        }
        
        public _IZenderixDV2DVApplicationEvents_EventProvider(object container) {
            // No connection point is looked up here; a container that does not implement
            // IConnectionPointContainer makes this cast throw.
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        public void Dispose() {
            // Finalize runs the cleanup now, and suppressing finalization then stops the garbage
            // collector from running it a second time.
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
