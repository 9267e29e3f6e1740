/*
 * Eight single-bit values filling one byte exactly, bits 0 to 7; the top four are reserved.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_EVENT_FLAGS
    {
        EmbeddedData = 1,
        GraphState = 2,
        TransportState = 4,
        Devices = 8,
        Reserved1 = 16,
        Reserved2 = 32,
        Reserved3 = 64,
        Reserved4 = 128
    }
}
