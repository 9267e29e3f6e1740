/*
 * Five anchor positions, 0 to 4, with TopLeft as 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_LOGO_ORIGIN
    {
        TopLeft,
        BottomLeft,
        Center,
        TopRight,
        BottomRight
    }
}
