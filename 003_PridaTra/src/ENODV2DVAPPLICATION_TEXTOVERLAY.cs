/*
 * Twenty-four overlay items: eight fixed ones with values 0 to 7, TimeCode to BinaryGroup, then
 * Custom0 to Custom15 with values 8 to 23.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_TEXTOVERLAY
    {
        TimeCode,
        RecDate,
        RecTime,
        VideoInfo,
        AudioInfo,
        ColorSpace,
        CameraInfo,
        BinaryGroup,
        Custom0,
        Custom1,
        Custom2,
        Custom3,
        Custom4,
        Custom5,
        Custom6,
        Custom7,
        Custom8,
        Custom9,
        Custom10,
        Custom11,
        Custom12,
        Custom13,
        Custom14,
        Custom15
    }
}
