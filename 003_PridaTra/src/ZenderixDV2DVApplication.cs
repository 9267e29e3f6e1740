using System.Runtime.InteropServices;

namespace PridaTra
{
    /// <summary>
    /// The coclass interface: New ZenderixDV2DVApplication creates a ZenderixDV2DVApplicationClass.
    /// </summary>
    [ComImport]
    [Guid("30880F25-75E9-4B2B-9D8E-EF532F21D7F4")]
    [CoClass(typeof(ZenderixDV2DVApplicationClass))]
    public interface ZenderixDV2DVApplication : IZenderixDV2DVApplication, _IZenderixDV2DVApplicationEvents_Event
    {
    }
}
