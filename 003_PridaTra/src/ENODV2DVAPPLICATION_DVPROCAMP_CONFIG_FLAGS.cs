/*
 * Gives one bit to each field of ENODV2DVAPPLICATION_DVPROCAMP_CONFIG, in field order from bit 0
 * (LumaGain) to bit 26 (CbBalance). For example, LumaGain | CrGain is 1 | 64 = 65. AllValid is
 * int.MinValue, so only bit 31 is set, not the OR of the other bits.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_DVPROCAMP_CONFIG_FLAGS
    {
        LumaGain = 1,
        LumaOffset = 2,
        ChromaGain = 4,
        ChromaOffset = 8,
        PhaseShift = 16,
        SplitScreenPosition = 32,
        CrGain = 64,
        CrOffset = 128,
        CbGain = 256,
        CbOffset = 512,
        ContrastGain = 1024,
        ContrastOffset = 2048,
        EnableVectorscope = 4096,
        EnableWaveform = 8192,
        EnableSplitScreen = 16384,
        EnableLuma = 32768,
        EnableChroma = 65536,
        EnablePhase = 131072,
        EnableCr = 262144,
        EnableCb = 524288,
        EnableContrast = 1048576,
        MaxVectorscopeData = 2097152,
        MaxWaveformData = 4194304,
        EnableAutoWhiteBalance = 8388608,
        LockAutoWhiteBalance = 16777216,
        CrBalance = 33554432,
        CbBalance = 67108864,
        AllValid = int.MinValue
    }
}
