/*
 * Handler type taking a sender and an ITChartEvents_OnClickLegendEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnClickLegendEventHandler(object sender, ITChartEvents_OnClickLegendEvent e);
}
