/*
 * Four copy-control values with implicit numbers 0 to 3; CGMSNoRestriction is 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_CGMS
    {
        CGMSNoRestriction,
        CGMSNotUsed,
        CGMSOneGeneration,
        CGMSNotPermitted
    }
}
