/*
 * Five modes with implicit values 0 to 4; EmUseCurrent is 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_EMBEDDEDUSE
    {
        EmUseCurrent,
        EmUseSpecific,
        EmUseAdd,
        EmUseSubtract,
        EmUseRemove
    }
}
