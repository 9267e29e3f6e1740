/*
 * Holds five 32-bit unsigned pack words followed by two 32-bit integers, all 4-byte aligned, so
 * the marshalled struct is 28 bytes.
 */
using System.Runtime.InteropServices;

namespace PridaTra
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct ENODV2DVAPPLICATION_EMBEDDED_DATA
    {
        public uint TitleTimeCodePack;

        public uint VAuxRecDatePack;

        public uint VAuxRecTimePack;

        public uint AAuxRecDatePack;

        public uint AAuxRecTimePack;

        public int DropFrame;

        public int MediaTime;
    }
}
