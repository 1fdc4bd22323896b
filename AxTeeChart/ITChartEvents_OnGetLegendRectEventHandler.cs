/*
 * Handler type taking a sender and an ITChartEvents_OnGetLegendRectEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetLegendRectEventHandler(object sender, ITChartEvents_OnGetLegendRectEvent e);
}
