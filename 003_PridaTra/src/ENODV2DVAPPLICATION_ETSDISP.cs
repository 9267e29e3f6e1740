/*
 * Eight display formats with values 0 to 7. The default value is ETS4x3FullFormat.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_ETSDISP
    {
        ETS4x3FullFormat,
        ETS14x9LetterboxCenter,
        ETS14x9LetterboxTop,
        ETS16x9LetterboxCenter,
        ETS16x9LetterboxTop,
        ETSMoreThan16x9LetterboxCenter,
        ETS14x9FullFormatCenter,
        ETS16x9FullFormat
    }
}
