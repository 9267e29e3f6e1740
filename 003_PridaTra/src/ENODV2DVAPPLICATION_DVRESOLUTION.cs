/*
 * Four resolution levels, numbered 0 to 3, with Full as 0.
 */
using System;

namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_DVRESOLUTION
    {
        Full,
        Half,
        Quarter,
        DC
    }
}
