/*
 * Handler type taking a sender and an ITChartEvents_OnGetLegendTextEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetLegendTextEventHandler(object sender, ITChartEvents_OnGetLegendTextEvent e);
}
