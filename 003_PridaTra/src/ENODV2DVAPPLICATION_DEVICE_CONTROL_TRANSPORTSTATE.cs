using System.Runtime.InteropServices;

namespace PridaTra
{
    /// <summary>
    /// Wraps one 32-bit unsigned transport-state word, so the marshalled size is 4 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE
    {
        public uint TransportStateFlags;
    }
}
