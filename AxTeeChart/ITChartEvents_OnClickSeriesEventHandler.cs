/*
 * Handler type taking a sender and an ITChartEvents_OnClickSeriesEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnClickSeriesEventHandler(object sender, ITChartEvents_OnClickSeriesEvent e);
}
