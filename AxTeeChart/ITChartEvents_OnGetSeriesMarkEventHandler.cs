/*
 * Handler type taking a sender and an ITChartEvents_OnGetSeriesMarkEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnGetSeriesMarkEventHandler(object sender, ITChartEvents_OnGetSeriesMarkEvent e);
}
