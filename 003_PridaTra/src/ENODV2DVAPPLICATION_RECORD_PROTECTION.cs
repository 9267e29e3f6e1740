/*
 * Three recording policies, 0 to 2, with NoProtection as 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_RECORD_PROTECTION
    {
        NoProtection,
        AskBeforeRecording,
        NeverAllowRecording
    }
}
