using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace PridaTra
{
    internal sealed partial class _IZenderixDV2DVApplicationEvents_EventProvider
    {
        private IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// The advised sinks of both events; null until the first add and after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Unadvises every sink still in the list and releases the connection point.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    return;
                }
                foreach (_IZenderixDV2DVApplicationEvents_SinkHelper aSinkHelper in m_aEventSinkHelpers)
                {
                    m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
                }
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }
}
