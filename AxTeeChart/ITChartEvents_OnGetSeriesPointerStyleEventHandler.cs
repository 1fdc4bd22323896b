/*
 * Handler type taking a sender and an ITChartEvents_OnGetSeriesPointerStyleEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetSeriesPointerStyleEventHandler(object sender, ITChartEvents_OnGetSeriesPointerStyleEvent e);
}
