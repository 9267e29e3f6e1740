/*
 * Logo settings laid out sequentially with Pack = 4. Filename is marshalled as a COM BSTR rather
 * than inline characters. Changes is embedded by value, not by reference, and BlendFactor is a
 * single trailing byte.
 */
using System;
using System.Runtime.InteropServices;

namespace PridaTra
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct ENODV2DVAPPLICATION_LOGO_CONFIG
    {
        public uint Version;

        public uint Size;

        [MarshalAs(UnmanagedType.BStr)]
        public string Filename;

        public ENODV2DVAPPLICATION_LOGO_APPEARANCE Appearance;

        public ENODV2DVAPPLICATION_LOGO_ORIGIN Origin;

        public int OriginX;

        public int OriginY;

        public int IsNTSC;

        public ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES Changes;

        public byte BlendFactor;
    }
}
