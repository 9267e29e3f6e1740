/*
 * Holds processing settings: twelve 16-bit values, then thirteen 32-bit integers, two more 16-bit
 * balance values and a flags word. With sequential layout and Pack = 4 the offsets work out as 24
 * bytes of shorts, then 52 bytes of ints ending at 76, then the balances ending at 80, then Flags,
 * for 84 bytes in total.
 */
using System;
using System.Runtime.InteropServices;

namespace PridaTra
{
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct ENODV2DVAPPLICATION_DVPROCAMP_CONFIG
    {
        public short LumaGain;

        public short LumaOffset;

        public short ChromaGain;

        public short ChromaOffset;

        public short PhaseShift;

        public short SplitScreenPosition;

        public short CrGain;

        public short CrOffset;

        public short CbGain;

        public short CbOffset;

        public short ContrastGain;

        public short ContrastOffset;

        public int EnableVectorscope;

        public int EnableWaveform;

        public int EnableSplitScreen;

        public int EnableLuma;

        public int EnableChroma;

        public int EnablePhase;

        public int EnableCr;

        public int EnableCb;

        public int EnableContrast;

        public int MaxVectorscopeData;

        public int MaxWaveformData;

        public int EnableAutoWhiteBalance;

        public int LockAutoWhiteBalance;

        public short CrBalance;

        public short CbBalance;

        /// <summary>
        /// Each member of the flags enum except AllValid has the same name as one field of this
        /// struct.
        /// </summary>
        public ENODV2DVAPPLICATION_DVPROCAMP_CONFIG_FLAGS Flags;
    }
}
