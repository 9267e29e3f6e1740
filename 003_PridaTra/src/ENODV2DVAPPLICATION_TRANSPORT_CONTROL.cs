/*
 * Nine transport commands, 0 to 8, with SEARCH_REV as 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_TRANSPORT_CONTROL
    {
        SEARCH_REV,
        SEARCH_FWD,
        REW,
        FFW,
        PLAY,
        PAUSE,
        REC,
        STOP,
        OTHER
    }
}
