/*
 * Three graph states, 0 to 2, with GRAPH_STOPPED as 0.
 */
namespace PridaTra
{
    public enum ENODV2DVAPPLICATION_GRAPH_STATE
    {
        GRAPH_STOPPED,
        GRAPH_PAUSED,
        GRAPH_RUNNING
    }
}
