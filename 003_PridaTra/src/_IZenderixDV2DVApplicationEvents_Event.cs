using System.Runtime.InteropServices;

namespace PridaTra
{
    /// <summary>
    /// The component's two events as .NET events; on a COM object the event provider advises a
    /// sink on the component's connection point for each handler added.
    /// </summary>
    [ComEventInterface(typeof(_IZenderixDV2DVApplicationEvents), typeof(_IZenderixDV2DVApplicationEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _IZenderixDV2DVApplicationEvents_Event
    {
        event _IZenderixDV2DVApplicationEvents_NewEmbeddedDataAvailableEventHandler NewEmbeddedDataAvailable;

        event _IZenderixDV2DVApplicationEvents_NewGraphStateEventHandler NewGraphState;
    }

    [ComVisible(false)]
    public delegate void _IZenderixDV2DVApplicationEvents_NewEmbeddedDataAvailableEventHandler();

    /// <summary>
    /// lState is an ENODV2DVAPPLICATION_GRAPH_STATE value.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IZenderixDV2DVApplicationEvents_NewGraphStateEventHandler(int lState);
}
