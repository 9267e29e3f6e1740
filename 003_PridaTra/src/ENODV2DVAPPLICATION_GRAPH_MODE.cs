namespace PridaTra
{
    /// <summary>
    /// Seven graph modes numbered 0 to 6. INCOMPLETE is 0, so it is also the default.
    /// </summary>
    public enum ENODV2DVAPPLICATION_GRAPH_MODE
    {
        INCOMPLETE,
        DEVICE_TO_DEVICE,
        DEVICE_TO_AVI,
        AVI_TO_DEVICE,
        AVI_TO_AVI,
        DEVICE_TO_CHAINS,
        AVI_TO_CHAINS
    }
}
