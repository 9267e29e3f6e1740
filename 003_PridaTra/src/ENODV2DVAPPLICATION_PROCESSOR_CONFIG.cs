/*
 * Processing bits: bits 0 to 8 run from ASPECT to TIMELAPSEANDDELAY, and bits 18 to 20 cover
 * PROCAMP, AUDIO_PROCAMP and COLORBARS. BYPASS is int.MinValue, the sign bit.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_PROCESSOR_CONFIG
    {
        ASPECT = 1,
        ASPECT_AUTO = 2,
        TEXTOVERLAY = 4,
        LOGO = 8,
        EMBEDDED = 16,
        DELAY = 32,
        DEVICE_CONTROL = 64,
        TIMELAPSE = 128,
        TIMELAPSEANDDELAY = 256,
        PROCAMP = 262144,
        AUDIO_PROCAMP = 524288,
        COLORBARS = 1048576,
        BYPASS = int.MinValue
    }
}
