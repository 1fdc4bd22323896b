/*
 * Handler type taking a sender and an ITChartEvents_OnGetLegendPosEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetLegendPosEventHandler(object sender, ITChartEvents_OnGetLegendPosEvent e);
}
