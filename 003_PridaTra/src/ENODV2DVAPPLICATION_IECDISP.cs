/*
 * Three display formats, 0 to 2, with IEC4x3FullFormat as 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_IECDISP
    {
        IEC4x3FullFormat,
        IEC16x9LetterboxCenter,
        IEC16x9FullFormat
    }
}
