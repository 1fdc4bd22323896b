/*
 * Handler type taking a sender and an ITChartEvents_OnSeriesBeforeDrawValuesEvent argument.
 */
namespace AxTeeChart
{
    
    
    public delegate void ITChartEvents_OnSeriesBeforeDrawValuesEventHandler(object sender, ITChartEvents_OnSeriesBeforeDrawValuesEvent e);
}
