/*
 * Handler type taking a sender and an ITChartEvents_OnSeriesAfterDrawValuesEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnSeriesAfterDrawValuesEventHandler(object sender, ITChartEvents_OnSeriesAfterDrawValuesEvent e);
}
