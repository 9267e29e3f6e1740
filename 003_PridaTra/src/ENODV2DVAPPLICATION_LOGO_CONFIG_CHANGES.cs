using System;
using System.Runtime.InteropServices;

namespace PridaTra
{
    /// <summary>
    /// Holds two 32-bit unsigned words then one byte. Pack = 4 rounds the 9 bytes up to 12.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES
    {
        public uint Version;

        public uint Size;

        public byte Flags;
    }
}
