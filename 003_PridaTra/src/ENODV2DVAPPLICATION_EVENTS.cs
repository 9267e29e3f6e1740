using System;
using System.Runtime.InteropServices;

namespace PridaTra
{
    /// <summary>
    /// Holds a single byte of flags; with Pack = 1 the marshalled size is one byte.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct ENODV2DVAPPLICATION_EVENTS
    {
        public byte Flags;
    }
}
