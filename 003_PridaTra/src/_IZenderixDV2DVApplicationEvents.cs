/*
 * Declares a dispatch-only COM event interface with two events, DispId 1 and DispId 2, and a
 * sealed sink class that implements it. The sink forwards each incoming call to the matching
 * public delegate field, and does nothing when that field is null. Callers must therefore assign
 * the delegates for a given event to be seen.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PridaTra
{
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("DD10B239-FA9B-47C9-ABFF-20A2E3F31215")]
    public interface _IZenderixDV2DVApplicationEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void NewEmbeddedDataAvailable();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void NewGraphState([In] int lState);
    }

    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IZenderixDV2DVApplicationEvents_SinkHelper : _IZenderixDV2DVApplicationEvents
    {
        public void NewEmbeddedDataAvailable()
        {
            if (this.m_NewEmbeddedDataAvailableDelegate != null)
            {
                this.m_NewEmbeddedDataAvailableDelegate();
            }
        }

        /// <summary>
        /// lState is passed through unchanged as a plain int; it is not converted to
        /// ENODV2DVAPPLICATION_GRAPH_STATE here.
        /// </summary>
        public void NewGraphState(int lState)
        {
            if (this.m_NewGraphStateDelegate != null)
            {
                this.m_NewGraphStateDelegate(lState);
            }
        }

        /// <summary>
        /// Internal, so only this assembly can create sinks; all three fields start cleared.
        /// </summary>
        internal _IZenderixDV2DVApplicationEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_NewEmbeddedDataAvailableDelegate = null;
            this.m_NewGraphStateDelegate = null;
        }

        public int m_dwCookie;

        public _IZenderixDV2DVApplicationEvents_NewEmbeddedDataAvailableEventHandler m_NewEmbeddedDataAvailableDelegate;

        public _IZenderixDV2DVApplicationEvents_NewGraphStateEventHandler m_NewGraphStateDelegate;
    }
}
