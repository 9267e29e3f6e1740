/*
 * Eight single-bit values, bits 0 to 7, which fit exactly in one byte.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS
    {
        Filename = 1,
        Appearance = 2,
        Origin = 4,
        OriginX = 8,
        OriginY = 16,
        IsNTSC = 32,
        OriginChangeMultipleOf8 = 64,
        BlendingFactor = 128
    }
}
