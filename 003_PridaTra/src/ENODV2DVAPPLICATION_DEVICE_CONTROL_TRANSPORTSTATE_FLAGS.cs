/*
 * Transport bit flags, each a distinct power of two. Each action has an Enable bit followed by a
 * Set bit, from Rec at bits 0 and 1 up to Eject at bits 16 and 17. ShuttleMode is bit 18, and
 * values combine with bitwise OR.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS
    {
        RecEnable = 1,
        RecSet = 2,
        RewEnable = 4,
        RewSet = 8,
        SearchRevEnable = 16,
        SearchRevSet = 32,
        PlayEnable = 64,
        PlaySet = 128,
        PauseEnable = 256,
        PauseSet = 512,
        SearchFwdEnable = 1024,
        SearchFwdSet = 2048,
        FfwEnable = 4096,
        FfwSet = 8192,
        StopEnable = 16384,
        StopSet = 32768,
        EjectEnable = 65536,
        EjectSet = 131072,
        ShuttleMode = 262144
    }
}
