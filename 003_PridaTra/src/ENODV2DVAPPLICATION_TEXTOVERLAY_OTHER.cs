/*
 * Three date orders, 0 to 2, with DDMMYY as 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_TEXTOVERLAY_OTHER
    {
        DDMMYY,
        MMDDYY,
        YYMMDD
    }
}
