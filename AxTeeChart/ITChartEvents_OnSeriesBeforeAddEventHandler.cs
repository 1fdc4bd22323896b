/*
 * Handler type taking a sender and an ITChartEvents_OnSeriesBeforeAddEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnSeriesBeforeAddEventHandler(object sender, ITChartEvents_OnSeriesBeforeAddEvent e);
}
