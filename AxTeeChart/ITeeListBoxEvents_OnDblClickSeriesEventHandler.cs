/*
 * Handler type taking a sender and an ITeeListBoxEvents_OnDblClickSeriesEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITeeListBoxEvents_OnDblClickSeriesEventHandler(object sender, ITeeListBoxEvents_OnDblClickSeriesEvent e);
}
